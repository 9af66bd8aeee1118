Imports System.Data.SqlClient

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Dim xCurrentTimeState As Boolean
    Dim DBMonitorState As Boolean
    Dim xShowRemoteServiceMsg As Boolean

#Region "Start"
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Every log call and file path below needs these two.
        curCulture = System.Threading.Thread.CurrentThread.CurrentCulture
        xMapPath = Application.StartupPath
        NotifyIcon.ContextMenu = ContextMenu1
        Load_Loading()
        Status_ProgressBar.Visible = True
        Status_ProgressBarTimer.Enabled = True
        InitialProcessTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs once from InitialProcessTimer: licence state and settings of location 1, then the
    ''' timers. StartupTimer then runs the start-up sync and opens the first screen.
    ''' </summary>
    Private Sub InitialProcess()
        InitialProcessTimer.Enabled = False
        CheckIfLicensedNLogTextData()
        Try
            ' As About does it after an upgrade: only active R3 and MP accounts sync on a timer,
            ' every SyncFrequency minutes (the designer's hour when that is not set).
            If xIsActive = True And xAccountType = "R3" Or xIsActive = True And xAccountType = "MP" Then
                UpdateSyncTimer.Enabled = True
                If xSyncFrequency > 0 Then UpdateSyncTimer.Interval = xSyncFrequency * 60000
            Else
                UpdateSyncTimer.Enabled = False
            End If
        Catch ex As Exception
            xFunctionName = "Error: InitialProcess"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
        PlayerRebootTimer.Enabled = True
        CustomAndRSSTimer.Enabled = True
        Set_News_Weather_Horoscope_Timers()
        StartupTimer.Enabled = True
    End Sub

    Private Sub StartupTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartupTimer.Tick
        StartupTimer.Enabled = False
        GetStartupUpdates()
        Status_ProgressBarTimer.Enabled = False
        Status_ProgressBar.Visible = False
        StatusLabel.Text = ""
        ' An expired monthly plan has already put up its renewal notice.
        If xShutdownNow = True Then Exit Sub
        If xLicensed = False And xFreeDemo = False Then
            ShowApplicationClosing()
        ElseIf xLicensed = False Then
            ' FreeMessage and FreePROMessage open the start screen themselves when the user goes on.
            CloseAll()
            FreeMessage.Show()
        ElseIf xAccountType = "R2" Then
            CloseAll()
            FreePROMessage.Show()
        Else
            ShowStartScreen()
            If xShowRemoteServiceMsg = True Then RemoteServiceMsg.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reads the licence state and the settings of location 1 from the local database: Licensed,
    ''' FreeDemo, AccountType, LogTextData and the flags the timers and the sync read.
    ''' </summary>
    Public Sub CheckIfLicensedNLogTextData()
        Try
            Dim cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim strSql As String = "SELECT LocUniqueID, Licensed, FreeDemo, AccountType, LogTextData, RemoteService, isActive, " & _
                "SyncFrequency, ShowNews, ShowWeather, ShowHoroscope, ShowRemoteServiceMsg, " & _
                "RebootTime, RebootMo, RebootTu, RebootWe, RebootTh, RebootFr, RebootSa, RebootSu " & _
                "FROM Location WHERE LocationID = '1'"
            Console.WriteLine(strSql)
            Dim da As New SqlDataAdapter(strSql, cn)
            Dim ds As New DataSet
            da.Fill(ds, "daLicensed")
            Dim row As DataRow = ds.Tables("daLicensed").Rows(0)
            ' A NULL flag counts as False, a NULL text as "".
            xLicensed = Not IsDBNull(row("Licensed")) AndAlso row("Licensed")
            xFreeDemo = Not IsDBNull(row("FreeDemo")) AndAlso row("FreeDemo")
            xAccountType = row("AccountType").ToString
            xLogTextData = Not IsDBNull(row("LogTextData")) AndAlso row("LogTextData")
            xRemoteService = Not IsDBNull(row("RemoteService")) AndAlso row("RemoteService")
            xIsActive = Not IsDBNull(row("isActive")) AndAlso row("isActive")
            xSyncFrequency = Val(row("SyncFrequency").ToString)
            xShowNews = Not IsDBNull(row("ShowNews")) AndAlso row("ShowNews")
            xShowWeather = Not IsDBNull(row("ShowWeather")) AndAlso row("ShowWeather")
            xShowHoroscope = Not IsDBNull(row("ShowHoroscope")) AndAlso row("ShowHoroscope")
            xShowRemoteServiceMsg = Not IsDBNull(row("ShowRemoteServiceMsg")) AndAlso row("ShowRemoteServiceMsg")
            xRebootTime = Val(row("RebootTime").ToString)
            xRebootMo = Not IsDBNull(row("RebootMo")) AndAlso row("RebootMo")
            xRebootTu = Not IsDBNull(row("RebootTu")) AndAlso row("RebootTu")
            xRebootWe = Not IsDBNull(row("RebootWe")) AndAlso row("RebootWe")
            xRebootTh = Not IsDBNull(row("RebootTh")) AndAlso row("RebootTh")
            xRebootFr = Not IsDBNull(row("RebootFr")) AndAlso row("RebootFr")
            xRebootSa = Not IsDBNull(row("RebootSa")) AndAlso row("RebootSa")
            xRebootSu = Not IsDBNull(row("RebootSu")) AndAlso row("RebootSu")
            ' SetStandaloneReadyForDisplay works on this location.
            xLocationID = 1
            xLocUniqueID = row("LocUniqueID").ToString
            ds.Dispose()
            cn.Close()
        Catch ex As Exception
            xFunctionName = "Error: CheckIfLicensed"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the screen named in Location.HomePage, with the names FreeMessage uses. "Display.vb"
    ''' starts the display through ScreenCheckTimer, which any other window change cancels.
    ''' </summary>
    Private Sub ShowStartScreen()
        Dim xStartScreen As String = "HomePage.vb"
        Try
            Dim cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim da As New SqlDataAdapter("SELECT HomePage FROM Location WHERE LocationID = '1'", cn)
            Dim ds As New DataSet
            da.Fill(ds, "daHomePage")
            If Not IsDBNull(ds.Tables("daHomePage").Rows(0)("HomePage")) Then
                xStartScreen = ds.Tables("daHomePage").Rows(0)("HomePage")
            End If
            ds.Dispose()
            cn.Close()
        Catch ex As Exception
            xFunctionName = "Error: Main_HomePage"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
        Select Case xStartScreen
            Case "Templates.vb"
                ShowTemplates()
            Case "ScreenDetails.vb"
                ShowScreenDetails()
            Case "EditContent.vb"
                ShowEditContent()
            Case "PlaylistSetup.vb"
                ShowPlaylist()
            Case "ViewReports.vb"
                ShowViewReports()
            Case "Display.vb"
                CloseAll()
                TSB_RunDisplay.ForeColor = Color.Black
                ScreenCheckTimer.Enabled = True
            Case Else
                ShowHomePage()
        End Select
    End Sub

    Private Sub ScreenCheckTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScreenCheckTimer.Tick
        ScreenCheckTimer.Enabled = False
        RunDisplay()
    End Sub
#End Region

#Region "Screens"
    Private Sub ShowHomePage()
        CloseAll()
        TSB_Home.ForeColor = Color.Black
        HomePage.MdiParent = Me
        HomePage.Show()
    End Sub

    Private Sub ShowTemplates()
        CloseAll()
        TSB_Template.ForeColor = Color.Black
        Templates.MdiParent = Me
        Templates.Show()
    End Sub

    Private Sub ShowViewReports()
        CloseAll()
        TSB_DisplayLogs.ForeColor = Color.Black
        ViewReports.MdiParent = Me
        ViewReports.Show()
    End Sub

    Public Sub AddNewBanner()
        CloseAll()
        TSB_ScrollingBanner.ForeColor = Color.Black
        AddBanner.MdiParent = Me
        AddBanner.Show()
    End Sub

    Public Sub RunDisplay()
        CloseAll()
        TSB_RunDisplay.ForeColor = Color.Black
        DisplayShared.StartPlayers()
    End Sub

    ''' <summary>
    ''' The Register menu and About's free-trial button: the free edition's notice, whose buttons
    ''' lead to the purchase or back to the start screen.
    ''' </summary>
    Public Sub ShowRegisterFreeDemo()
        CloseAll()
        FreeMessage.Show()
    End Sub

    ''' <summary>
    ''' Neither licensed nor a free demo: the notice whose only ways on are purchase or closing
    ''' the program.
    ''' </summary>
    Public Sub ShowApplicationClosing()
        ShowClosingNotice(GetLicense)
    End Sub

    Public Sub ShowRenewMonthlyPlan()
        ShowClosingNotice(RenewMonthlyPlan)
    End Sub

    ''' <summary>
    ''' Shows a licence notice modal: nothing behind it can be used while it is up, and the program
    ''' ends when it closes.
    ''' </summary>
    Private Sub ShowClosingNotice(ByVal notice As Form)
        CloseAll()
        xShutdownNow = True
        ' Nor may the sync or the screen schedule put up a second notice or the display behind it.
        UpdateSyncTimer.Enabled = False
        ScreenOnOffTimer.Enabled = False
        notice.ShowDialog()
        ' The notice's buttons only close it; the program ends here, out of the dialog's own
        ' message loop (an Application.Exit inside it ends that loop alone under Mono).
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Sets xExpiredMonthlyServicePlan when location 1 is on the monthly plan (MP) and its
    ''' ExpiryDate has passed.
    ''' </summary>
    Public Sub CheckMontlyPlanSubscription()
        xExpiredMonthlyServicePlan = False
        Try
            Dim cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim da As New SqlDataAdapter("SELECT AccountType, ExpiryDate FROM Location WHERE LocationID = '1'", cn)
            Dim ds As New DataSet
            da.Fill(ds, "daMonthlyPlan")
            Dim row As DataRow = ds.Tables("daMonthlyPlan").Rows(0)
            If row("AccountType").ToString = "MP" And Not IsDBNull(row("ExpiryDate")) Then
                xExpiredMonthlyServicePlan = CDate(row("ExpiryDate")) < Now.Date
            End If
            ds.Dispose()
            cn.Close()
        Catch ex As Exception
            xFunctionName = "Error: CheckMonthlyPlan"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
#End Region

#Region "Screen on/off"
    Private Sub ScreenOnOffTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScreenOnOffTimer.Tick
        CheckScreenTime()
    End Sub

    ''' <summary>
    ''' xTimeState is the current half-hour slot of location 1 (True: screen on), xMonitorState
    ''' the stored state of the monitor. An off slot with the monitor on starts the MonitorClosing
    ''' countdown; an on slot with the monitor off runs the display again, whose Load stores the
    ''' monitor as on.
    ''' </summary>
    Public Sub TurnScreenOnOff(ByVal xTimeState As Boolean, ByVal xMonitorState As Boolean)
        If xTimeState = False And xMonitorState = True Then
            MonitorClosing.Show()
        ElseIf xTimeState = True And xMonitorState = False Then
            RunDisplay()
        End If
    End Sub

    ''' <summary>
    ''' End of the MonitorClosing countdown: closes the players and stores the monitor as off. The
    ''' monitor's own power switch is the host's.
    ''' </summary>
    Public Sub TurnScreenOff()
        CloseAll()
        Try
            Dim cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim cmd As New SqlCommand("UPDATE Location SET MonitorState = 0", cn)
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            xFunctionName = "Error: Main_TSO"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
        xFunctionName = "Monitor"
        xValue = "Off"
        UpdateStatusLog(xFunctionName, xValue)
    End Sub

    ' The players set these timers: the cursor goes after a display opens and comes back after it
    ' closes.
    Private Sub TurnOFFCursorTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TurnOFFCursorTimer.Tick, TurnOffDisplayMouseTimer.Tick
        CType(sender, System.Windows.Forms.Timer).Enabled = False
        Cursor.Hide()
    End Sub

    Private Sub TurnONCursorTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TurnONCursorTimer.Tick, TurnONDisplayMouseTimer.Tick
        CType(sender, System.Windows.Forms.Timer).Enabled = False
        Cursor.Show()
    End Sub
#End Region

#Region "Menus, toolbar and tray"
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, MenuItem3.Click
        Me.Close()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        CloseAll()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        ShowRegisterFreeDemo()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        CloseAll()
        About.MdiParent = Me
        About.Show()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        ShowScreenDetails()
    End Sub

    Private Sub GetRemoteUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetRemoteUpdatesToolStripMenuItem.Click, TSB_RemoteService.Click
        ' The same background run as the sync timer.
        Dim returnThread As New System.Threading.Thread(AddressOf Me.GetRemoteUpdates)
        returnThread.Start()
    End Sub

    Private Sub ViewLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewLogsToolStripMenuItem.Click, TSB_DisplayLogs.Click
        ShowViewReports()
    End Sub

    Private Sub RunDisplayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunDisplayToolStripMenuItem.Click, TSB_RunDisplay.Click
        RunDisplay()
    End Sub

    Private Sub TSB_Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB_Home.Click
        ShowHomePage()
    End Sub

    Private Sub TSB_Template_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB_Template.Click
        ShowTemplates()
    End Sub

    Private Sub TSB_ScreenSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB_ScreenSetup.Click
        ShowScreenDetails()
    End Sub

    Private Sub TSB_ScrollingBanner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB_ScrollingBanner.Click
        ShowEditBanner()
    End Sub

    Private Sub TSB_ContentSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB_ContentSetup.Click
        ShowEditContent()
    End Sub

    Private Sub TSB_PlaylistSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB_PlaylistSetup.Click
        ShowPlaylist()
    End Sub
#End Region

End Class
