Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports ixsaVex

' Run Display (the full-screen players of screens 1 and 2) and the content preview, against the stand-in.
' Timer Tick handlers are called instead of waiting for an item's duration.
Public Class PlayerTests
    Implements IDisposable

    Private Const Loc1 As String = "PLAYERLOC001"
    Private Const Loc2 As String = "PLAYERLOC002"

    ' Location row n as the test needs it.
    Private Shared Sub SetLocation(n As Integer, uniqueID As String, licensed As Boolean, freeDemo As Boolean, accountType As String,
                                   Optional showTime As Boolean = False, Optional transition As Integer = 0, Optional showBanner As Boolean = False)
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = @p0, LocationName = @p1, Licensed = @p2, FreeDemo = @p3, AccountType = @p4, " &
             "ShowTime = @p5, TransitionType = @p6, ShowBanner = @p7, DisplayScreen = 0 WHERE LocationID = @p8",
             uniqueID, "Screen " & n, licensed, freeDemo, accountType, showTime, transition, showBanner, n)
    End Sub

    ' No campaigns, AdSpread rows, logs or banner texts of earlier tests; screen 2 unregistered.
    Private Shared Sub ClearSchedule()
        For Each t In {"AdSpread", "Campaign", "DisplayLogs", "Logs", "CustomMessage", "NewsItem"}
            Exec(LocalDb, "DELETE FROM " & t)
        Next
        SetLocation(2, "", False, False, "")
    End Sub

    ' After each test: both screens back as shipped (unregistered, unlicensed, no transition, banner or clock), no schedule.
    Public Sub Dispose() Implements IDisposable.Dispose
        ClearSchedule()
        SetLocation(1, "", False, False, "")
        Exec(LocalDb, "UPDATE Location SET LocationName = '', MonitorState = 0 WHERE LocationID IN (1, 2)")
    End Sub

    ' A ready campaign scheduled now (every hour and weekday, yesterday to tomorrow) at a location.
    Private Shared Sub Schedule(id As Integer, name As String, adType As String, file As String, playlistNumber As Integer,
                                duration As Integer, uniqueID As String)
        Exec(LocalDb, "INSERT INTO Campaign (CampaignID, ReadyForDisplay, AdName, AdType, AdFileName, Layout, BusinessName, Duration) " &
             "VALUES (@p0, 1, @p1, @p2, @p3, '1AH', 'Acme Bakery', @p4)", id, name, adType, file, duration)
        Dim slots = String.Join(", ", Enumerable.Range(1, 24).Select(Function(i) "TimeSlot" & i))
        Exec(LocalDb, "INSERT INTO AdSpread (ReadyForDisplay, CampaignID, CampaignName, LocUniqueID, Duration, Displayed, StartDate, EndDate, " &
             "PlayListNumber, " & slots & ", Monday, Tuesday, Wednesday, Thursday, Friday, Saturday, Sunday) VALUES (" &
             "1, @p0, @p1, @p2, @p3, 0, @p4, @p5, @p6, " & String.Join(", ", Enumerable.Repeat("1", 31)) & ")",
             id, name, uniqueID, duration, Date.Today.AddDays(-1), Date.Today.AddDays(1), playlistNumber)
    End Sub

    ' The two items of the play tests, a template (5 s) and a picture (7 s), with their media in Manager\Flash and
    ' Manager\CustomAds.
    Private Shared Sub ScheduleTwo(uniqueID As String)
        Dim root = Path.Combine(Application.StartupPath, "Manager")
        File.WriteAllBytes(Path.Combine(root, "Flash", "Bakery_Template.swf"), {70, 87, 83})
        Using bmp As New Bitmap(8, 8)
            bmp.Save(Path.Combine(root, "CustomAds", "poster.png"), Imaging.ImageFormat.Png)
        End Using
        Schedule(9101, "Bakery Template", "Template", "Bakery_Template.swf", 1, 5, uniqueID)
        Schedule(9102, "Poster", "Custom", "poster.png", 2, 7, uniqueID)
    End Sub

    Private Shared Sub BannerText(locationID As Integer)
        Exec(LocalDb, "INSERT INTO CustomMessage (LocationID, Title, Message, Active) VALUES (@p0, 'Hours', 'Open every day from seven', 1)", locationID)
    End Sub

    Private Shared Function LoggedNames(locationID As String) As String()
        Return Rows(LocalDb, "SELECT CampaignName FROM DisplayLogs WHERE LocationID = @p0 ORDER BY LogID", locationID).
            Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    Private Shared Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
    End Function

    ' The manager window as the user sees it, without its start sequence (loading screen, start-up sync).
    Private Shared Function ShowManager() As Main
        Dim main = Global.ixsaVex.My.MyProject.Forms.Main
        main.Show()
        main.InitialProcessTimer.Enabled = False
        main.Status_ProgressBarTimer.Enabled = False
        Return main
    End Function

    ' Run Display as the menu item does it.
    Private Shared Sub RunDisplay(main As Main)
        CallPrivate(main, "RunDisplayToolStripMenuItem_Click", main.RunDisplayToolStripMenuItem, EventArgs.Empty)
    End Sub

    ' Closes what a test left open, the manager last.
    Private Shared Sub CloseAll(main As Main)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot main).ToList()
            f.Dispose()
        Next
        main.Dispose()
    End Sub

    ' Audio1 as a panel whose item has Audio 'chime.mp3' hands it to its movie.
    Private Shared ReadOnly Property ChimeAudio As String
        Get
            Return "Audio1 = " & Application.StartupPath & "\Manager\Audio\chime.mp3"
        End Get
    End Property

    ' What a movie was given as Audio1: the Flash stand-in keeps each SetVariable call.
    Private Shared Function Audio1(flash As Control) As String
        Dim vars = CType(flash.GetType().GetField("_variables", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(flash), List(Of String))
        Return vars.LastOrDefault(Function(v) v.StartsWith("Audio1 = "))
    End Function

    Private Shared Sub Tick(form As Form, handler As String, timer As Timer)
        CallPrivate(form, handler, timer, EventArgs.Empty)
    End Sub

    ' Licensed R3 screen 1 without transitions: Display plays the first item full screen with banner and clock, logs it,
    ' shows the second after the first's duration and logs that; closing it returns to the manager.
    <Fact>
    Public Sub Run_Display_plays_the_schedule_in_turn_with_log_banner_and_clock()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3", showTime:=True, showBanner:=True)
        BannerText(1)
        ScheduleTwo(Loc1)
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Assert.Equal(Screen.PrimaryScreen.Bounds, d.Bounds)
                 Assert.True(d.AxShockwaveFlash1.Visible)
                 Assert.EndsWith("Bakery_Template.swf", d.AxShockwaveFlash1.Movie)
                 Assert.Equal({"Bakery Template"}, LoggedNames("1"))
                 Assert.Equal(6000, d.DisplayTimer.Interval)
                 Assert.True(d.BannerPanel.Visible)
                 Assert.Contains("Open every day from seven", d.lblText.Text)
                 Assert.True(d.lblTime.Visible)

                 Tick(d, "DisplayTimer_Tick", d.DisplayTimer)
                 Assert.False(d.AxShockwaveFlash1.Visible)
                 Assert.True(d.pbShowPlaylistPicture.Visible)
                 Assert.NotNull(d.pbShowPlaylistPicture.Image)
                 Assert.Equal({"Bakery Template", "Poster"}, LoggedNames("1"))
                 Assert.Equal(8000, d.DisplayTimer.Interval)

                 d.Close()
                 Application.DoEvents()
                 Assert.Null(Open(Of Display)())
                 Assert.True(main.Visible)
                 CloseAll(main)
             End Sub)
    End Sub

    ' Nothing scheduled for the screen: the no-content label, no log row; no clock or banner where they are not set.
    <Fact>
    Public Sub Run_Display_with_nothing_scheduled_shows_no_content()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3")
        BannerText(1)
        Schedule(9103, "Other screen", "URL", "about:blank", 1, 5, "SOMEWHERE-ELSE")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Assert.True(d.lblNoContent.Visible)
                 Assert.Empty(LoggedNames("1"))
                 Assert.False(d.lblTime.Visible)
                 Assert.False(d.BannerPanel.Visible)
                 CloseAll(main)
             End Sub)
    End Sub

    ' TransitionType 1 (fade): Display1A and Display1B take turns, each showing the next item and fading in over the other;
    ' the banner and the clock are the DisplayBanner1 and Time1 forms.
    <Fact>
    Public Sub Run_Display_with_fade_plays_in_the_A_B_pair()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3", showTime:=True, transition:=1, showBanner:=True)
        BannerText(1)
        ScheduleTwo(Loc1)
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim a = Open(Of Display1A)()
                 Assert.Null(Open(Of Display)())
                 Assert.NotNull(Open(Of DisplayBanner1)())
                 Assert.NotNull(Open(Of Time1)())
                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 Dim b = Open(Of Display1B)()
                 Assert.Equal(1.0, a.Opacity)
                 Assert.EndsWith("Bakery_Template.swf", a.AxShockwaveFlash1.Movie)
                 Assert.Equal(5000, a.DisplayTimer2.Interval)

                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 Assert.True(b.pbShowPlaylistPicture.Visible)
                 Assert.Equal(1.0, b.Opacity)
                 Tick(a, "DisplayTimer_Tick", a.DisplayTimer)
                 Assert.Equal(0.0, a.Opacity)

                 Tick(b, "DisplayTimer2_Tick", b.DisplayTimer2)
                 Assert.Equal(1.0, a.Opacity)
                 Assert.Equal({"Bakery Template", "Poster", "Bakery Template"}, LoggedNames("1"))
                 a.Close()
                 Application.DoEvents()
                 Assert.Null(Open(Of Display1B)())
                 Assert.Null(Open(Of Time1)())
                 CloseAll(main)
             End Sub)
    End Sub

    ' A two-panel item with a horoscope in panel B, in each form of the fade pair: panel B plays the item's AdFileName2 with
    ' its own Audio2 under the Audio folder.
    <Fact>
    Public Sub Fade_pair_panel_B_horoscope_plays_its_own_file_and_audio()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3", transition:=1)
        ScheduleTwo(Loc1)
        Exec(LocalDb, "UPDATE Campaign SET Layout = '2AH', AdType2 = 'Horoscope', HoroscopeType2 = 'Random', AdFileName2 = 'Stars.swf', Audio2 = 'chime.mp3'")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim a = Open(Of Display1A)()
                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 Dim b = Open(Of Display1B)()
                 For Each flash In {a.AxShockwaveFlash2, b.AxShockwaveFlash2}
                     Assert.EndsWith("Stars.swf", flash.Movie)
                     Assert.Equal(ChimeAudio, Audio1(flash))
                 Next
                 CloseAll(main)
             End Sub)
    End Sub

    ' Screen 2 with TransitionType 2 (dissolve): Display2A and Display2B take turns, with DisplayBanner2 and Time2.
    <Fact>
    Public Sub Screen_2_with_dissolve_plays_in_its_A_B_pair()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3")
        SetLocation(2, Loc2, True, False, "R3", showTime:=True, transition:=2, showBanner:=True)
        BannerText(2)
        ScheduleTwo(Loc2)
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim a = Open(Of Display2A)()
                 Assert.Null(Open(Of Display2)())
                 Assert.NotNull(Open(Of DisplayBanner2)())
                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 Dim b = Open(Of Display2B)()
                 Assert.NotNull(Open(Of Time2)())
                 Assert.Equal(1.0, a.Opacity)
                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 Assert.True(b.pbShowPlaylistPicture.Visible)
                 Assert.Equal(1.0, b.Opacity)
                 Assert.Equal({"Bakery Template", "Poster"}, LoggedNames("2"))
                 a.Close()
                 CloseAll(main)
             End Sub)
    End Sub

    ' Screen 2 pair, an item with a horoscope and its own audio on panel B: each form hands panel B's movie the audio
    ' file under Manager\Audio.
    <Fact>
    Public Sub Screen_2_pair_plays_panel_B_horoscope_with_its_own_audio()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3")
        SetLocation(2, Loc2, True, False, "R3", transition:=2)
        Schedule(9104, "Stars", "Template", "Bakery_Template.swf", 1, 5, Loc2)
        Exec(LocalDb, "UPDATE Campaign SET Layout = '2AH', AdType2 = 'Horoscope', HoroscopeType2 = 'Random', AdFileName2 = 'Stars.swf', " &
             "Audio2 = 'chime.mp3' WHERE CampaignID = 9104")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim a = Open(Of Display2A)()
                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 Dim b = Open(Of Display2B)()
                 Tick(a, "DisplayTimer2_Tick", a.DisplayTimer2)
                 For Each flash In {a.AxShockwaveFlash2, b.AxShockwaveFlash2}
                     Assert.EndsWith("Stars.swf", flash.Movie)
                     Assert.Equal(ChimeAudio, Audio1(flash))
                 Next
                 CloseAll(main)
             End Sub)
    End Sub

    ' Screen 1 neither licensed nor a free demo, screen 2 licensed: Run Display ends in screen 1's modal licence notice,
    ' nothing plays, Close Application ends the program, and screen 2's player is not started after it.
    <Fact>
    Public Sub Run_Display_unlicensed_ends_in_licence_notice()
        ClearSchedule()
        SetLocation(1, Loc1, False, False, "R3")
        SetLocation(2, Loc2, True, False, "R3")
        ScheduleTwo(Loc1)
        Dim state2 = Scalar(LocalDb, "SELECT MonitorState FROM Location WHERE LocationID = 2")
        OnUi(Sub()
                 Dim main = ShowManager()
                 Dim modal As Boolean
                 WhenShown(Of GetLicense)(Sub(notice)
                                              modal = notice.Modal
                                              notice.btnClose.PerformClick()
                                          End Sub, Sub() RunDisplay(main))
                 Assert.True(modal)
                 Assert.Null(Open(Of Display)())
                 Assert.Empty(LoggedNames("1"))
                 Assert.True(main.IsDisposed)
                 Assert.Null(Open(Of Display2)())
                 CloseAll(main)
             End Sub)
        Assert.Equal(state2, Scalar(LocalDb, "SELECT MonitorState FROM Location WHERE LocationID = 2"))
    End Sub

    ' A free demo plays with the trial notice, and its 30-minute timer closes the display.
    <Fact>
    Public Sub Run_Display_free_demo_is_cut_off_after_30_minutes()
        ClearSchedule()
        SetLocation(1, Loc1, False, True, "")
        ScheduleTwo(Loc1)
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Assert.NotNull(Open(Of DemoDisplayMessage)())
                 Assert.Equal({"Bakery Template"}, LoggedNames("1"))
                 Assert.True(d.FreeDemoTimer.Enabled)
                 Assert.Equal(1800000, d.FreeDemoTimer.Interval)
                 Tick(d, "FreeDemoTimer_Tick", d.FreeDemoTimer)
                 Application.DoEvents()
                 Assert.Null(Open(Of Display)())
                 Assert.True(main.Visible)
                 CloseAll(main)
             End Sub)
    End Sub

    ' Screen 2 registered: Run Display opens Display2 beside screen 1's player, playing screen 2's schedule.
    <Fact>
    Public Sub Run_Display_opens_screen_2_when_registered()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3")
        SetLocation(2, Loc2, True, False, "R3")
        ScheduleTwo(Loc2)
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d2 = Open(Of Display2)()
                 Assert.NotNull(Open(Of Display)())
                 Assert.EndsWith("Bakery_Template.swf", d2.AxShockwaveFlash1.Movie)
                 Tick(d2, "DisplayTimer_Tick", d2.DisplayTimer)
                 Assert.True(d2.pbShowPlaylistPicture.Visible)
                 Assert.Equal({"Bakery Template", "Poster"}, LoggedNames("2"))
                 d2.Close()
                 Application.DoEvents()
                 Assert.Null(Open(Of Display)())
                 CloseAll(main)
             End Sub)
    End Sub

    ' Screen 2, a horoscope on panel B: its movie gets panel B's own audio file from the Audio folder.
    <Fact>
    Public Sub Screen_2_horoscope_on_panel_B_plays_its_own_audio()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3")
        SetLocation(2, Loc2, True, False, "R3")
        ScheduleTwo(Loc2)
        Exec(LocalDb, "DELETE FROM AdSpread WHERE CampaignID = 9102")
        Exec(LocalDb, "UPDATE Campaign SET Layout = '2AH', AdType2 = 'Horoscope', HoroscopeType2 = 'Random', AdFileName2 = 'Stars.swf', " &
             "Audio2 = 'chime.mp3' WHERE CampaignID = 9101")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d2 = Open(Of Display2)()
                 Assert.EndsWith("Stars.swf", d2.AxShockwaveFlash2.Movie)
                 Assert.Equal(ChimeAudio, Audio1(d2.AxShockwaveFlash2))
                 CloseAll(main)
             End Sub)
    End Sub

    ' View in Content Setup opens the preview with that item; its Close brings the list back.
    <Fact>
    Public Sub View_in_content_setup_previews_the_item()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3")
        ScheduleTwo(Loc1)
        OnUi(Sub()
                 Dim main = ShowManager()
                 Dim ec = Global.ixsaVex.My.MyProject.Forms.EditContent
                 ec.Show()
                 Dim grid = ec.CampaignDataGridView
                 Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("CampaignID").Value) = 9102).Index
                 CallPrivate(ec, "CampaignDataGridView_CellClick", grid, New DataGridViewCellEventArgs(grid.Columns("ViewCampaignID").Index, row))
                 Dim demo = Open(Of DemoDisplay)()
                 Assert.True(demo.pbShowPlaylistPicture.Visible)
                 Assert.NotNull(demo.pbShowPlaylistPicture.Image)
                 Assert.False(ec.Visible)
                 CallPrivate(demo, "btnClose_Click", demo.btnClose, EventArgs.Empty)
                 Assert.True(ec.Visible)
                 CloseAll(main)
             End Sub)
    End Sub

    ' View in Playlist Setup opens the preview with that item.
    <Fact>
    Public Sub View_in_playlist_setup_previews_the_item()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3")
        ScheduleTwo(Loc1)
        OnUi(Sub()
                 Dim main = ShowManager()
                 Dim ps = Global.ixsaVex.My.MyProject.Forms.PlaylistSetup
                 ps.Show()
                 Dim grid = ps.AdSpreadDataGridView
                 Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("CampaignID").Value) = 9101).Index
                 CallPrivate(ps, "AdSpreadDataGridView_CellClick", grid, New DataGridViewCellEventArgs(grid.Columns("ViewAdSpreadID").Index, row))
                 Dim demo = Open(Of DemoDisplay)()
                 Assert.True(demo.AxShockwaveFlash1.Visible)
                 Assert.EndsWith("Bakery_Template.swf", demo.AxShockwaveFlash1.Movie)
                 CallPrivate(demo, "btnClose_Click", demo.btnClose, EventArgs.Empty)
                 Assert.True(ps.Visible)
                 CloseAll(main)
             End Sub)
    End Sub

    ' Location.ShowBanner off: no banner form, and the A/B player keeps the whole screen (the banner form used to cover it).
    <Fact>
    Public Sub Banner_needs_the_ShowBanner_setting()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3", transition:=1)
        BannerText(1)
        ScheduleTwo(Loc1)
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim a = Open(Of Display1A)()
                 Assert.Null(Open(Of DisplayBanner1)())
                 Assert.Equal(Screen.PrimaryScreen.Bounds, a.Bounds)
                 CloseAll(main)
             End Sub)
    End Sub

    ' Each scroll pass rebuilds the banner text in a new font: the font it replaces is released, the new one stays usable.
    <Fact>
    Public Sub Banner_scroll_pass_releases_the_replaced_font()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R3", transition:=1, showBanner:=True)
        BannerText(1)
        ScheduleTwo(Loc1)
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim banner = Open(Of DisplayBanner1)()
                 Dim before = banner.lblText.Font
                 banner.lblText.Left = -100000
                 Tick(banner, "BannerScrollTimer_Tick", banner.BannerScrollTimer)
                 Assert.NotSame(before, banner.lblText.Font)
                 Assert.ThrowsAny(Of Exception)(Function() before.ToHfont())
                 banner.lblText.Font.ToHfont()
                 CloseAll(main)
             End Sub)
    End Sub

    ' Only ready rows of this location, within their dates, on today's weekday and in this hour's slot play; once all
    ' have been shown the list starts over.
    <Fact>
    Public Sub Schedule_filter_and_restart()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "")
        For i = 1 To 7
            Schedule(9200 + i, "Item " & i, "URL", "about:blank", i, 5, Loc1)
        Next
        Exec(LocalDb, "UPDATE AdSpread SET LocUniqueID = 'ELSEWHERE' WHERE CampaignID = 9201")
        Exec(LocalDb, "UPDATE AdSpread SET ReadyForDisplay = 0 WHERE CampaignID = 9202")
        Exec(LocalDb, "UPDATE AdSpread SET EndDate = @p0 WHERE CampaignID = 9203", Date.Today.AddDays(-1))
        Exec(LocalDb, "UPDATE AdSpread SET StartDate = @p0 WHERE CampaignID = 9204", Date.Today.AddDays(1))
        Exec(LocalDb, "UPDATE AdSpread SET " & Date.Today.DayOfWeek.ToString() & " = 0 WHERE CampaignID = 9205")
        Exec(LocalDb, "UPDATE AdSpread SET TimeSlot" & (Now.Hour + 1) & " = 0 WHERE CampaignID = 9206")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Tick(d, "DisplayTimer_Tick", d.DisplayTimer)
                 Tick(d, "DisplayTimer_Tick", d.DisplayTimer)
                 Assert.Equal({"Item 7", "Item 7", "Item 7"}, LoggedNames("1"))
                 CloseAll(main)
             End Sub)
    End Sub

    ' A two-panel layout: panels A and B side by side, each with its renderer, and one DisplayLogs row for the item.
    <Fact>
    Public Sub Two_panel_item_lays_out_both_panels_and_logs_once()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "")
        ScheduleTwo(Loc1)
        Exec(LocalDb, "DELETE FROM AdSpread WHERE CampaignID = 9102")
        Exec(LocalDb, "UPDATE Campaign SET Layout = '2AH', AdType2 = 'Horoscope', HoroscopeType2 = 'Random', AdFileName2 = 'Stars.swf', Audio2 = 'chime.mp3' WHERE CampaignID = 9101")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Assert.Equal(d.ClientSize.Width \ 2, d.DisplayPanelA_BG.Width)
                 Assert.Equal(d.DisplayPanelA_BG.Right, d.DisplayPanelB_BG.Left)
                 Assert.EndsWith("Bakery_Template.swf", d.AxShockwaveFlash1.Movie)
                 Assert.True(d.AxShockwaveFlash2.Visible)
                 Assert.EndsWith("Stars.swf", d.AxShockwaveFlash2.Movie)
                 Assert.Equal(ChimeAudio, Audio1(d.AxShockwaveFlash2))
                 Assert.Equal({"Bakery Template"}, LoggedNames("1"))
                 CloseAll(main)
             End Sub)
    End Sub

    ' An item whose media file is missing is logged as an error, and the player goes on to the next item.
    <Fact>
    Public Sub Missing_media_is_logged_and_the_rotation_goes_on()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "")
        ScheduleTwo(Loc1)
        Exec(LocalDb, "UPDATE Campaign SET AdFileName = 'gone.png' WHERE CampaignID = 9102")
        Exec(LocalDb, "UPDATE AdSpread SET PlayListNumber = 0 WHERE CampaignID = 9102")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Assert.Equal(1, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = 'DSP_Custom_1'")))
                 Assert.True(d.DisplayTimer.Enabled)
                 Tick(d, "DisplayTimer_Tick", d.DisplayTimer)
                 Assert.EndsWith("Bakery_Template.swf", d.AxShockwaveFlash1.Movie)
                 CloseAll(main)
             End Sub)
    End Sub

    ' Two pictures, the second's file missing: during the second's turn the picture box holds no picture of the first.
    <Fact>
    Public Sub Missing_picture_shows_no_picture_of_the_item_before()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "")
        ScheduleTwo(Loc1)
        Exec(LocalDb, "UPDATE Campaign SET AdType = 'Custom', AdFileName = 'poster.png' WHERE CampaignID = 9101")
        Exec(LocalDb, "UPDATE Campaign SET AdFileName = 'gone.png' WHERE CampaignID = 9102")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Assert.NotNull(d.pbShowPlaylistPicture.Image)
                 Tick(d, "DisplayTimer_Tick", d.DisplayTimer)
                 Assert.Null(d.pbShowPlaylistPicture.Image)
                 Assert.Equal(1, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = 'DSP_Custom_1'")))
                 CloseAll(main)
             End Sub)
    End Sub

    ' An R2 account shows the moving PRO logo, which its position timer moves to the other top corner.
    <Fact>
    Public Sub R2_account_shows_the_moving_logo()
        ClearSchedule()
        SetLocation(1, Loc1, True, False, "R2")
        OnUi(Sub()
                 Dim main = ShowManager()
                 RunDisplay(main)
                 Dim d = Open(Of Display)()
                 Assert.True(d.pbDPLogo.Visible)
                 Dim left = d.pbDPLogo.Left
                 Tick(d, "DPLogoPositionTimer_Tick", d.DPLogoPositionTimer)
                 Assert.NotEqual(left, d.pbDPLogo.Left)
                 Assert.Equal(25, Math.Min(d.pbDPLogo.Left, left))
                 CloseAll(main)
             End Sub)
    End Sub

End Class
