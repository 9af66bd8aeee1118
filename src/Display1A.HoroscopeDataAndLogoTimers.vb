' Loads the newest row of the HoroscopeData table into four parallel sets of form fields, suffixed
' _A to _D, and drives a flashing, corner-hopping logo. Each GetHoroscope method builds its own
' SqlConnection from the application setting, fills a DataSet with one row, and copies the date
' and twelve sign columns into its own suffix's fields, turning database nulls into empty strings.
' Failures are written to the console and passed through the shared xFunctionName and xValue
' fields to Main.UpdateStatusLog, so those two fields hold the last error reported here. Two timer
' handlers keep their state in form fields: xDPTextisA picks which of two text images pbDPText
' shows, and xDPLogoPosition records which top corner the logo and its text occupy.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    ' static var for screen dimensions

    ' placeholders for dynamic updates

    ' exception placeholders

    ' placeholders used for populating xml file

    Private Sub GetHoroscope_A()

        ' A new connection is made on each call and is not shared between the loaders.
        Dim conHoroscope_A As SqlConnection

        ' Connection String
        Dim strConnect As String = My.Settings.ixsaVexConnectionString

        ' create connection object
        conHoroscope_A = New _
          SqlConnection(strConnect)

        ' Only the code inside the Try is guarded: a malformed connection string makes the
        ' SqlConnection constructor above throw straight to the caller, with nothing logged.
        Try

            Dim strSQL As String
            Dim daHoroscope As SqlDataAdapter
            Dim countTableContents As Integer

            ' TOP 1 with ORDER BY AddedOn DESC returns only the row with the latest AddedOn value;
            ' if several rows share that value, this query does not fix which of them comes back.
            strSQL = "SELECT TOP 1 * FROM HoroscopeData " + _
                     "ORDER BY AddedOn DESC"

            ' adapter populates table from db and connection
            daHoroscope = New _
                SqlDataAdapter(strSQL, _
                                   conHoroscope_A)

            ' create ds to hold contents of adapter
            Dim dsHoroscope As DataSet = _
                New DataSet

            ' fill adapter with ds contents
            daHoroscope.Fill(dsHoroscope, _
                                 "daHoroscope")
            ' Fill opens the closed connection itself and closes it again when done, so no Open
            ' call is needed. The table is named daHoroscope inside the DataSet, which is why
            ' every lookup below uses that name.
            countTableContents = dsHoroscope.Tables("daHoroscope").Rows.Count
            ' With no rows nothing is assigned, so every _A field keeps whatever it held from an
            ' earlier call, or its initial value.
            If countTableContents <> 0 Then
                ' Each column is checked for DBNull first because CStr on a DBNull value throws; a
                ' null column becomes an empty string instead.
                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_A = ""
                Else
                    ' CStr turns AddedOn into text, so xHoroscopeDate_A carries the date only as a
                    ' string.
                    xHoroscopeDate_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn"))
                End If

                ' The twelve sign columns follow the same pattern in zodiac order. If a column
                ' name is missing from the result, the lookup throws and control jumps to the
                ' Catch: fields assigned before it hold new values, and those after it keep their
                ' old ones.
                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries")) Then
                    xAries_A = ""
                Else
                    xAries_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_A = ""
                Else
                    xTaurus_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_A = ""
                Else
                    xGemini_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_A = ""
                Else
                    xCancer_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_A = ""
                Else
                    xLeo_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_A = ""
                Else
                    xVirgo_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_A = ""
                Else
                    xLibra_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_A = ""
                Else
                    xScorpio_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_A = ""
                Else
                    xSagittarius_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_A = ""
                Else
                    xCapricorn_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_A = ""
                Else
                    xAquarius_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_A = ""
                Else
                    xPisces_A = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces"))
                End If

            End If

            conHoroscope_A.Close()

        Catch ex As Exception
            ' Close is repeated here so the connection is shut on the error path too; Close on an
            ' already closed SqlConnection raises no error.
            conHoroscope_A.Close()
            ' The message goes both to the console and, below, to the status log.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-wide fields shared by all four loaders, so they
            ' are set immediately before the log call that reads them.
            xFunctionName = "GetHoroscope_A"
            xValue = "Error: " & ex.Message
            ' Call logging function
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as GetHoroscope_A, with the same query and connection setting, but it fills the
    ''' _B fields and logs under its own name. Nothing is shared with the other loaders, so each
    ''' call runs its own query; two loaders called apart in time can end up holding different rows.
    ''' </summary>
    Private Sub GetHoroscope_B()

        Dim conHoroscope_B As SqlConnection

        ' Connection String
        Dim strConnect As String = My.Settings.ixsaVexConnectionString

        ' create connection object
        conHoroscope_B = New _
          SqlConnection(strConnect)

        ' As in the other loaders, a bad connection string throws from the constructor above,
        ' outside this Try.
        Try

            Dim strSQL As String
            Dim daHoroscope As SqlDataAdapter
            Dim countTableContents As Integer

            strSQL = "SELECT TOP 1 * FROM HoroscopeData " + _
                     "ORDER BY AddedOn DESC"

            ' adapter populates table from db and connection
            daHoroscope = New _
                SqlDataAdapter(strSQL, _
                                   conHoroscope_B)

            ' create ds to hold contents of adapter
            Dim dsHoroscope As DataSet = _
                New DataSet

            ' fill adapter with ds contents
            daHoroscope.Fill(dsHoroscope, _
                                 "daHoroscope")
            countTableContents = dsHoroscope.Tables("daHoroscope").Rows.Count
            ' An empty table leaves every _B field unchanged rather than cleared.
            If countTableContents <> 0 Then
                ' Null columns become empty strings, so display code reading these fields never
                ' sees Nothing from this method.
                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_B = ""
                Else
                    xHoroscopeDate_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn"))
                End If

                ' A missing column throws at its lookup, leaving the _B fields before it updated
                ' and those after it stale.
                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries")) Then
                    xAries_B = ""
                Else
                    xAries_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_B = ""
                Else
                    xTaurus_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_B = ""
                Else
                    xGemini_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_B = ""
                Else
                    xCancer_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_B = ""
                Else
                    xLeo_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_B = ""
                Else
                    xVirgo_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_B = ""
                Else
                    xLibra_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_B = ""
                Else
                    xScorpio_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_B = ""
                Else
                    xSagittarius_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_B = ""
                Else
                    xCapricorn_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_B = ""
                Else
                    xAquarius_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_B = ""
                Else
                    xPisces_B = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces"))
                End If

            End If

            ' Fill has already returned the connection to its closed state, so this Close has no
            ' connection to shut on the normal path.
            conHoroscope_B.Close()

        Catch ex As Exception
            conHoroscope_B.Close()
            Console.WriteLine(ex.Message)
            ' The logged name is the only thing that tells this loader's errors apart from the
            ' other three, which log the same message format.
            xFunctionName = "GetHoroscope_B"
            xValue = "Error: " & ex.Message
            ' Call logging function
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as GetHoroscope_A, filling the _C fields and logging under the name
    ''' GetHoroscope_C.
    ''' </summary>
    Private Sub GetHoroscope_C()

        Dim conHoroscope_C As SqlConnection

        ' Connection String
        Dim strConnect As String = My.Settings.ixsaVexConnectionString

        ' create connection object
        conHoroscope_C = New _
          SqlConnection(strConnect)

        Try

            Dim strSQL As String
            Dim daHoroscope As SqlDataAdapter
            Dim countTableContents As Integer

            ' The query text is identical in all four loaders, so they differ only in which fields
            ' they write and the name they log.
            strSQL = "SELECT TOP 1 * FROM HoroscopeData " + _
                     "ORDER BY AddedOn DESC"

            ' adapter populates table from db and connection
            daHoroscope = New _
                SqlDataAdapter(strSQL, _
                                   conHoroscope_C)

            ' create ds to hold contents of adapter
            Dim dsHoroscope As DataSet = _
                New DataSet

            ' fill adapter with ds contents
            daHoroscope.Fill(dsHoroscope, _
                                 "daHoroscope")
            countTableContents = dsHoroscope.Tables("daHoroscope").Rows.Count
            ' With zero rows the _C fields keep their earlier values.
            If countTableContents <> 0 Then
                ' Each column follows the null-to-empty-string pattern; only the target field
                ' suffix differs from the other loaders.
                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_C = ""
                Else
                    xHoroscopeDate_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries")) Then
                    xAries_C = ""
                Else
                    xAries_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_C = ""
                Else
                    xTaurus_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_C = ""
                Else
                    xGemini_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_C = ""
                Else
                    xCancer_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_C = ""
                Else
                    xLeo_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_C = ""
                Else
                    xVirgo_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_C = ""
                Else
                    xLibra_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_C = ""
                Else
                    xScorpio_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_C = ""
                Else
                    xSagittarius_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_C = ""
                Else
                    xCapricorn_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_C = ""
                Else
                    xAquarius_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_C = ""
                Else
                    xPisces_C = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces"))
                End If

            End If

            conHoroscope_C.Close()

        Catch ex As Exception
            ' Closing on the error path as well as after Fill keeps the connection from staying
            ' open whichever way the Try ends.
            conHoroscope_C.Close()
            Console.WriteLine(ex.Message)
            ' These shared fields are overwritten by whichever loader fails last.
            xFunctionName = "GetHoroscope_C"
            xValue = "Error: " & ex.Message
            ' Call logging function
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as GetHoroscope_A, filling the _D fields and logging under the name
    ''' GetHoroscope_D.
    ''' </summary>
    Private Sub GetHoroscope_D()

        Dim conHoroscope_D As SqlConnection

        ' Connection String
        Dim strConnect As String = My.Settings.ixsaVexConnectionString

        ' create connection object
        conHoroscope_D = New _
          SqlConnection(strConnect)

        Try

            Dim strSQL As String
            Dim daHoroscope As SqlDataAdapter
            Dim countTableContents As Integer

            strSQL = "SELECT TOP 1 * FROM HoroscopeData " + _
                     "ORDER BY AddedOn DESC"

            ' adapter populates table from db and connection
            daHoroscope = New _
                SqlDataAdapter(strSQL, _
                                   conHoroscope_D)

            ' create ds to hold contents of adapter
            Dim dsHoroscope As DataSet = _
                New DataSet

            ' fill adapter with ds contents
            daHoroscope.Fill(dsHoroscope, _
                                 "daHoroscope")
            countTableContents = dsHoroscope.Tables("daHoroscope").Rows.Count
            ' An empty result leaves every _D field as it was.
            If countTableContents <> 0 Then
                ' A null AddedOn gives an empty date string even when the sign columns in the same
                ' row hold text.
                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_D = ""
                Else
                    xHoroscopeDate_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("AddedOn"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries")) Then
                    xAries_D = ""
                Else
                    xAries_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aries"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_D = ""
                Else
                    xTaurus_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Taurus"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_D = ""
                Else
                    xGemini_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Gemini"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_D = ""
                Else
                    xCancer_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Cancer"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_D = ""
                Else
                    xLeo_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Leo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_D = ""
                Else
                    xVirgo_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Virgo"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_D = ""
                Else
                    xLibra_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Libra"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_D = ""
                Else
                    xScorpio_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Scorpio"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_D = ""
                Else
                    xSagittarius_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Sagittarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_D = ""
                Else
                    xCapricorn_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Capricorn"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_D = ""
                Else
                    xAquarius_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Aquarius"))
                End If

                If IsDBNull(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_D = ""
                Else
                    xPisces_D = CStr(dsHoroscope.Tables("daHoroscope").Rows(0)("Pisces"))
                End If

            End If

            ' After a normal Fill the connection is already closed, so this call changes nothing.
            conHoroscope_D.Close()

        Catch ex As Exception
            conHoroscope_D.Close()
            Console.WriteLine(ex.Message)
            ' Set just before the log call, which reads this field together with xValue.
            xFunctionName = "GetHoroscope_D"
            xValue = "Error: " & ex.Message
            ' Call logging function
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
    ''' <summary>
    ''' Two ticks make one full flash cycle.
    ''' </summary>
    Private Sub DPLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoTimer.Tick
        ' this timer handles the flashing dplogo

        If xDPTextisA = True Then
            ' When the flag is True the B image is shown and the flag then turns False, so after
            ' each tick the flag is True exactly when the A image is on screen: True shows B, then
            ' False shows A, then True again.
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_B
        Else
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
        End If

        ' The flip has to come after the image choice, which reads the old value; swapping the two
        ' blocks would invert which image each flag state stands for.
        If xDPTextisA = True Then
            xDPTextisA = False
        Else
            xDPTextisA = True
        End If

    End Sub
    ''' <summary>
    ''' Each tick moves the logo and its text between the top-left and top-right corners, 25 pixels
    ''' in from the edges.
    ''' </summary>
    Private Sub DPLogoPositionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoPositionTimer.Tick
        ' this timer handles the moving of dplogo

        ' first update the current logo position string
        If xDPLogoPosition = "TL" Then
            ' Any value other than TL, including a field that was never set, becomes TL, so the
            ' cycle runs TL, TR, TL from whatever state it starts in.
            xDPLogoPosition = "TR"
        Else
            xDPLogoPosition = "TL"
        End If

        ' now update the location vars
        If xDPLogoPosition = "TL" Then
            ' Top-left: the logo sits at (25, 25).
            xpbDPLogoLocX = 25
            xpbDPLogoLocY = 25
            ' recalculate locy =0 and then adjust for text
            xpbDPLogoLocY = 25
            ' The text shares the logo's X and sits below it at 105 percent of xpbDPLogoHeight, a
            ' gap of 5 percent of that height; for a height of 200 that gives 25 + 210 = 235. It
            ' reads the stored field, not pbDPLogo.Height, so that field must be set before this
            ' timer fires.
            xpbDPTextLocX = 25
            ' recalculate locy = 0 and then adjust for logo
            xpbDPTextLocY = CInt(25 + (xpbDPLogoHeight * 1.05))
        Else
            ' Top-right: X is chosen so the logo's right edge is 25 pixels from xScreenWidth; with
            ' a width of 1920 and a logo 300 wide, X = 1920 - 25 - 300 = 1595.
            xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPLogoLocY = 25
            ' recalculate locy =0 and then adjust for text
            xpbDPLogoLocY = 25
            ' This subtracts pbDPLogo.Width, not the text box's width, so the text shares the
            ' logo's left edge rather than keeping its own 25-pixel right margin.
            xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width
            ' recalculate locy = 0 and then adjust for logo
            xpbDPTextLocY = CInt(25 + (xpbDPLogoHeight * 1.05))
        End If

        ' now update the screen locations
        pbDPLogo.Location = New Point(xpbDPLogoLocX, xpbDPLogoLocY)
        ' Both boxes move in the same tick, so the logo and its text always show in the same
        ' corner.
        pbDPText.Location = New Point(xpbDPTextLocX, xpbDPTextLocY)

    End Sub
End Class
