' Loads the newest HoroscopeData row into four parallel sets of form fields, one set each for
' suffixes A, B, C and D, and runs two timers that animate the logo. Each GetHoroscope method runs
' its own query and fills only its own date field and twelve sign fields. Empty columns become
' empty strings, and errors are reported through Main.UpdateStatusLog using the shared
' xFunctionName and xValue fields. DPLogoTimer swaps the text image under the logo on each tick.
' DPLogoPositionTimer moves the logo and its text between the top-left and top-right corners,
' using xScreenWidth and xpbDPLogoHeight, which are set outside these methods.
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the latest row and copies its AddedOn value and twelve sign texts into the _A fields.
    ''' If the table has no rows, nothing is assigned and the _A fields keep their previous
    ''' contents. If an exception occurs partway through, fields assigned before it keep their new
    ''' values and the rest keep their old ones.
    ''' </summary>
    Private Sub GetHoroscope_A()

        ' Only the connection object is built here; it is not opened explicitly in this method.
        Dim _sqlString As String = My.Settings.ixsaVexConnectionString
        Dim _cnt As New SqlClient.SqlConnection(_sqlString)

        Try
            'Pulling data from HoroscopeData table
            Dim _sqlSelect As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            Dim _dataAdapter As New SqlClient.SqlDataAdapter(_sqlSelect, _cnt)
            Dim _dataSet As New DataSet
            ' Fill opens the closed connection itself and closes it again when done, so no
            ' explicit Open call is needed.
            _dataAdapter.Fill(_dataSet, "daHoroscope")

            ' A count of zero means the table is empty; the whole assignment block is then
            ' skipped.
            Dim _recordCount As Integer = _dataSet.Tables("daHoroscope").Rows.Count
            If _recordCount <> 0 Then
                'Gets the AddedOn date
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_A = ""
                Else
                    ' The value is converted implicitly to the field's type. A date stored in
                    ' AddedOn arrives as text in the current culture's format if the field is a
                    ' String.
                    xHoroscopeDate_A = _dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                'Getting the Aries horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_A = ""
                Else
                    xAries_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If
                'Getting the Taurus horoscope 
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_A = ""
                Else
                    xTaurus_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If
                'Getting the Gemini horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_A = ""
                Else
                    xGemini_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If
                'Getting the Cancer horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_A = ""
                Else
                    xCancer_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If
                'Getting the Leo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_A = ""
                Else
                    xLeo_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If
                'Getting the Virgo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_A = ""
                Else
                    xVirgo_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If
                'Getting the Libra horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_A = ""
                Else
                    xLibra_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If
                'Getting the Scorpio horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_A = ""
                Else
                    xScorpio_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If
                'Getting the Sagittarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_A = ""
                Else
                    xSagittarius_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If
                'Getting the Capricorn horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_A = ""
                Else
                    xCapricorn_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If
                'Getting the Aquarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_A = ""
                Else
                    xAquarius_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If
                'Getting the Pisces horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_A = ""
                Else
                    xPisces_A = _dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            ' Close on a connection that Fill has already closed does nothing, so this call holds
            ' whether or not the connection is open.
            _cnt.Close()

        Catch ex As Exception
            ' The connection is closed on the error path as well, because the exception may have
            ' been thrown while it was open.
            _cnt.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields, so they still hold this error after
            ' the log call; each of the four loaders overwrites them with its own name.
            xFunctionName = "GetHoroscope_A"
            xValue = "Error: " & ex.Message
            ' The error is logged and then swallowed, so the caller cannot tell whether this call
            ' failed; the _A fields simply keep their earlier values.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Same query and null handling as GetHoroscope_A, but the results go into the _B fields.
    ''' Because each loader queries separately, B can receive a newer row than A if one is inserted
    ''' between the two calls.
    ''' </summary>
    Private Sub GetHoroscope_B()

        Dim _sqlString As String = My.Settings.ixsaVexConnectionString
        Dim _cnt As New SqlClient.SqlConnection(_sqlString)

        Try
            'Pulling data from HoroscopeData table
            Dim _sqlSelect As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            Dim _dataAdapter As New SqlClient.SqlDataAdapter(_sqlSelect, _cnt)
            Dim _dataSet As New DataSet
            _dataAdapter.Fill(_dataSet, "daHoroscope")

            Dim _recordCount As Integer = _dataSet.Tables("daHoroscope").Rows.Count
            ' An empty table leaves every _B field as it was.
            If _recordCount <> 0 Then
                'Gets the AddedOn date
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_B = ""
                Else
                    xHoroscopeDate_B = _dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                'Getting the Aries horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_B = ""
                Else
                    xAries_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If
                'Getting the Taurus horoscope 
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_B = ""
                Else
                    xTaurus_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If
                'Getting the Gemini horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_B = ""
                Else
                    xGemini_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If
                'Getting the Cancer horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_B = ""
                Else
                    xCancer_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If
                'Getting the Leo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_B = ""
                Else
                    xLeo_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If
                'Getting the Virgo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_B = ""
                Else
                    xVirgo_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If
                'Getting the Libra horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_B = ""
                Else
                    xLibra_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If
                'Getting the Scorpio horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_B = ""
                Else
                    xScorpio_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If
                'Getting the Sagittarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_B = ""
                Else
                    xSagittarius_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If
                'Getting the Capricorn horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_B = ""
                Else
                    xCapricorn_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If
                'Getting the Aquarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_B = ""
                Else
                    xAquarius_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If
                'Getting the Pisces horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_B = ""
                Else
                    xPisces_B = _dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            ' The explicit Close is reached only if every assignment succeeded.
            _cnt.Close()

        Catch ex As Exception
            _cnt.Close()
            Console.WriteLine(ex.Message)
            ' The function name recorded in the log tells which of the four parallel loaders
            ' failed.
            xFunctionName = "GetHoroscope_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Fills the _C fields with the newest HoroscopeData row, in the same way as the _A and _B
    ''' loaders.
    ''' </summary>
    Private Sub GetHoroscope_C()

        Dim _sqlString As String = My.Settings.ixsaVexConnectionString
        Dim _cnt As New SqlClient.SqlConnection(_sqlString)

        Try
            'Pulling data from HoroscopeData table
            Dim _sqlSelect As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            Dim _dataAdapter As New SqlClient.SqlDataAdapter(_sqlSelect, _cnt)
            Dim _dataSet As New DataSet
            ' The DataSet and adapter are local and rebuilt on every call, so no cached data
            ' carries over between calls.
            _dataAdapter.Fill(_dataSet, "daHoroscope")

            Dim _recordCount As Integer = _dataSet.Tables("daHoroscope").Rows.Count
            ' With no rows, the _C fields keep their prior values, which may be empty strings if
            ' they were never loaded.
            If _recordCount <> 0 Then
                'Gets the AddedOn date
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_C = ""
                Else
                    xHoroscopeDate_C = _dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                'Getting the Aries horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_C = ""
                Else
                    xAries_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If
                'Getting the Taurus horoscope 
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_C = ""
                Else
                    xTaurus_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If
                'Getting the Gemini horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_C = ""
                Else
                    xGemini_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If
                'Getting the Cancer horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_C = ""
                Else
                    xCancer_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If
                'Getting the Leo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_C = ""
                Else
                    xLeo_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If
                'Getting the Virgo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_C = ""
                Else
                    xVirgo_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If
                'Getting the Libra horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_C = ""
                Else
                    xLibra_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If
                'Getting the Scorpio horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_C = ""
                Else
                    xScorpio_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If
                'Getting the Sagittarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_C = ""
                Else
                    xSagittarius_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If
                'Getting the Capricorn horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_C = ""
                Else
                    xCapricorn_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If
                'Getting the Aquarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_C = ""
                Else
                    xAquarius_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If
                'Getting the Pisces horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_C = ""
                Else
                    xPisces_C = _dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            ' Reached only after all thirteen columns were read without error.
            _cnt.Close()

        Catch ex As Exception
            _cnt.Close()
            Console.WriteLine(ex.Message)
            ' Sets the shared fields before the log call, overwriting any earlier error recorded
            ' by another loader.
            xFunctionName = "GetHoroscope_C"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Fills the _D fields from the newest HoroscopeData row, the last of the four parallel
    ''' loaders.
    ''' </summary>
    Private Sub GetHoroscope_D()

        Dim _sqlString As String = My.Settings.ixsaVexConnectionString
        Dim _cnt As New SqlClient.SqlConnection(_sqlString)

        Try
            'Pulling data from HoroscopeData table
            Dim _sqlSelect As String = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            Dim _dataAdapter As New SqlClient.SqlDataAdapter(_sqlSelect, _cnt)
            Dim _dataSet As New DataSet
            ' Results go into a table named daHoroscope inside a fresh DataSet; the lookups below
            ' must use that same name.
            _dataAdapter.Fill(_dataSet, "daHoroscope")

            Dim _recordCount As Integer = _dataSet.Tables("daHoroscope").Rows.Count
            ' Row 0 is read only after this check, because indexing an empty Rows collection would
            ' throw.
            If _recordCount <> 0 Then
                'Gets the AddedOn date
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_D = ""
                Else
                    xHoroscopeDate_D = _dataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If

                'Getting the Aries horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_D = ""
                Else
                    xAries_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If
                'Getting the Taurus horoscope 
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_D = ""
                Else
                    xTaurus_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If
                'Getting the Gemini horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_D = ""
                Else
                    xGemini_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If
                'Getting the Cancer horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_D = ""
                Else
                    xCancer_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If
                'Getting the Leo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_D = ""
                Else
                    xLeo_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If
                'Getting the Virgo horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_D = ""
                Else
                    xVirgo_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If
                'Getting the Libra horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_D = ""
                Else
                    xLibra_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If
                'Getting the Scorpio horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_D = ""
                Else
                    xScorpio_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If
                'Getting the Sagittarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_D = ""
                Else
                    xSagittarius_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If
                'Getting the Capricorn horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_D = ""
                Else
                    xCapricorn_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If
                'Getting the Aquarius horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_D = ""
                Else
                    xAquarius_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If
                'Getting the Pisces horoscope
                If IsDBNull(_dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_D = ""
                Else
                    xPisces_D = _dataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If
            End If
            ' As in the other loaders, this call has no effect after Fill has already closed the
            ' connection.
            _cnt.Close()

        Catch ex As Exception
            _cnt.Close()
            Console.WriteLine(ex.Message)
            ' The loader's name and the message go to Main.UpdateStatusLog; the same message is
            ' also written to the console.
            xFunctionName = "GetHoroscope_D"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' On each tick, one of the two text images is chosen from xDPTextisA, and then the flag is
    ''' flipped. Trace: flag True shows image B and sets the flag to False; the next tick shows
    ''' image A and sets it back to True, so the images alternate at the timer's interval.
    ''' </summary>
    Private Sub DPLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoTimer.Tick

        'Changes which text image is visible

        If xDPTextisA = True Then
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_B
        Else
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
        End If
        ' The flip is an explicit If/Else on the Boolean; it inverts xDPTextisA on every tick.
        If xDPTextisA = True Then
            xDPTextisA = False
        Else
            xDPTextisA = True
        End If

    End Sub

    ''' <summary>
    ''' Toggles xDPLogoPosition between "TL" and "TR", then places the logo and the text below it
    ''' with a 25-pixel margin in that corner. Any value other than "TL", including an unset string
    ''' (which compares equal to ""), becomes "TL", so the first tick from an unset state goes to
    ''' the left corner.
    ''' </summary>
    Private Sub DPLogoPositionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoPositionTimer.Tick

        'Determines where to move the logo
        If xDPLogoPosition = "TL" Then
            xDPLogoPosition = "TR"
        Else
            xDPLogoPosition = "TL"
        End If

        ' The corner is chosen after the toggle, so the coordinates always match the value that
        ' was just stored.
        If xDPLogoPosition = "TL" Then
            ' Top-left corner: both pictures start 25 pixels from the left edge.
            xpbDPLogoLocX = 25
            xpbDPLogoLocY = 25
            xpbDPLogoLocY = 25
            xpbDPTextLocX = 25
            ' The text is placed below the logo with a gap of 5 percent of the logo height.
            ' Example: xpbDPLogoHeight 200 gives 25 + 210 = 235. The height comes from the
            ' xpbDPLogoHeight field, not from the control's current size.
            xpbDPTextLocY = CInt(25 + xpbDPLogoHeight * 1.05)
        Else
            ' Right-aligned so the logo's right edge sits 25 pixels from the screen edge. Example:
            ' xScreenWidth 1920 and a logo width of 300 give X = 1920 - 25 - 300 = 1595.
            xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPLogoLocY = 25
            xpbDPLogoLocY = 25
            ' The text X uses the logo's width, not the text box's width, so the text's left edge
            ' lines up with the logo's left edge instead of being right-aligned itself.
            xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width
            ' The vertical position is the same in both corners; only X changes when the logo
            ' moves.
            xpbDPTextLocY = CInt(25 + xpbDPLogoHeight * 1.05)
        End If

        ' The computed values are applied to the controls only here, and the position fields keep
        ' the last placement for any other code that reads them.
        Me.pbDPLogo.Location = New Point(xpbDPLogoLocX, xpbDPLogoLocY)
        Me.pbDPText.Location = New Point(xpbDPTextLocX, xpbDPTextLocY)

    End Sub

End Class
