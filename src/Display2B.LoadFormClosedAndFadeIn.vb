' Sets up and tears down a full-screen content display tied to Location row 2 in the database. On
' load it hides every content control and reads that location's settings into shared x-prefixed
' fields. It then resets the location's AdSpread Displayed flags, fits the form to the chosen
' monitor, checks licensing, marks the monitor as on, sets timers on Main, and prepares the logo
' and banner while the form is fully transparent. FadeIn raises the opacity according to the
' stored transition type. Each stage has its own Try, so a failure is logged through
' Main.UpdateStatusLog and loading goes on with the next stage.
Imports System.Data.SqlClient
Imports WMPLib.WindowsMediaPlayer
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    Private Sub Display_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' On close, control goes back to Main: the cursor-on timer runs every 100 ms, CloseAll is
        ' called, the toolbar button is greyed, and the cursor is shown again to undo the
        ' cursor-off timer started during load.
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True

        Main.CloseAll()

        Main.TSB_RunDisplay.ForeColor = Color.DimGray
        System.Windows.Forms.Cursor.Show()

    End Sub

    Private Sub Display_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' All four content slots, each made of a Flash control, picture box, media player and
            ' browser, start hidden along with the panel backgrounds, logo pictures and no-content
            ' label, so the form opens with none of them shown.
            AxShockwaveFlash1.Hide()
            pbShowPlaylistPicture.Hide()
            AxWindowsMediaPlayer1.Hide()
            DisplayBrowser1.Hide()

            AxShockwaveFlash2.Hide()
            pbShowPlaylistPicture2.Hide()
            AxWindowsMediaPlayer2.Hide()
            DisplayBrowser2.Hide()

            AxShockwaveFlash3.Hide()
            pbShowPlaylistPicture3.Hide()
            AxWindowsMediaPlayer3.Hide()
            DisplayBrowser3.Hide()

            AxShockwaveFlash4.Hide()
            pbShowPlaylistPicture4.Hide()
            AxWindowsMediaPlayer4.Hide()
            DisplayBrowser4.Hide()

            AxShockwaveFlash1.Visible = False
            pbShowPlaylistPicture.Visible = False
            AxWindowsMediaPlayer1.Visible = False
            DisplayBrowser1.Visible = False

            AxShockwaveFlash2.Visible = False
            pbShowPlaylistPicture2.Visible = False
            AxWindowsMediaPlayer2.Visible = False
            DisplayBrowser2.Visible = False

            AxShockwaveFlash3.Visible = False
            pbShowPlaylistPicture3.Visible = False
            AxWindowsMediaPlayer3.Visible = False
            DisplayBrowser3.Visible = False

            AxShockwaveFlash4.Visible = False
            pbShowPlaylistPicture4.Visible = False
            AxWindowsMediaPlayer4.Visible = False
            DisplayBrowser4.Visible = False

            DisplayPanelA_BG.Visible = False
            DisplayPanelB_BG.Visible = False
            DisplayPanelC_BG.Visible = False
            DisplayPanelD_BG.Visible = False

            pbDPLogo.Visible = False
            pbDPText.Visible = False

            lblNoContent.Visible = False

        Catch ex As Exception
            ' Each block logs under its own function name, so the status log shows which stage
            ' failed.
            xFunctionName = "Display_Load1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            Dim DisplayScreencn As SqlConnection
            Dim DisplayScreencnString As String
            Dim SQL_DisplayScreen As String
            Dim da_DisplayScreen As SqlDataAdapter
            Dim ds_DisplayScreen As DataSet

            DisplayScreencnString = My.Settings.ixsaVexConnectionString
            DisplayScreencn = New SqlConnection(DisplayScreencnString)

            SQL_DisplayScreen = "SELECT LocationName, LocUniqueID, AccountType, DisplayScreen, TransitionType " & _
                                "FROM Location " & _
                                "WHERE LocationID = '2'"
            da_DisplayScreen = New SqlDataAdapter(SQL_DisplayScreen, DisplayScreencn)
            ds_DisplayScreen = New DataSet()
            da_DisplayScreen.Fill(ds_DisplayScreen, "daDisplayScreen")

            ' Null LocationName becomes "Screen A", null LocUniqueID becomes "" and null
            ' TransitionType becomes 0. AccountType and DisplayScreen are not checked, so CStr or
            ' CInt on DBNull throws and the catch logs it. The same happens when no row exists,
            ' because Rows(0) throws; fields not yet assigned keep their earlier values.
            If IsDBNull(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("LocationName")) Then
                xLocationName = "Screen A"
            Else
                xLocationName = CStr(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("LocationName"))
            End If
            If IsDBNull(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("LocUniqueID")) Then
                xLocUniqueID = ""
            Else
                xLocUniqueID = CStr(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("LocUniqueID"))
            End If

            xAccountType = CStr(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("AccountType"))
            xDisplayScreen = CInt(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("DisplayScreen"))
            If IsDBNull(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("TransitionType")) Then
                xTransitionType = 0
            Else
                xTransitionType = CInt(ds_DisplayScreen.Tables("daDisplayScreen").Rows(0).Item("TransitionType"))
            End If

            ds_DisplayScreen.Clear()
            ds_DisplayScreen.Dispose()
            DisplayScreencn.Close()

        Catch ex As Exception
            xFunctionName = "Error: Get_DisplayScreen"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            Dim CheckAdSpreadcn As SqlConnection
            Dim CheckAdSpreadcnString As String
            CheckAdSpreadcnString = My.Settings.ixsaVexConnectionString
            CheckAdSpreadcn = New SqlConnection(CheckAdSpreadcnString)
            Dim cm_CheckAdSpread As SqlCommand
            Dim SQL_CheckAdSpread As String
            ' Clears the Displayed flag on every AdSpread row of this location. The value is
            ' passed as a parameter, and a Nothing id is sent as "".
            SQL_CheckAdSpread = "UPDATE AdSpread SET Displayed = 0 WHERE LocUniqueID = @LocUniqueID"
            Console.WriteLine(SQL_CheckAdSpread)
            cm_CheckAdSpread = New SqlCommand(SQL_CheckAdSpread)
            cm_CheckAdSpread.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
            cm_CheckAdSpread.Connection = CheckAdSpreadcn
            CheckAdSpreadcn.Open()
            ' The Finally closes the connection even when ExecuteNonQuery throws; the exception
            ' then reaches the outer catch and is logged.
            Try
                cm_CheckAdSpread.ExecuteNonQuery()
                cm_CheckAdSpread.Connection.Close()
            Finally
                CheckAdSpreadcn.Close()
            End Try
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_Display_U"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Dim allScreens As Screen() = Screen.AllScreens
        Dim upperBound As Integer = allScreens.GetUpperBound(0)
        ' An upper bound of 0 means one monitor, so the stored screen number is ignored. With two
        ' or more monitors the stored index is used when it is below the monitor count; otherwise
        ' the first monitor is used.
        If upperBound = 0 OrElse xDisplayScreen > upperBound Then
            xDisplayScreen = 0
        End If

        ' Example: with three monitors the upper bound is 2, so a stored 1 selects the second
        ' monitor and a stored 3 falls back to monitor 0.
        Dim scr As Screen = Screen.AllScreens(xDisplayScreen)

        Dim scrX As Integer = scr.Bounds.X
        Dim scrY As Integer = scr.Bounds.Y
        xScreenWidth = scr.Bounds.Width
        xScreenHeight = scr.Bounds.Height

        ' The form covers the chosen monitor's full bounds and stays above other windows;
        ' xScreenWidth and xScreenHeight are reused below when a banner shrinks it.
        Me.TopMost = True

        Me.Location = New Point(scrX, scrY)
        Me.Size = New Size(xScreenWidth, xScreenHeight)

        Try
            Dim getclosetimercn As SqlConnection
            Dim getclosetimercnString As String
            Dim SQL_getclosetimer As String
            Dim da_getclosetimer As SqlDataAdapter
            Dim ds_getclosetimer As DataSet

            getclosetimercnString = My.Settings.ixsaVexConnectionString
            getclosetimercn = New SqlConnection(getclosetimercnString)

            SQL_getclosetimer = "SELECT Licensed, FreeDemo, ShowRunAlert, ShowBanner, ShowTime FROM Location " & _
                                "WHERE LocationID = '2'"
            da_getclosetimer = New SqlDataAdapter(SQL_getclosetimer, getclosetimercn)
            ds_getclosetimer = New DataSet()
            da_getclosetimer.Fill(ds_getclosetimer, "daCloseTimer")

            ' Licensed and FreeDemo have no null check, so a null there throws into the catch.
            ' Missing ShowRunAlert defaults to True, and ShowBanner and ShowTime default to False.
            xLicensed = CBool(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("Licensed"))
            xFreeDemo = CBool(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("FreeDemo"))
            If IsDBNull(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("ShowRunAlert")) Then
                xShowRunAlert = True
            Else
                xShowRunAlert = CBool(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("ShowRunAlert"))
            End If
            If IsDBNull(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = CBool(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("ShowBanner"))
            End If
            If IsDBNull(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("ShowTime")) Then
                xShowTime = False
            Else
                xShowTime = CBool(ds_getclosetimer.Tables("daCloseTimer").Rows(0).Item("ShowTime"))
            End If

            ds_getclosetimer.Clear()
            ds_getclosetimer.Dispose()
            getclosetimercn.Close()

            ' The demo timer starts before the license check, so a demo install keeps running
            ' under it.
            If xFreeDemo = True Then
                FreeDemoTimer.Interval = 1800000 '30 min
                FreeDemoTimer.Enabled = True
            End If

            ' With neither a license nor a demo, Main closes the application and Exit Sub skips
            ' the MonitorState write, the timers and the logo and banner setup.
            If xLicensed = False And xFreeDemo = False Then
                Main.ShowApplicationClosing()
                Exit Sub
            End If

            Dim ScreenStatecn As SqlConnection
            Dim ScreenStatecnString As String
            ScreenStatecnString = My.Settings.ixsaVexConnectionString
            ScreenStatecn = New SqlConnection(ScreenStatecnString)
            Dim cm_ScreenState As SqlCommand
            Dim SQL_ScreenState As String
            ' Marks location 2's MonitorState as 1 once the form is allowed to run.
            SQL_ScreenState = "UPDATE Location SET MonitorState = 1 WHERE LocationID = '2'"
            Console.WriteLine(SQL_ScreenState)
            cm_ScreenState = New SqlCommand(SQL_ScreenState)
            cm_ScreenState.Connection = ScreenStatecn
            ScreenStatecn.Open()
            Try
                cm_ScreenState.ExecuteNonQuery()
                cm_ScreenState.Connection.Close()
            Finally
                ScreenStatecn.Close()
            End Try

            ' Screen on/off checking is handed to ScreenOnOffTimer, ScreenCheckTimer is stopped,
            ' and the cursor is hidden after 1000 ms.
            Main.ScreenOnOffTimer.Enabled = True
            Main.ScreenCheckTimer.Enabled = False

            Main.TurnOFFCursorTimer.Interval = 1000
            Main.TurnOFFCursorTimer.Enabled = True
        Catch ex As Exception
            xFunctionName = "Display_Load2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            ' A banner needs the ShowBanner setting read above and an R3, R2 or MP account, as
            ' DisplayBanner2 does.
            If xShowBanner And (xAccountType = "R3" Or xAccountType = "R2" Or xAccountType = "MP") Then
                xShowBanner = True
            Else
                xShowBanner = False
            End If
            ' Only R2 accounts get the logo. For every other account both logo timers are stopped
            ' and both logo pictures are disabled and hidden.
            If xAccountType = "R2" Then
                ShowixsaVexLogo()
            Else
                DPLogoTimer.Enabled = False
                DPLogoPositionTimer.Enabled = False

                pbDPLogo.Enabled = False
                pbDPLogo.Visible = False
                pbDPText.Enabled = False
                pbDPText.Visible = False
            End If

            ' The form stays invisible at opacity 0 until FadeIn raises it; a transition type
            ' other than 1 or 2 leaves it at 0.
            Me.Opacity = 0

            ShowBanner()

            ' Example: on a 1080-pixel-high monitor the form becomes 972 pixels high from the top
            ' edge, leaving the bottom tenth uncovered when ShowBannerNow is True after ShowBanner
            ' runs.
            If xShowBanner = True And ShowBannerNow = True Then
                Me.Size = New Size(xScreenWidth, CInt(xScreenHeight * 0.9))
            End If

        Catch ex As Exception
            xFunctionName = "Display_Load3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    Private Sub FadeIn()
        ' Type 1 shows the form at once. WinForms clamps an Opacity above 1.0 to 1.0, so 100 means
        ' fully opaque.
        If xTransitionType = 1 Then
            Try
                Me.Opacity = 100
            Catch ex As Exception
                xFunctionName = "DSP2B_FI-1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        If xTransitionType = 2 Then
            Try
                Dim counter As Integer = 0
                ' Twenty steps of 50 ms take about one second and block the UI thread, so Refresh
                ' repaints each step. Example: 5/95 is about 0.05, 95/95 is 1.0, and 100/95 is
                ' clamped to 1.0.
                For counter = 5 To 100 Step 5
                    Me.Opacity = counter / 95
                    Me.Refresh()
                    System.Threading.Thread.Sleep(50)
                Next counter
                Me.Opacity = 100
            Catch ex As Exception
                xFunctionName = "DSP2B_FI-2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

    End Sub

End Class
