Imports System.Windows.Forms
Imports ixsaVex

''' <summary>
''' Tests of the main window's start, toolbar, menus, tray icon and timers. The class also holds the
''' shared helpers FormsTests imports: SetLocation prepares Location row 1, StartMain and CloseMain
''' wrap each UI run, IsOpen finds visible forms, and Answering answers message boxes.
''' </summary>
Public Class MainWindowTests

    ' The shipped data is unregistered and unlicensed: the start runs through the loading screen to the licence
    ' notice, shown modal: the main window with its toolbar and menus is disabled behind it. Close Application ends
    ' the program.
    <Fact>
    Public Sub Start_with_shipped_data_ends_in_licence_notice()
        ' An empty string applies only the reset, leaving the fresh-install values.
        SetLocation("")
        OnUi(Sub()
                 ' StartMain is not used, because its wait would run into the modal notice. The
                 ' default Main instance is shown from WhenShown's second action, while the first
                 ' action answers the notice when it appears.
                 Dim main = Global.ixsaVex.My.MyProject.Forms.Main
                 Dim blocked As Boolean
                 WhenShown(Of GetLicense)(Sub(notice)
                                              ' This is taken while the notice is up: it must be
                                              ' modal, and Main must be disabled behind it.
                                              blocked = notice.Modal AndAlso Not main.Enabled
                                              notice.btnClose.PerformClick()
                                          End Sub,
                                          Sub()
                                              main.Show()
                                              ' Closing the notice must end the program, seen as
                                              ' Main being disposed within the limit of 60.
                                              Assert.True(WaitFor(Function() main.IsDisposed, 60))
                                          End Sub)
                 Assert.True(blocked)
             End Sub)
    End Sub

    ' A licensed copy: the loading screen while the start runs, then the screen Location.HomePage names
    ' ("Display.vb" starts the players through ScreenCheckTimer).
    <Fact>
    Public Sub Start_licensed_shows_loading_then_the_named_screen()
        ' Location.HomePage holds a file name, and each case pairs one with the form that must
        ' follow.
        For Each c In {New With {.Page = "ViewReports.vb", .Shown = GetType(ViewReports)},
                       New With {.Page = "Display.vb", .Shown = GetType(Display)}}
            SetLocation("Licensed = 1, AccountType = 'R3', HomePage = @p0", c.Page)
            OnUi(Sub()
                     Dim main = Global.ixsaVex.My.MyProject.Forms.Main
                     ' Main is shown directly instead of through StartMain so the loading screen
                     ' can be seen while the start is still running.
                     main.Show()
                     Assert.True(IsOpen(Of Loading)())
                     ' The named screen must appear within the limit of 30, and by then the
                     ' loading screen must be gone.
                     Assert.True(WaitFor(Function() IsOpen(c.Shown), 30), c.Page)
                     Assert.False(IsOpen(Of Loading)())
                     ' A licensed start also leaves the reboot timer running.
                     Assert.True(main.PlayerRebootTimer.Enabled)
                     CloseMain(main)
                 End Sub)
        Next
    End Sub

    ' With Remote Service the start first syncs: the screen the central server names is the one that opens.
    <Fact>
    Public Sub Start_with_remote_service_syncs_then_opens_the_central_start_screen()
        ' Locally the start screen is HomePage.vb, but the central row below names
        ' PlaylistSetup.vb, so seeing PlaylistSetup proves the sync ran before the screen was
        ' chosen.
        SetLocation("Licensed = 1, AccountType = 'R3', RemoteService = 1, isActive = 1, LocUniqueID = 'MAINSTART0001', HomePage = 'HomePage.vb'")
        ' Any earlier central row for this LocUniqueID is removed so the insert leaves a single
        ' row for the sync to find.
        Exec(CentralDb, "DELETE FROM Location WHERE LocUniqueID = 'MAINSTART0001'")
        Exec(CentralDb, "INSERT INTO Location (LocUniqueID, Login, LocationID, Licensed, AccountType, isActive, RemoteService, SyncFrequency, HomePage, ExpiryDate) " &
             "VALUES ('MAINSTART0001', 'owner', 1, 1, 'R3', 1, 1, 30, 'PlaylistSetup.vb', @p0)", Now.AddDays(30))
        OnUi(Sub()
                 Dim main = StartMain()
                 Assert.True(IsOpen(Of PlaylistSetup)())
                 ' With Remote Service on, the sync timer stays enabled after the start.
                 Assert.True(main.UpdateSyncTimer.Enabled)
                 CloseMain(main)
             End Sub)
        ' These settings are undone after the UI run so later tests don't keep this location's
        ' remote settings or its central row.
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = '', RemoteService = 0 WHERE LocationID = 1")
        Exec(CentralDb, "DELETE FROM Location WHERE LocUniqueID = 'MAINSTART0001'")
    End Sub

    ' The notice at the end of the start follows the licence state and the account type.
    <Fact>
    Public Sub Start_notice_follows_licence_and_account()
        ' Each case pairs Location settings with the notice the start must end on.
        For Each c In {New With {.Sets = "Licensed = 0, FreeDemo = 1", .Shown = GetType(FreeMessage)},
                       New With {.Sets = "Licensed = 1, AccountType = 'R2'", .Shown = GetType(FreePROMessage)},
                       New With {.Sets = "Licensed = 1, AccountType = 'R3', ShowRemoteServiceMsg = 1", .Shown = GetType(RemoteServiceMsg)}}
            SetLocation(c.Sets)
            OnUi(Sub()
                     Dim main = StartMain()
                     ' Unlike IsOpen, this looks for any form of the type, visible or not, and
                     ' waits up to 10.
                     Assert.True(WaitFor(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType() Is c.Shown), 10), c.Sets)
                     CloseMain(main)
                 End Sub)
        Next
    End Sub

    ''' <summary>
    ''' Each toolbar button and menu item must open its screen. Close All must then leave no MDI
    ''' children and no visible Display.
    ''' </summary>
    <Fact>
    Public Sub Toolbar_and_menu_items_open_their_screens()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' Buttons and menu items share ToolStripItem, and the explicit type arguments
                 ' give every tuple that one item type so they all fit one list. Some forms appear
                 ' twice because the toolbar and a menu item open the same one.
                 Dim items As New List(Of Tuple(Of ToolStripItem, Type)) From {
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_Home, GetType(HomePage)),
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_Template, GetType(Templates)),
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_ScreenSetup, GetType(ScreenDetails)),
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_ScrollingBanner, GetType(EditBanner)),
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_ContentSetup, GetType(EditContent)),
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_PlaylistSetup, GetType(PlaylistSetup)),
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_DisplayLogs, GetType(ViewReports)),
                     Tuple.Create(Of ToolStripItem, Type)(main.ViewLogsToolStripMenuItem, GetType(ViewReports)),
                     Tuple.Create(Of ToolStripItem, Type)(main.OptionsToolStripMenuItem, GetType(ScreenDetails)),
                     Tuple.Create(Of ToolStripItem, Type)(main.AboutToolStripMenuItem, GetType(About)),
                     Tuple.Create(Of ToolStripItem, Type)(main.RegisterToolStripMenuItem, GetType(FreeMessage)),
                     Tuple.Create(Of ToolStripItem, Type)(main.RunDisplayToolStripMenuItem, GetType(Display)),
                     Tuple.Create(Of ToolStripItem, Type)(main.TSB_RunDisplay, GetType(Display))}
                 For Each it In items
                     it.Item1.PerformClick()
                     ' Each screen is given up to 5 to appear, and the item's name labels a
                     ' failure.
                     Assert.True(WaitFor(Function() IsOpen(it.Item2), 5), it.Item1.Name)
                 Next
                 main.CloseAllToolStripMenuItem.PerformClick()
                 Assert.Empty(main.MdiChildren)
                 Assert.False(IsOpen(Of Display)())
                 CloseMain(main)
             End Sub)
    End Sub

    ''' <summary>
    ''' Each menu item flips its bar: clicked once, both bars hide; clicked again, both show.
    ''' </summary>
    <Fact>
    Public Sub Toolbar_and_status_bar_items_toggle_the_bars()
        SetLocation("FreeDemo = 1")
        OnUi(Sub()
                 Dim main = StartMain()
                 main.ToolBarToolStripMenuItem.PerformClick()
                 main.StatusBarToolStripMenuItem.PerformClick()
                 Assert.False(main.ToolStrip.Visible)
                 Assert.False(main.StatusStrip.Visible)
                 main.ToolBarToolStripMenuItem.PerformClick()
                 main.StatusBarToolStripMenuItem.PerformClick()
                 Assert.True(main.ToolStrip.Visible)
                 Assert.True(main.StatusStrip.Visible)
                 CloseMain(main)
             End Sub)
    End Sub

    ' Licensed: Close asks, No keeps the window and its open screen; Exit with Yes ends it. Unlicensed (free demo): Exit ends it without a question.
    <Fact>
    Public Sub Close_asks_when_licensed_and_Exit_ends_the_program()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' Exactly one question comes up. No leaves Main undisposed, with the home page
                 ' still shown.
                 Assert.Single(Answering(DialogResult.No, Sub() main.Close()))
                 Assert.False(main.IsDisposed)
                 Assert.True(IsOpen(Of HomePage)())
                 ' Exit asks the same question, and Yes disposes Main.
                 Assert.Single(Answering(DialogResult.Yes, Sub() main.ExitToolStripMenuItem.PerformClick()))
                 Assert.True(main.IsDisposed)
             End Sub)
        SetLocation("FreeDemo = 1")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' In a free demo, Exit ends Main with no message box, so the list Answering
                 ' returns is empty.
                 Assert.Empty(Answering(DialogResult.No, Sub() main.ExitToolStripMenuItem.PerformClick()))
                 Assert.True(main.IsDisposed)
             End Sub)
    End Sub

    ' The tray icon carries the menu. (Xvfb has no window manager, so the minimized state itself can't be seen here.)
    <Fact>
    Public Sub Tray_menu_minimizes_restores_and_exits()
        SetLocation("FreeDemo = 1")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' The tray icon's menu is the same ContextMenu1 object that Main holds.
                 Assert.Same(main.ContextMenu1, main.NotifyIcon.ContextMenu)
                 main.MenuItem1.PerformClick()
                 ' Main is hidden by hand, since the minimized state can't be observed here;
                 ' MenuItem2 must then show it again in the Normal state.
                 main.Hide()
                 main.MenuItem2.PerformClick()
                 Assert.True(main.Visible)
                 Assert.Equal(FormWindowState.Normal, main.WindowState)
                 ' In a free demo nothing is asked, so MenuItem3 disposes Main without Answering.
                 main.MenuItem3.PerformClick()
                 Assert.True(main.IsDisposed)
             End Sub)
    End Sub

    ' An off slot with the monitor on counts down, closes the players and stores the monitor as off;
    ' an on slot with the monitor off runs the display again.
    <Fact>
    Public Sub Screen_schedule_turns_the_display_off_and_on()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' The players are started first, so the off slot has something to close.
                 main.RunDisplayToolStripMenuItem.PerformClick()
                 ' Only the column for the current half hour is switched off, as CurrentSlot names
                 ' it.
                 Exec(LocalDb, "UPDATE Location SET " & CurrentSlot() & " = 0 WHERE LocationID = 1")
                 ' The timer's handler is called directly instead of waiting for it to fire.
                 CallPrivate(main, "ScreenOnOffTimer_Tick", main.ScreenOnOffTimer, EventArgs.Empty)
                 Dim closing = Application.OpenForms.OfType(Of MonitorClosing).Last()
                 ' Fifteen ticks are enough for the countdown to finish, after which the countdown
                 ' form and the players must be gone.
                 For i = 1 To 15
                     CallPrivate(closing, "CountdownTimer_Tick", closing.CountdownTimer, EventArgs.Empty)
                 Next
                 Assert.False(IsOpen(Of MonitorClosing)())
                 Assert.False(IsOpen(Of Display)())
                 Assert.Equal(False, Scalar(LocalDb, "SELECT MonitorState FROM Location WHERE LocationID = 1"))

                 ' The slot is read again in case the half hour changed, and MonitorState is set
                 ' off so the next tick sees an on slot with the monitor off.
                 Exec(LocalDb, "UPDATE Location SET " & CurrentSlot() & " = 1, MonitorState = 0 WHERE LocationID = 1")
                 CallPrivate(main, "ScreenOnOffTimer_Tick", main.ScreenOnOffTimer, EventArgs.Empty)
                 Assert.True(IsOpen(Of Display)())
                 CloseMain(main)
             End Sub)
    End Sub

    ' Player Reboot Setting and Startup Options are PRO+ (R3, MP) features.
    <Fact>
    Public Sub File_menu_options_open_for_PRO_plus_only()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        OnUi(Sub()
                 Dim main = StartMain()
                 main.PlayerRebootOptionToolStripMenuItem.PerformClick()
                 Assert.True(IsOpen(Of RebootPlayer)())
                 main.StartupOptionsToolStripMenuItem.PerformClick()
                 Assert.True(IsOpen(Of RunAtStart)())
                 CloseMain(main)
             End Sub)
        ' R2 is PRO, so the item must put up one message, answered OK, and RebootPlayer must not
        ' open.
        SetLocation("Licensed = 1, AccountType = 'R2'")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' The start's screens are closed first so only the menu item's result is seen.
                 main.CloseAll()
                 Assert.Single(Answering(DialogResult.OK, Sub() main.PlayerRebootOptionToolStripMenuItem.PerformClick()))
                 Assert.False(IsOpen(Of RebootPlayer)())
                 CloseMain(main)
             End Sub)
    End Sub

    ' The sync timer checks the monthly plan first: expired, it closes the screens and puts up the renewal.
    <Fact>
    Public Sub Expired_monthly_plan_puts_up_the_renewal()
        ' An expiry of tomorrow keeps the plan, while an expiry of yesterday must put up the
        ' renewal.
        For Each c In {New With {.Expiry = Now.Date.AddDays(1), .Renew = False}, New With {.Expiry = Now.Date.AddDays(-1), .Renew = True}}
            SetLocation("Licensed = 1, AccountType = 'MP', ExpiryDate = @p0", c.Expiry)
            OnUi(Sub()
                     Dim main = StartMain()
                     main.TSB_Home.PerformClick()
                     Dim blocked As Boolean
                     ' If no renewal appears, this handler never runs and blocked stays False,
                     ' which is what the current plan expects.
                     WhenShown(Of RenewMonthlyPlan)(Sub(notice)
                                                        blocked = notice.Modal AndAlso Not main.Enabled
                                                        notice.btnClose.PerformClick()
                                                    End Sub,
                                                    Sub() main.UpdateSyncTimer_Tick(main.UpdateSyncTimer, EventArgs.Empty))
                     Assert.Equal(c.Renew, blocked)
                     ' Closing the renewal ends the program, so Main is disposed only in the
                     ' expired case.
                     Assert.Equal(c.Renew, main.IsDisposed)
                     ' In a one-line If the colon joins both statements to Then, so CloseMain runs
                     ' only while Main is still alive.
                     If Not c.Renew Then Assert.True(IsOpen(Of HomePage)()) : CloseMain(main)
                 End Sub)
        Next
    End Sub

    ' Synchronize Remote Updates runs a sync pass on its own thread; the pass logs its end.
    <Fact>
    Public Sub Sync_menu_runs_a_sync_pass()
        SetLocation("FreeDemo = 1, RemoteService = 1")
        ' Old Get Update entries are removed so a count above zero can only come from this pass.
        Exec(LocalDb, "DELETE FROM Logs WHERE FunctionName = 'Get Update'")
        OnUi(Sub()
                 Dim main = StartMain()
                 main.GetRemoteUpdatesToolStripMenuItem.PerformClick()
                 ' The pass runs on its own thread, so the test waits up to 20 for its log entry.
                 Assert.True(WaitFor(Function() CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = 'Get Update'")) > 0, 20))
                 ' A free demo closes without a question, so Close is called without Answering.
                 main.Close()
             End Sub)
    End Sub

    ' Location row 1 as a fresh install has it, then the given settings.
    Friend Shared Sub SetLocation(sets As String, ParamArray values() As Object)
        ' Every column a test here sets is put back first, so no setting carries over between
        ' tests. Columns outside this list, such as the reboot schedule and the screen slots, keep
        ' whatever was last stored.
        Exec(LocalDb, "UPDATE Location SET Licensed = 0, FreeDemo = 0, AccountType = '', isActive = 0, RemoteService = 0, " &
             "ShowRemoteServiceMsg = 0, HomePage = '', LocUniqueID = '', ExpiryDate = NULL, TransitionType = 0, LogTextData = 0 WHERE LocationID = 1")
        ' The settings are applied after the reset, with the values filling @p0, @p1 and so on in
        ' order.
        If sets <> "" Then Exec(LocalDb, "UPDATE Location SET " & sets & " WHERE LocationID = 1", values)
    End Sub

    ' Shows Main and lets its start run to the end.
    Friend Shared Function StartMain() As Main
        ' StartMain uses the default Main instance, the same form the program shows.
        Dim main = Global.ixsaVex.My.MyProject.Forms.Main
        main.Show()
        ' The start counts as done once both start-up timers have stopped, which must happen
        ' within the limit of 30.
        Assert.True(WaitFor(Function() Not main.InitialProcessTimer.Enabled AndAlso Not main.StartupTimer.Enabled, 30))
        Return main
    End Function

    Friend Shared Sub CloseMain(main As Main)
        ' Yes answers the close question that licensed copies ask; unlicensed copies close without
        ' one, and Answering finds nothing.
        Answering(DialogResult.Yes, Sub() main.Close())
    End Sub

    Friend Shared Function IsOpen(Of T As Form)() As Boolean
        Return IsOpen(GetType(T))
    End Function

    Friend Shared Function IsOpen(t As Type) As Boolean
        ' Only visible forms of exactly that type count; neither a hidden form nor a derived type
        ' does.
        Return Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType() Is t AndAlso f.Visible)
    End Function

    ' Location's column for the current half hour, as CheckScreenTime names it.
    Private Shared Function CurrentSlot() As String
        Dim n = Now
        ' Minutes 0 to 30 fall in the slot starting on the hour, and minutes 31 to 59 in the one
        ' starting at half past: at 14:30 start is 840, and at 14:45 it is 870.
        Dim start = n.Hour * 60 + If(n.Minute < 31, 0, 30)
        ' Sunday is 0 in DayOfWeek, which matches "Su" coming first. At 14:45 on a Tuesday this
        ' gives Tu1430_1500; at 23:45 the end is 1440 minutes, written 2400.
        Return {"Su", "Mo", "Tu", "We", "Th", "Fr", "Sa"}(n.DayOfWeek) &
            Format(start \ 60, "00") & Format(start Mod 60, "00") & "_" & Format((start + 30) \ 60, "00") & Format((start + 30) Mod 60, "00")
    End Function

    ' Runs body, answering each message box it puts up; returns their texts.
    Friend Shared Function Answering(answer As DialogResult, body As Action) As List(Of String)
        Dim texts As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread and keeps firing while a modal message box
        ' runs its own message loop, so it can answer boxes that body is still waiting on.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' Message boxes are found by their form type name, and each
                                   ' box's text is read from its private msgbox_text field.
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                                       ' Setting DialogResult closes the modal box with that
                                       ' answer.
                                       f.DialogResult = answer
                                   Next
                               End Sub
            t.Start()
            ' Body runs on this thread while the timer is started; Using stops and disposes the
            ' timer once body returns.
            body()
        End Using
        Return texts
    End Function

End Class
