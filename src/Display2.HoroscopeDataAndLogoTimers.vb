' Reads the newest HoroscopeData row and copies its date and twelve sign columns into one of four
' sets of form fields (_A to _D), and drives two timers that animate a logo overlay. The four
' loaders differ only in the fields they fill and the name they log on failure. Each builds its
' own connection and adapter, so they share only the form fields and the xFunctionName/xValue pair
' used for logging. A null column becomes an empty string, while an empty table leaves that set
' untouched. One timer swaps the text image on each tick, and the other hops the logo and text
' between the top corners.
Imports System.Data.SqlClient

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************************************
    'Variables being used in the class

    '********************************************************************************************************************************
    'Subs and Functions that use the variables

    '------------------------------------------------------------------------------------------------------------

    Private Sub GetHoroscope_A()
        ' Loads the newest HoroscopeData row into the _A fields.
        Dim sHoroscopeCon As String = My.Settings.ixsaVexConnectionString
        ' The connection is only constructed here and never opened explicitly, because
        ' SqlDataAdapter.Fill opens a closed connection for the duration of the fill and closes it
        ' again afterwards.
        Dim HoroscopeCon As New SqlConnection(sHoroscopeCon)

        ' Everything that can fail, from the query to each column lookup, sits inside this Try, so
        ' a database or schema problem is logged and the method returns normally instead of
        ' throwing to its caller.
        Try
            'Create SQL
            Dim sHoroSQL As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"

            'Create data adapter and dataset
            Dim daHoro As New SqlDataAdapter(sHoroSQL, HoroscopeCon)
            Dim dsHoro As New DataSet()
            ' TOP 1 with ORDER BY AddedOn DESC returns at most one row, the one with the latest
            ' AddedOn; if several rows share that latest value, the query does not fix which of
            ' them comes back.
            daHoro.Fill(dsHoro, "daHoroscope")

            'Load the dsHoroscope dataset
            Dim iHoroscopeCount As Integer
            iHoroscopeCount = dsHoro.Tables("daHoroscope").Rows.Count

            ' When the table is empty no field is written, so the _A fields keep whatever they
            ' held before this call rather than being cleared.
            If iHoroscopeCount <> 0 Then

                'Get the Date
                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    ' A database NULL arrives as DBNull.Value and is checked first, so the field
                    ' gets an empty string instead of a DBNull assignment.
                    xHoroscopeDate_A = ""
                Else
                    ' The non-null value is an Object and is assigned without an explicit
                    ' conversion, so it reaches the field's declared type through Visual Basic's
                    ' implicit conversion.
                    xHoroscopeDate_A = dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                ' Each sign column is read the same way. A column name missing from the result
                ' makes Item throw, which jumps to the Catch with every earlier field of this set
                ' already updated and every later one still holding its old value.
                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_A = ""
                Else
                    xAries_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_A = ""
                Else
                    xTaurus_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_A = ""
                Else
                    xGemini_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_A = ""
                Else
                    xCancer_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If


                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_A = ""
                Else
                    xLeo_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_A = ""
                Else
                    xVirgo_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_A = ""
                Else
                    xLibra_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_A = ""
                Else
                    xScorpio_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_A = ""
                Else
                    xSagittarius_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_A = ""
                Else
                    xCapricorn_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_A = ""
                Else
                    xAquarius_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_A = ""
                Else
                    xPisces_A = dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            ' On the success path the connection is closed here; Fill has already closed it, so
            ' this call has no further effect.
            HoroscopeCon.Close()
        Catch ex As Exception
            ' Close is repeated in the Catch because the Close at the end of the Try is skipped
            ' when an exception occurs; calling it on a connection that is already closed does
            ' nothing.
            HoroscopeCon.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields reused as the arguments to the status
            ' log, so they keep this method name and message until the next writer overwrites
            ' them.
            xFunctionName = "GetHoroscope_A"
            xValue = "Error: " & ex.Message
            ' The log entry pairs the method name with the message prefixed by "Error: ", e.g. a
            ' connection timeout is logged as GetHoroscope_A with "Error: " followed by the
            ' exception text.
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Same query, null handling and logging as GetHoroscope_A, writing the _B fields instead.
    ''' Because all four loaders run the identical query, calling them back to back fills every set
    ''' with the same row unless a newer row is added in between.
    ''' </summary>
    Private Sub GetHoroscope_B()
        Dim sHoroscopeCon As String = My.Settings.ixsaVexConnectionString
        Dim HoroscopeCon As New SqlConnection(sHoroscopeCon)

        Try
            'Create SQL
            Dim sHoroSQL As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"

            'Create data adapter and dataset
            Dim daHoro As New SqlDataAdapter(sHoroSQL, HoroscopeCon)
            Dim dsHoro As New DataSet()
            daHoro.Fill(dsHoro, "daHoroscope")

            'Load the dsHoroscope dataset
            Dim iHoroscopeCount As Integer
            iHoroscopeCount = dsHoro.Tables("daHoroscope").Rows.Count

            ' An empty result again leaves the _B fields exactly as they were before the call.
            If iHoroscopeCount <> 0 Then

                'Get the Date
                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_B = ""
                Else
                    xHoroscopeDate_B = dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_B = ""
                Else
                    xAries_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_B = ""
                Else
                    xTaurus_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_B = ""
                Else
                    xGemini_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_B = ""
                Else
                    xCancer_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If


                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_B = ""
                Else
                    xLeo_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_B = ""
                Else
                    xVirgo_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_B = ""
                Else
                    xLibra_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_B = ""
                Else
                    xScorpio_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_B = ""
                Else
                    xSagittarius_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_B = ""
                Else
                    xCapricorn_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_B = ""
                Else
                    xAquarius_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_B = ""
                Else
                    xPisces_B = dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            HoroscopeCon.Close()
        Catch ex As Exception
            HoroscopeCon.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetHoroscope_B"
            xValue = "Error: " & ex.Message
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Copy of the loader for the _C fields. A change to the column list or to the null rule has to
    ''' be made in all four loaders, or the field sets will be filled differently.
    ''' </summary>
    Private Sub GetHoroscope_C()
        Dim sHoroscopeCon As String = My.Settings.ixsaVexConnectionString
        Dim HoroscopeCon As New SqlConnection(sHoroscopeCon)

        Try
            'Create SQL
            Dim sHoroSQL As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"

            'Create data adapter and dataset
            Dim daHoro As New SqlDataAdapter(sHoroSQL, HoroscopeCon)
            Dim dsHoro As New DataSet()
            daHoro.Fill(dsHoro, "daHoroscope")

            'Load the dsHoroscope dataset
            Dim iHoroscopeCount As Integer
            iHoroscopeCount = dsHoro.Tables("daHoroscope").Rows.Count

            ' As in the other loaders, the null checks below only run when the query returned its
            ' single row.
            If iHoroscopeCount <> 0 Then

                'Get the Date
                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_C = ""
                Else
                    xHoroscopeDate_C = dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_C = ""
                Else
                    xAries_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_C = ""
                Else
                    xTaurus_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_C = ""
                Else
                    xGemini_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_C = ""
                Else
                    xCancer_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If


                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_C = ""
                Else
                    xLeo_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_C = ""
                Else
                    xVirgo_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_C = ""
                Else
                    xLibra_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_C = ""
                Else
                    xScorpio_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_C = ""
                Else
                    xSagittarius_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_C = ""
                Else
                    xCapricorn_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_C = ""
                Else
                    xAquarius_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_C = ""
                Else
                    xPisces_C = dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            HoroscopeCon.Close()
        Catch ex As Exception
            HoroscopeCon.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetHoroscope_C"
            xValue = "Error: " & ex.Message
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Loader for the _D fields, identical in query, null handling and error logging to the other
    ''' three.
    ''' </summary>
    Private Sub GetHoroscope_D()
        Dim sHoroscopeCon As String = My.Settings.ixsaVexConnectionString
        Dim HoroscopeCon As New SqlConnection(sHoroscopeCon)

        Try
            'Create SQL
            Dim sHoroSQL As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"

            'Create data adapter and dataset
            Dim daHoro As New SqlDataAdapter(sHoroSQL, HoroscopeCon)
            Dim dsHoro As New DataSet()
            daHoro.Fill(dsHoro, "daHoroscope")

            'Load the dsHoroscope dataset
            Dim iHoroscopeCount As Integer
            iHoroscopeCount = dsHoro.Tables("daHoroscope").Rows.Count

            If iHoroscopeCount <> 0 Then

                'Get the Date
                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_D = ""
                Else
                    xHoroscopeDate_D = dsHoro.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_D = ""
                Else
                    xAries_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_D = ""
                Else
                    xTaurus_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_D = ""
                Else
                    xGemini_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_D = ""
                Else
                    xCancer_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If


                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_D = ""
                Else
                    xLeo_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_D = ""
                Else
                    xVirgo_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_D = ""
                Else
                    xLibra_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_D = ""
                Else
                    xScorpio_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_D = ""
                Else
                    xSagittarius_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_D = ""
                Else
                    xCapricorn_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_D = ""
                Else
                    xAquarius_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_D = ""
                Else
                    xPisces_D = dsHoro.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            HoroscopeCon.Close()
        Catch ex As Exception
            HoroscopeCon.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetHoroscope_D"
            xValue = "Error: " & ex.Message
            ' Failures are reported under the name GetHoroscope_D, which is how entries in the
            ' status log tell the four loaders apart.
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick swaps pbDPText between the A and B text images, so the picture changes once per
    ''' timer interval and completes a full cycle every two ticks.
    ''' </summary>
    Private Sub DPLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoTimer.Tick
        'Alternate between the two images

        If xDPTextisA = True Then
            ' xDPTextisA records which image was set last. It is updated together with the image
            ' so that the next tick picks the other one.
            Me.pbDPText.Image = My.Resources.ixsaVex_PRO_Text_B
            xDPTextisA = False
        Else
            ' Reached whenever the flag is False, so a False starting value makes the first tick
            ' show the A image.
            Me.pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
            xDPTextisA = True
        End If
    End Sub

    ''' <summary>
    ''' Flips the corner first and then recomputes the coordinates of both boxes from the new
    ''' corner, so each tick moves the logo and its text to the opposite side of the screen.
    ''' </summary>
    Private Sub DPLogoPositionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoPositionTimer.Tick
        'Move the doPro image position
        'Choose which corner and then change the X and Y coordinates to move the box
        If xDPLogoPosition = "TL" Then
            ' Only the exact string "TL" moves to "TR". Any other value, including an empty or
            ' unset position, resets to "TL", which restores the two-value cycle on the first
            ' tick.
            xDPLogoPosition = "TR"
        Else : xDPLogoPosition = "TL"
        End If

        If xDPLogoPosition = "TL" Then
            ' Top-left: both boxes are inset 25 pixels from the left edge, and the logo sits 25
            ' pixels from the top.
            xpbDPLogoLocX = 25
            xpbDPLogoLocY = 25

            xpbDPLogoLocY = 25

            xpbDPTextLocX = 25
            ' The text sits just under the logo, with 5 percent of the logo height added as a gap,
            ' e.g. a height of 100 gives 100 * 1.05 + 25 = 130. The height is read from
            ' xpbDPLogoHeight, not from pbDPLogo.Height.
            xpbDPTextLocY = xpbDPLogoHeight * 1.05 + 25
        Else
            ' Top-right: the logo's right edge lands 25 pixels from the screen edge, e.g.
            ' xScreenWidth 1920 and a logo 200 wide give 1920 - 25 - 200 = 1695.
            xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPLogoLocY = 25

            xpbDPLogoLocY = 25

            ' The text box is positioned by the logo's width, not its own, so its left edge lines
            ' up with the logo's left edge in this corner as well.
            xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPTextLocY = xpbDPLogoHeight * 1.05 + 25
        End If

        ' Locations are assigned only after the branch has set all the coordinates, so the logo
        ' and the text move in the same tick; Point takes whole pixel values, so a fractional text
        ' Y from the 1.05 factor ends up as an integer.
        Me.pbDPLogo.Location = New Point(xpbDPLogoLocX, xpbDPLogoLocY)

        ' The text box is moved after the logo using the Y computed from the logo height, which
        ' keeps it directly beneath the logo in either corner.
        Me.pbDPText.Location = New Point(xpbDPTextLocX, xpbDPTextLocY)

    End Sub


End Class
