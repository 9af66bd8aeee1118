' Reads the newest horoscope row from SQL Server into four separate sets of form fields, and runs
' two timers that animate the on-screen logo. GetHoroscope_A through GetHoroscope_D run the same
' query and differ only in which field set (suffix _A, _B, _C or _D) they fill with the AddedOn
' value and the twelve sign texts. Callers must run a GetHoroscope method before reading its
' fields; an empty table leaves the fields unchanged. Failures are not rethrown: they go to
' Main.UpdateStatusLog through the shared xFunctionName and xValue fields. DPLogoTimer swaps the
' logo text image on each tick, and DPLogoPositionTimer moves the logo and its text between the
' top-left and top-right corners.
Imports System.IO ' to READ and WRITE file.
Imports WMPLib
Imports System.Data 'To connect to SQL Server 2008 
Imports System.Data.SqlClient 'To connect to SQL Server 2008 
Imports Dart.PowerTCP.Ftp
Imports ixsaVex.functionNode
Imports EACompression


Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

#Region "variable declaration for Logging"
#End Region

#Region "variable to hold data"
#End Region

#Region "function for displaying the Daily Horoscope"

    ''' <summary>
    ''' Copies the newest HoroscopeData row into the _A fields. SqlDataAdapter.Fill opens the
    ''' connection itself when it is closed and closes it again afterwards, so no explicit Open is
    ''' needed. Calling Close on an already closed connection does nothing, which makes the Close
    ''' calls on each path harmless.
    ''' </summary>
    Private Sub GetHoroscope_A()
        'Connect to SQL Server 2008
        Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created outside the Try so that the Catch block can still reach it and
        ' close it.
        Dim Connection As New SqlConnection(ConnectionString)
        Try
            ' TOP 1 with ORDER BY AddedOn DESC returns at most one row, the one with the latest
            ' AddedOn. For example, of two rows stamped 09:00 and 10:00 on the same day, only the
            ' 10:00 row comes back. If several rows share the latest AddedOn, which one is
            ' returned is not fixed.
            Dim DataAdapter As New SqlDataAdapter("SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC", Connection)
            Dim DataSet As New DataSet()
            Dim rowcount As Integer
            ' Fill stores the result under the table name "daHoroscope". Every lookup below
            ' depends on that exact name.
            DataAdapter.Fill(DataSet, "daHoroscope")
            rowcount = DataSet.Tables("daHoroscope").Rows.Count

            ' With no rows, nothing is assigned, so each _A field keeps its previous value or its
            ' initial value.
            If rowcount = 0 Then
                'Close the Connection
                Connection.Close()
            Else
                ' A NULL column becomes an empty string, so readers never see DBNull. A non-null
                ' value is assigned through implicit late-bound conversion to the field's type.
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_A = ""
                Else
                    xHoroscopeDate_A = DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If
                ' Each sign column follows the same NULL-to-empty rule. If a column name is
                ' missing from the table, Item throws and the Catch runs. Fields assigned before
                ' that point keep their new values, and later ones keep their old values, so a set
                ' can end up partly updated.
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_A = ""
                Else
                    xAries_A = DataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_A = ""
                Else
                    xTaurus_A = DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_A = ""
                Else
                    xGemini_A = DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_A = ""
                Else
                    xCancer_A = DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_A = ""
                Else
                    xLeo_A = DataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_A = ""
                Else
                    xVirgo_A = DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_A = ""
                Else
                    xLibra_A = DataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_A = ""
                Else
                    xScorpio_A = DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_A = ""
                Else
                    xSagittarius_A = DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_A = ""
                Else
                    xCapricorn_A = DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_A = ""
                Else
                    xAquarius_A = DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_A = ""
                Else
                    xPisces_A = DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If

                'Close the Connection
                Connection.Close()
            End If

        Catch ex As System.Exception
            ' Catches any failure, from connecting, the query, a missing column or a failed
            ' conversion. The error is logged rather than rethrown, so the caller carries on with
            ' whatever the fields hold.
            Connection.Close()
            ' The message is written to the console as well as to the status log.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields reused by every logger call here.
            ' They hold only the most recent error.
            xFunctionName = "GetHoroscope_A"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as GetHoroscope_A, but it fills the _B fields and logs under "GetHoroscope_B".
    ''' Because every variant runs the identical query, two sets filled back to back normally hold
    ''' the same row. They can differ if a newer row is inserted between the calls, or if one call
    ''' fails partway.
    ''' </summary>
    Private Sub GetHoroscope_B()
        'Connect to SQL Server 2008
        Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim Connection As New SqlConnection(ConnectionString)
        Try
            ' Same newest-row query; a newer AddedOn at the time of this call changes which row
            ' lands in the _B fields.
            Dim DataAdapter As New SqlDataAdapter("SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC", Connection)
            Dim DataSet As New DataSet()
            Dim rowcount As Integer
            DataAdapter.Fill(DataSet, "daHoroscope")
            rowcount = DataSet.Tables("daHoroscope").Rows.Count

            ' An empty table leaves all _B fields untouched.
            If rowcount = 0 Then
                'Close the Connection
                Connection.Close()
            Else
                ' NULL becomes an empty string; otherwise the value is converted implicitly into
                ' the _B field.
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_B = ""
                Else
                    xHoroscopeDate_B = DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_B = ""
                Else
                    xAries_B = DataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_B = ""
                Else
                    xTaurus_B = DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_B = ""
                Else
                    xGemini_B = DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_B = ""
                Else
                    xCancer_B = DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_B = ""
                Else
                    xLeo_B = DataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_B = ""
                Else
                    xVirgo_B = DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_B = ""
                Else
                    xLibra_B = DataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_B = ""
                Else
                    xScorpio_B = DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_B = ""
                Else
                    xSagittarius_B = DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_B = ""
                Else
                    xCapricorn_B = DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_B = ""
                Else
                    xAquarius_B = DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_B = ""
                Else
                    xPisces_B = DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If

                'Close the Connection
                Connection.Close()
            End If

        Catch ex As System.Exception
            ' Same error handling as the _A variant; _B fields set before the failure keep their
            ' new values.
            Connection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetHoroscope_B"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as GetHoroscope_A, targeting the _C fields and logging under "GetHoroscope_C".
    ''' </summary>
    Private Sub GetHoroscope_C()
        'Connect to SQL Server 2008
        Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim Connection As New SqlConnection(ConnectionString)
        Try
            Dim DataAdapter As New SqlDataAdapter("SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC", Connection)
            Dim DataSet As New DataSet()
            Dim rowcount As Integer
            DataAdapter.Fill(DataSet, "daHoroscope")
            rowcount = DataSet.Tables("daHoroscope").Rows.Count

            ' No row means the _C fields keep their earlier contents.
            If rowcount = 0 Then
                'Close the Connection
                Connection.Close()
            Else
                ' A missing column or failed conversion from here on jumps to the Catch, leaving
                ' the _C set partly updated.
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_C = ""
                Else
                    xHoroscopeDate_C = DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_C = ""
                Else
                    xAries_C = DataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_C = ""
                Else
                    xTaurus_C = DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_C = ""
                Else
                    xGemini_C = DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_C = ""
                Else
                    xCancer_C = DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_C = ""
                Else
                    xLeo_C = DataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_C = ""
                Else
                    xVirgo_C = DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_C = ""
                Else
                    xLibra_C = DataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_C = ""
                Else
                    xScorpio_C = DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_C = ""
                Else
                    xSagittarius_C = DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_C = ""
                Else
                    xCapricorn_C = DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_C = ""
                Else
                    xAquarius_C = DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_C = ""
                Else
                    xPisces_C = DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If

                'Close the Connection
                Connection.Close()
            End If

        Catch ex As System.Exception
            ' Errors are logged under "GetHoroscope_C" and not rethrown.
            Connection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetHoroscope_C"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as GetHoroscope_A, targeting the _D fields and logging under "GetHoroscope_D".
    ''' </summary>
    Private Sub GetHoroscope_D()
        'Connect to SQL Server 2008
        Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim Connection As New SqlConnection(ConnectionString)
        Try
            Dim DataAdapter As New SqlDataAdapter("SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC", Connection)
            Dim DataSet As New DataSet()
            Dim rowcount As Integer
            DataAdapter.Fill(DataSet, "daHoroscope")
            rowcount = DataSet.Tables("daHoroscope").Rows.Count

            ' No row means the _D fields keep their earlier contents.
            If rowcount = 0 Then
                'Close the Connection
                Connection.Close()
            Else
                ' NULL becomes an empty string; a non-null value is converted implicitly into the
                ' _D field.
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")) Then
                    xHoroscopeDate_D = ""
                Else
                    xHoroscopeDate_D = DataSet.Tables("daHoroscope").Rows(0).Item("AddedOn")
                End If
                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aries")) Then
                    xAries_D = ""
                Else
                    xAries_D = DataSet.Tables("daHoroscope").Rows(0).Item("Aries")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")) Then
                    xTaurus_D = ""
                Else
                    xTaurus_D = DataSet.Tables("daHoroscope").Rows(0).Item("Taurus")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")) Then
                    xGemini_D = ""
                Else
                    xGemini_D = DataSet.Tables("daHoroscope").Rows(0).Item("Gemini")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")) Then
                    xCancer_D = ""
                Else
                    xCancer_D = DataSet.Tables("daHoroscope").Rows(0).Item("Cancer")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Leo")) Then
                    xLeo_D = ""
                Else
                    xLeo_D = DataSet.Tables("daHoroscope").Rows(0).Item("Leo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")) Then
                    xVirgo_D = ""
                Else
                    xVirgo_D = DataSet.Tables("daHoroscope").Rows(0).Item("Virgo")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Libra")) Then
                    xLibra_D = ""
                Else
                    xLibra_D = DataSet.Tables("daHoroscope").Rows(0).Item("Libra")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")) Then
                    xScorpio_D = ""
                Else
                    xScorpio_D = DataSet.Tables("daHoroscope").Rows(0).Item("Scorpio")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")) Then
                    xSagittarius_D = ""
                Else
                    xSagittarius_D = DataSet.Tables("daHoroscope").Rows(0).Item("Sagittarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")) Then
                    xCapricorn_D = ""
                Else
                    xCapricorn_D = DataSet.Tables("daHoroscope").Rows(0).Item("Capricorn")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")) Then
                    xAquarius_D = ""
                Else
                    xAquarius_D = DataSet.Tables("daHoroscope").Rows(0).Item("Aquarius")
                End If

                If IsDBNull(DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")) Then
                    xPisces_D = ""
                Else
                    xPisces_D = DataSet.Tables("daHoroscope").Rows(0).Item("Pisces")
                End If

                'Close the Connection
                Connection.Close()
            End If

        Catch ex As System.Exception
            ' Errors are logged under "GetHoroscope_D" and not rethrown.
            Connection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetHoroscope_D"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Alternates pbDPText between two resource images on each tick. Trace: with xDPTextisA True,
    ''' the tick shows Text_B and sets the flag False; the next tick shows Text_A and sets it True.
    ''' So the flag is True while Text_A is on screen, as long as the starting image matched the
    ''' starting flag.
    ''' </summary>
    Private Sub DPLogoTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DPLogoTimer.Tick
        If xDPTextisA Then
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_B
        Else
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
        End If
        ' The flag is flipped only after the image has been chosen from its old value. Flipping it
        ' first would make every tick show the image that matches the new state instead.
        If xDPTextisA Then
            xDPTextisA = False
        Else
            xDPTextisA = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles between the two corners. Any value other than "TL", including an empty or unset
    ''' value, becomes "TL" on the next tick, so the position settles into the two-state cycle.
    ''' </summary>
    Private Sub DPLogoPositionTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DPLogoPositionTimer.Tick
        If xDPLogoPosition = "TL" Then
            xDPLogoPosition = "TR"
        Else
            xDPLogoPosition = "TL"
        End If

        ' Top-left uses a 25-pixel margin. The text sits just below the logo at 25 + 1.05 × logo
        ' height, which leaves a gap of 5% of the height. Example: a logo height of 200 gives a
        ' text Y of 25 + 210 = 235. CInt rounds half values to the nearest even number.
        If xDPLogoPosition = "TL" Then
            xpbDPLogoLocX = 25
            xpbDPLogoLocY = 25
            xpbDPLogoLocY = 25
            xpbDPTextLocX = 25
            xpbDPTextLocY = CInt(25 + (xpbDPLogoHeight * 1.05))
        Else
            ' Top-right keeps the same 25-pixel margin from the right edge. Example: a screen
            ' width of 1920 and a logo width of 300 give X = 1595, so the logo ends at 1895. The
            ' text's X also uses the logo's width, which left-aligns the text with the logo. The
            ' vertical offset reads the xpbDPLogoHeight field rather than pbDPLogo.Height.
            xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPLogoLocY = 25
            xpbDPLogoLocY = 25
            xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPTextLocY = CInt(25 + (xpbDPLogoHeight * 1.05))
        End If

        'Set location
        pbDPLogo.Location = New System.Drawing.Point(xpbDPLogoLocX, xpbDPLogoLocY)
        ' Both controls are moved only after the coordinates are computed. The x/y fields keep the
        ' last computed position for other code in the form.
        pbDPText.Location = New System.Drawing.Point(xpbDPTextLocX, xpbDPTextLocY)
    End Sub
End Class
