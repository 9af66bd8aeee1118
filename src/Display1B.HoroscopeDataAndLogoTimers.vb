' This part of the form loads the newest horoscope row into four separate sets of class-level
' fields, suffixed A to D, and runs two timers that animate the logo artwork. Each GetHoroscope
' method runs the same query, copies the AddedOn date and the twelve sign columns into its own
' fields with DBNull mapped to an empty string, and on any exception writes to the console and
' logs through Main.UpdateStatusLog. Because the query is identical, calling the loaders one after
' another fills every set from the same row unless the table changes in between. The two timer
' handlers keep their state between ticks in xDPTextisA and xDPLogoPosition. The position handler
' also reads xScreenWidth and xpbDPLogoHeight, which need to hold the screen width and logo height
' before its first tick.
Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the _A fields from the most recent HoroscopeData row. If the query returns no row,
    ''' none of the fields is touched, so they keep whatever the previous call or their initial
    ''' values left in them.
    ''' </summary>
    Private Sub GetHoroscope_A()
        Dim conString_A As String
        conString_A = My.Settings.ixsaVexConnectionString
        ' The connection is declared before the Try so that the Catch block can still reach it and
        ' close it.
        Dim connection_A As New SqlClient.SqlConnection(conString_A)
        Try
            Dim DataAdapter_A As SqlClient.SqlDataAdapter
            Dim SQLString_A As String
            Dim myDataSet_A As DataSet
            Dim numRows_A As Integer

            ' TOP 1 with ORDER BY AddedOn DESC returns only the newest row. If two rows share the
            ' same AddedOn value, the server may return either of them.
            SQLString_A = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            DataAdapter_A = New SqlClient.SqlDataAdapter(SQLString_A, connection_A)
            myDataSet_A = New DataSet
            ' Fill opens the connection itself when it is closed and closes it again afterwards.
            ' It puts the result in a table named daHoroscope, and every lookup below uses that
            ' name.
            DataAdapter_A.Fill(myDataSet_A, "daHoroscope")

            numRows_A = myDataSet_A.Tables("daHoroscope").Rows.Count

            ' With zero rows, Rows(0) would throw, so this check guards every read below.
            If numRows_A <> 0 Then

                ' Assigning DBNull to a string field would fail, so a null date becomes an empty
                ' string. Otherwise the value goes through an implicit conversion from Object, and
                ' its final form depends on the field's declared type.
                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_A = ""
                Else
                    xHoroscopeDate_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                ' Every sign column follows the same null-to-empty pattern. If a column name is
                ' missing from the table, Item throws ArgumentException and control jumps to the
                ' Catch. Fields assigned before that point keep their new values, and fields after
                ' it keep their old ones.
                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_A = ""
                Else
                    xAries_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_A = ""
                Else
                    xTaurus_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_A = ""
                Else
                    xGemini_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_A = ""
                Else
                    xCancer_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_A = ""
                Else
                    xLeo_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_A = ""
                Else
                    xVirgo_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_A = ""
                Else
                    xLibra_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_A = ""
                Else
                    xScorpio_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_A = ""
                Else
                    xSagittarius_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_A = ""
                Else
                    xCapricorn_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_A = ""
                Else
                    xAquarius_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(myDataSet_A.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_A = ""
                Else
                    xPisces_A = myDataSet_A.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If


            End If
            ' This is reached only when every read succeeds. Closing a connection that Fill has
            ' already closed has no effect.
            connection_A.Close()
        Catch ex As Exception
            ' This also runs when the failure happened before or during Fill. Close can be called
            ' on a connection that is already closed without raising an error.
            connection_A.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields, so each error overwrites them before
            ' they are handed to the status log. Any later reader sees only the last error.
            xFunctionName = "GetHoroscope_A"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Same query and mapping as GetHoroscope_A, but it writes only the _B fields. Its connection
    ''' and dataset are separate, so it can run without any of the other loaders having run.
    ''' </summary>
    Private Sub GetHoroscope_B()
        Dim conString_B As String
        conString_B = My.Settings.ixsaVexConnectionString
        Dim connection_B As New SqlClient.SqlConnection(conString_B)
        Try
            Dim DataAdapter_B As SqlClient.SqlDataAdapter
            Dim SQLString_B As String
            Dim myDataSet_B As DataSet
            Dim numRows_B As Integer

            SQLString_B = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            DataAdapter_B = New SqlClient.SqlDataAdapter(SQLString_B, connection_B)
            myDataSet_B = New DataSet
            ' The table name daHoroscope is reused here, but it lives in this method's own DataSet
            ' and does not clash with the other loaders.
            DataAdapter_B.Fill(myDataSet_B, "daHoroscope")

            numRows_B = myDataSet_B.Tables("daHoroscope").Rows.Count

            ' No row leaves every _B field unchanged, exactly as in the A loader.
            If numRows_B <> 0 Then

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_B = ""
                Else
                    xHoroscopeDate_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                ' The twelve sign columns are read in the same fixed order. A missing or renamed
                ' column stops the sequence at that point and leaves the later _B fields with
                ' their old values.
                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_B = ""
                Else
                    xAries_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_B = ""
                Else
                    xTaurus_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_B = ""
                Else
                    xGemini_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_B = ""
                Else
                    xCancer_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_B = ""
                Else
                    xLeo_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_B = ""
                Else
                    xVirgo_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_B = ""
                Else
                    xLibra_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_B = ""
                Else
                    xScorpio_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_B = ""
                Else
                    xSagittarius_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_B = ""
                Else
                    xCapricorn_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_B = ""
                Else
                    xAquarius_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(myDataSet_B.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_B = ""
                Else
                    xPisces_B = myDataSet_B.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If


            End If
            ' Reached only after all thirteen columns have been read successfully.
            connection_B.Close()
        Catch ex As Exception
            connection_B.Close()
            Console.WriteLine(ex.Message)
            ' The log entry names this method so that a status-log line can be traced back to the
            ' B set of fields.
            xFunctionName = "GetHoroscope_B"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Same query and mapping again, this time filling the _C fields. Any change to the column list
    ''' must be made in all four loaders to keep the sets consistent.
    ''' </summary>
    Private Sub GetHoroscope_C()
        Dim conString_C As String
        conString_C = My.Settings.ixsaVexConnectionString
        Dim connection_C As New SqlClient.SqlConnection(conString_C)
        Try
            Dim DataAdapter_C As SqlClient.SqlDataAdapter
            Dim SQLString_C As String
            Dim myDataSet_C As DataSet
            Dim numRows_C As Integer

            SQLString_C = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            DataAdapter_C = New SqlClient.SqlDataAdapter(SQLString_C, connection_C)
            myDataSet_C = New DataSet
            DataAdapter_C.Fill(myDataSet_C, "daHoroscope")

            numRows_C = myDataSet_C.Tables("daHoroscope").Rows.Count

            ' An empty HoroscopeData table leaves the _C fields exactly as they were.
            If numRows_C <> 0 Then

                ' The date is mapped like the sign texts, so an empty string here means the row
                ' had a null AddedOn, not that the row was missing.
                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_C = ""
                Else
                    xHoroscopeDate_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_C = ""
                Else
                    xAries_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_C = ""
                Else
                    xTaurus_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_C = ""
                Else
                    xGemini_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_C = ""
                Else
                    xCancer_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_C = ""
                Else
                    xLeo_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_C = ""
                Else
                    xVirgo_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_C = ""
                Else
                    xLibra_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_C = ""
                Else
                    xScorpio_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_C = ""
                Else
                    xSagittarius_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_C = ""
                Else
                    xCapricorn_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_C = ""
                Else
                    xAquarius_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(myDataSet_C.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_C = ""
                Else
                    xPisces_C = myDataSet_C.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If


            End If
            ' Reached only after every column has been read without an exception.
            connection_C.Close()
        Catch ex As Exception
            connection_C.Close()
            Console.WriteLine(ex.Message)
            ' The error message is prefixed with "Error: " before it goes to the status log. The
            ' console receives the bare message.
            xFunctionName = "GetHoroscope_C"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' The fourth copy of the loader, filling the _D fields from the same newest row.
    ''' </summary>
    Private Sub GetHoroscope_D()
        Dim conString_D As String
        conString_D = My.Settings.ixsaVexConnectionString
        Dim connection_D As New SqlClient.SqlConnection(conString_D)
        Try
            Dim DataAdapter_D As SqlClient.SqlDataAdapter
            Dim SQLString_D As String
            Dim myDataSet_D As DataSet
            Dim numRows_D As Integer

            SQLString_D = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            DataAdapter_D = New SqlClient.SqlDataAdapter(SQLString_D, connection_D)
            myDataSet_D = New DataSet
            DataAdapter_D.Fill(myDataSet_D, "daHoroscope")

            numRows_D = myDataSet_D.Tables("daHoroscope").Rows.Count

            ' No row means no assignment to any _D field, including the date.
            If numRows_D <> 0 Then

                ' A null column becomes an empty string. A non-null value is converted implicitly
                ' from the row's Object item.
                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_D = ""
                Else
                    xHoroscopeDate_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_D = ""
                Else
                    xAries_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_D = ""
                Else
                    xTaurus_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_D = ""
                Else
                    xGemini_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_D = ""
                Else
                    xCancer_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_D = ""
                Else
                    xLeo_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_D = ""
                Else
                    xVirgo_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_D = ""
                Else
                    xLibra_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_D = ""
                Else
                    xScorpio_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_D = ""
                Else
                    xSagittarius_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_D = ""
                Else
                    xCapricorn_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_D = ""
                Else
                    xAquarius_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(myDataSet_D.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_D = ""
                Else
                    xPisces_D = myDataSet_D.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If


            End If
            ' Reached only after all _D fields have been assigned.
            connection_D.Close()
        Catch ex As Exception
            connection_D.Close()
            Console.WriteLine(ex.Message)
            ' This records the D loader as the source of the failure in the shared log fields
            ' before UpdateStatusLog is called.
            xFunctionName = "GetHoroscope_D"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick swaps the text artwork between image A and image B.
    ''' </summary>
    Private Sub DPLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoTimer.Tick
        ' The image chosen is the opposite of what the flag says, and the flag is flipped
        ' afterwards, so after each tick the flag names the image not currently shown. Example:
        ' with the flag True, this tick shows B and sets the flag False; the next tick shows A and
        ' sets it True.
        If xDPTextisA = True Then
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_B
        Else
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
        End If
        ' The flip is kept separate from the image choice so that the choice above reads the
        ' flag's old value.
        If xDPTextisA = True Then
            xDPTextisA = False
        Else
            xDPTextisA = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick moves the logo and its text together to the opposite top corner.
    ''' </summary>
    Private Sub DPLogoPositionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoPositionTimer.Tick

        ' The toggle runs before the coordinates are computed, so a start value of "TL" puts the
        ' logo in the top-right corner on the first tick. Any other value, including an empty
        ' string or Nothing, moves it to the top-left.
        If xDPLogoPosition = "TL" Then
            xDPLogoPosition = "TR"
        Else
            xDPLogoPosition = "TL"
        End If


        ' The top-left placement uses a 25-pixel margin. The text is placed below the logo at 25
        ' plus 1.05 times the stored logo height, giving a small gap; a height of 200 gives a text
        ' Y of 25 + 210 = 235.
        If xDPLogoPosition = "TL" Then
            xpbDPLogoLocX = 25
            xpbDPLogoLocY = 25

            xpbDPLogoLocY = 25
            xpbDPTextLocX = 25
            xpbDPTextLocY = 25 + (xpbDPLogoHeight * 1.05)

        Else
            ' The right-hand X subtracts the margin and the logo control's current width from the
            ' screen width; for example, 1920 - 25 - 300 = 1595. The text uses the same X, so its
            ' left edge lines up with the logo's, whatever the width of the text picture.
            xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPLogoLocY = 25

            xpbDPLogoLocY = 25
            xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width
            ' The vertical spacing uses the stored xpbDPLogoHeight, not pbDPLogo.Height, so that
            ' field must match the displayed logo for the gap to come out right.
            xpbDPTextLocY = 25 + (xpbDPLogoHeight * 1.05)

        End If
        ' Both controls are moved only after all four coordinates are computed, so the logo and
        ' text change corners on the same tick. Point takes integers, so the coordinate values are
        ' converted when the points are built.
        pbDPLogo.Location = New Point(xpbDPLogoLocX, xpbDPLogoLocY)
        pbDPText.Location = New Point(xpbDPTextLocX, xpbDPTextLocY)


    End Sub

End Class
