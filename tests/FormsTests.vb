Imports System.Windows.Forms
Imports ixsaVex
Imports ixsaVex.Tests.MainWindowTests

' The home page, templates, reports, banners, playlist and reboot screens, each opened from where the program opens it.
Public Class FormsTests

    ''' <summary>
    ''' A licensed PRO+ (R3) copy: each home-page button must open its form. Home is clicked again
    ''' on every pass and the newest HomePage is taken, so each button is tried from the home page
    ''' shown at that moment rather than one an earlier pass left behind.
    ''' </summary>
    <Fact>
    Public Sub HomePage_buttons_open_content_playlist_and_display()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' Each entry pairs a button name with the form it should open. The name builds
                 ' the private handler's name (pbCreateContent becomes pbCreateContent_Click) and
                 ' labels the assertion if it fails.
                 For Each b In {New With {.Button = "pbCreateContent", .Opens = GetType(AddContent)},
                                New With {.Button = "pbAddToPlaylist", .Opens = GetType(AddToPlaylist)},
                                New With {.Button = "pbRunDisplay", .Opens = GetType(Display)}}
                     main.TSB_Home.PerformClick()
                     ' Last picks the HomePage added to Application.OpenForms most recently, in
                     ' case an older one is still around.
                     Dim home = Application.OpenForms.OfType(Of HomePage).Last()
                     ' The handlers are private, so each one is called by name with the home page
                     ' as sender instead of through the control.
                     CallPrivate(home, b.Button & "_Click", home, EventArgs.Empty)
                     Assert.True(IsOpen(b.Opens), b.Button)
                 Next
                 CloseMain(main)
             End Sub)
    End Sub

    ' Remote-managed (isActive) screens are set up on the web site: the home page says so and opens nothing.
    <Fact>
    Public Sub HomePage_refers_remote_managed_screens_to_the_web_site()
        ' isActive = 1 is the only difference from the test above, and it turns the same licensed
        ' R3 copy into a remote-managed one.
        SetLocation("Licensed = 1, AccountType = 'R3', isActive = 1")
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_Home.PerformClick()
                 Dim home = Application.OpenForms.OfType(Of HomePage).Last()
                 ' Exactly one message box must appear, answered OK, and afterwards no AddContent
                 ' may be visible.
                 Assert.Single(Answering(DialogResult.OK, Sub() CallPrivate(home, "pbCreateContent_Click", home, EventArgs.Empty)))
                 Assert.False(IsOpen(Of AddContent)())
                 CloseMain(main)
             End Sub)
    End Sub

    ' The installed templates of the chosen category; View names the row and plays its sample.
    <Fact>
    Public Sub Templates_lists_the_category_and_views_a_template()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        ' Both tables are emptied so the category list holds only the category inserted here and
        ' the grid can only show rows from this test.
        Exec(LocalDb, "DELETE FROM Templates")
        Exec(LocalDb, "DELETE FROM TemplateCategory")
        Exec(LocalDb, "INSERT INTO TemplateCategory (CategoryName) VALUES ('Food')")
        ' The category ID is generated on insert, so it is read back as the largest ID, which is
        ' the new row because the table was just emptied.
        Dim cat = CInt(Scalar(LocalDb, "SELECT MAX(TemplateCategoryID) FROM TemplateCategory"))
        Exec(LocalDb, "INSERT INTO Templates (TemplateCategoryID, Category, Description, TemplateName, Items, Duration) VALUES (@p0, 'Food', 'Menu board', 'menu.swf', 3, 20)", cat)
        ' The second template points at cat + 1, an ID no category has after the clear, and
        ' carries another category name; it must stay out of the grid.
        Exec(LocalDb, "INSERT INTO Templates (TemplateCategoryID, Category, Description, TemplateName, Items, Duration) VALUES (@p0, 'Other', 'Elsewhere', 'x.swf', 1, 10)", cat + 1)
        ' RowID is generated too, and it is kept to compare with the label that View fills.
        Dim rowID = CInt(Scalar(LocalDb, "SELECT RowID FROM Templates WHERE Description = 'Menu board'"))
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_Template.PerformClick()
                 Dim t = Application.OpenForms.OfType(Of Templates).Last()
                 ' With a single category, the combo box starts on Food.
                 Assert.Equal("Food", t.cbTemplateCategory.Text)
                 ' The description column must list exactly Menu board, which shows that the rows
                 ' are filtered to the chosen category.
                 Assert.Equal({"Menu board"}, t.TemplatesDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(t.DescriptionDataGridViewTextBoxColumn.Index).Value)).ToArray())
                 ' A click in the View column of row 0, Menu board's row, goes through the grid's
                 ' private CellClick handler.
                 CallPrivate(t, "TemplatesDataGridView_CellClick", t.TemplatesDataGridView, New DataGridViewCellEventArgs(t.ViewTemplateRowID.Index, 0))
                 ' The label holds the RowID as text, so the stored integer is compared through
                 ' ToString.
                 Assert.Equal(rowID.ToString, t.lblTemplateRowID.Text)
                 Assert.True(IsOpen(Of TemplateShowFlash)())
                 CloseMain(main)
             End Sub)
    End Sub

    ' Add installs a package in a licensed PRO+ copy; PRO (R2) is offered the upgrade, an unlicensed copy told it's PRO.
    <Fact>
    Public Sub Templates_Add_follows_licence_and_account()
        ' Each case gives the Location settings, the form that must be visible after Add, and how
        ' many message boxes Add puts up. In the unlicensed case the expected form is Templates
        ' itself, which is already open, so that case really rests on the single message.
        For Each c In {New With {.Sets = "Licensed = 1, AccountType = 'R3'", .Opens = GetType(TemplateAddNew), .Messages = 0},
                       New With {.Sets = "Licensed = 1, AccountType = 'R2'", .Opens = GetType(UpgradeToProPlus), .Messages = 0},
                       New With {.Sets = "Licensed = 0, FreeDemo = 1", .Opens = GetType(Templates), .Messages = 1}}
            SetLocation(c.Sets)
            OnUi(Sub()
                     Dim main = StartMain()
                     main.TSB_Template.PerformClick()
                     Dim t = Application.OpenForms.OfType(Of Templates).Last()
                     ' Answering collects every message box Add shows and answers each with OK;
                     ' the count must match the case.
                     Assert.Equal(c.Messages, Answering(DialogResult.OK, Sub() t.btnAddTemplate.PerformClick()).Count)
                     Assert.True(IsOpen(c.Opens), c.Sets)
                     CloseMain(main)
                 End Sub)
        Next
    End Sub

    ''' <summary>
    ''' On the reports screen, one display-log row and one status-log row, both dated today, must
    ''' each show in their own grid. The rows are found by value, so other rows already in the
    ''' tables don't matter.
    ''' </summary>
    <Fact>
    Public Sub ViewReports_lists_display_logs_and_status_log()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        ' Now.Date fills @p0, so LogDate carries today's date with no time part.
        Exec(LocalDb, "INSERT INTO DisplayLogs (LogDate, LogTime, LocationName, LocationID, CampaignName, Duration) VALUES (@p0, '10:00:00', 'Lobby', '1', 'Spring sale', 20)", Now.Date)
        Exec(LocalDb, "INSERT INTO Logs (LogDate, LogTime, FunctionName, Value) VALUES (@p0, '10:00:01', 'VR_Test', 'Listed')", Now.Date)
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_DisplayLogs.PerformClick()
                 Dim v = Application.OpenForms.OfType(Of ViewReports).Last()
                 Assert.Contains(v.DisplayLogsDataGridView.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(v.DLCampaignName.Index).Value) = "Spring sale")
                 Assert.Contains(v.LogsDataGridView.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(v.SLValue.Index).Value) = "Listed")
                 CloseMain(main)
             End Sub)
    End Sub

    ' Add from the banner list: the item is listed, and its message reaches both screens' banners.
    <Fact>
    Public Sub AddBanner_adds_a_message_listed_and_shown_in_the_banner()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        ' CustomMessage is emptied so the text found in the banners can only come from the message
        ' saved here.
        Exec(LocalDb, "DELETE FROM CustomMessage")
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_ScrollingBanner.PerformClick()
                 ' The banner list is opened from the toolbar, and its Add button opens AddBanner,
                 ' which is the path a user takes.
                 Application.OpenForms.OfType(Of EditBanner).Last().btnAddBanner.PerformClick()
                 Dim ab = Application.OpenForms.OfType(Of AddBanner).Last()
                 ab.tbTitle.Text = "Opening hours"
                 ab.tbMessage.Text = "Open daily 9 to 5"
                 ab.btnSave.PerformClick()
                 ' After Save the list is looked up again as the newest EditBanner, so the check
                 ' reads the list shown after saving.
                 Dim list = Application.OpenForms.OfType(Of EditBanner).Last()
                 Assert.Contains(list.BannerDataGridView.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(list.TitleDataGridViewTextBoxColumn.Index).Value) = "Opening hours")
                 ' Keys "1" and "2" select each screen's banner text.
                 Assert.Contains("Open daily 9 to 5", DisplayShared.BannerText("1"))
                 Assert.Contains("Open daily 9 to 5", DisplayShared.BannerText("2"))
                 CloseMain(main)
             End Sub)
    End Sub

    ' Edit from the banner list: the form shows the item; turned into an RSS feed, its message gives way to a channel.
    <Fact>
    Public Sub AddBanner_edits_the_item_chosen_in_the_list()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        ' A custom, non-RSS banner is seeded with its CustomMessage row; BannerID is read back as
        ' the largest ID, which is the row just inserted.
        Exec(LocalDb, "INSERT INTO BannerFeed (DateAdded, Host, IsCustom, IsRSSFeed, Title, CustomMessage, URL) VALUES (@p0, '', 1, 0, 'To edit', 'Old text', '')", Now.Date)
        Dim id = CInt(Scalar(LocalDb, "SELECT MAX(BannerID) FROM BannerFeed"))
        Exec(LocalDb, "INSERT INTO CustomMessage (UpdateRef, BannerID, LocationID, Title, Message) VALUES (0, @p0, 1, 'To edit', 'Old text')", id)
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_ScrollingBanner.PerformClick()
                 Dim list = Application.OpenForms.OfType(Of EditBanner).Last()
                 ' The grid may hold other banners, so the row index is found by BannerID instead
                 ' of assuming row 0.
                 Dim row = list.BannerDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(list.BannerIDDataGridViewTextBoxColumn.Index).Value) = id).Index
                 ' Clicking the Edit column of that row goes through the list's private CellClick
                 ' handler. It must load the item into AddBanner and close the list, and Save
                 ' brings the list back.
                 CallPrivate(list, "BannerDataGridView_CellClick", list.BannerDataGridView, New DataGridViewCellEventArgs(list.EditBannerID.Index, row))
                 Dim ab = Application.OpenForms.OfType(Of AddBanner).Last()
                 Assert.Equal("Old text", ab.tbMessage.Text)
                 Assert.False(IsOpen(Of EditBanner)())
                 ' Switching to RSS with a local URL is the change whose stored effects are
                 ' checked after the UI run.
                 ab.rbRSSFeed.Checked = True
                 ab.tbURL.Text = "http://127.0.0.1/feed.xml"
                 ab.btnSave.PerformClick()
                 Assert.True(IsOpen(Of EditBanner)())
                 CloseMain(main)
             End Sub)
        ' Once the UI is closed, the database must show the item as an RSS feed with the URL. No
        ' CustomMessage row may be left for it, and a NewsChannel row must carry the URL.
        Dim b = Rows(LocalDb, "SELECT IsRSSFeed, URL FROM BannerFeed WHERE BannerID = @p0", id).Rows(0)
        Assert.Equal(True, b("IsRSSFeed"))
        Assert.Equal("http://127.0.0.1/feed.xml", b("URL"))
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM CustomMessage WHERE BannerID = @p0", id)))
        Assert.Equal("http://127.0.0.1/feed.xml", Scalar(LocalDb, "SELECT URL FROM NewsChannel WHERE BannerID = @p0", id))
    End Sub

    ''' <summary>
    ''' Neither a message without a title nor a title without a message may be saved. The form stays
    ''' open, the error provider marks the message box, and BannerFeed keeps its row count.
    ''' </summary>
    <Fact>
    Public Sub AddBanner_refuses_an_empty_title_or_message()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        ' The count is taken before, so any row a refused save wrote would change the count
        ' checked at the end.
        Dim before = CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM BannerFeed"))
        OnUi(Sub()
                 Dim main = StartMain()
                 ' AddNewBanner opens the add form straight from Main, without the banner list.
                 main.AddNewBanner()
                 Dim ab = Application.OpenForms.OfType(Of AddBanner).Last()
                 ab.tbMessage.Text = "No title"
                 ab.btnSave.PerformClick()
                 ' The second attempt fills the title and empties the message; the error checked
                 ' below is the one this attempt leaves.
                 ab.tbTitle.Text = "No message"
                 ab.tbMessage.Text = ""
                 ab.btnSave.PerformClick()
                 Assert.True(IsOpen(Of AddBanner)())
                 Assert.NotEqual("", ab.epValidation.GetError(ab.tbMessage))
                 CloseMain(main)
             End Sub)
        Assert.Equal(before, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM BannerFeed")))
    End Sub

    ' Add from Playlist Setup: the row is listed and is the item the screen-1 player plays next.
    <Fact>
    Public Sub AddToPlaylist_adds_a_row_listed_and_played()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        ' AdSpread is emptied so the new row is the only playlist entry, which is what lets the
        ' player check below expect it.
        Exec(LocalDb, "DELETE FROM AdSpread")
        ' The campaign is deleted first so the fixed CampaignID can be inserted again on every
        ' run.
        Exec(LocalDb, "DELETE FROM Campaign WHERE CampaignID = 9101")
        Exec(LocalDb, "INSERT INTO Campaign (CampaignID, AdName, MediaType, Duration) VALUES (9101, 'Lunch menu', 'Template', 25)")
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_PlaylistSetup.PerformClick()
                 Application.OpenForms.OfType(Of PlaylistSetup).Last().btnAddToPlaylist.PerformClick()
                 Dim ap = Application.OpenForms.OfType(Of AddToPlaylist).Last()
                 ' The combo boxes are bound by value, so campaign 9101 and location 1 are chosen
                 ' by ID.
                 ap.cbContent.SelectedValue = 9101
                 ap.cbLocation.SelectedValue = 1
                 ap.btnSave.PerformClick()
                 Dim list = Application.OpenForms.OfType(Of PlaylistSetup).Last()
                 ' The list is taken anew after Save and must hold a row for campaign 9101.
                 Assert.Contains(list.AdSpreadDataGridView.Rows.Cast(Of DataGridViewRow), Function(r) CInt(r.Cells(list.CampaignID.Index).Value) = 9101)
                 CloseMain(main)
             End Sub)
        Dim adSpreadID, campaignID, duration As Integer
        ' With only the new row in AdSpread, NextAdSpread must return True and fill the variables
        ' with campaign 9101 and the duration of 25 set on its Campaign row.
        Assert.True(DisplayShared.NextAdSpread("", adSpreadID, campaignID, duration))
        Assert.Equal(9101, campaignID)
        Assert.Equal(25, duration)
    End Sub

    <Fact>
    Public Sub AddToPlaylist_refuses_without_content()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        Exec(LocalDb, "DELETE FROM AdSpread")
        ' With Campaign empty there is no content to choose, so Save has nothing to store.
        Exec(LocalDb, "DELETE FROM Campaign")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' AddToPlaylistNow opens the form straight from Main.
                 main.AddToPlaylistNow()
                 Dim ap = Application.OpenForms.OfType(Of AddToPlaylist).Last()
                 ap.btnSave.PerformClick()
                 Assert.True(IsOpen(Of AddToPlaylist)())
                 ' The refusal shows as a non-empty error on the content combo box, and the form
                 ' stays open.
                 Assert.NotEqual("", ap.epValidation.GetError(ap.cbContent))
                 CloseMain(main)
             End Sub)
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM AdSpread")))
    End Sub

    ' Edit from Playlist Setup's list: the form shows the row and saves the change to it.
    <Fact>
    Public Sub EditPlaylist_edits_the_row_chosen_in_the_list()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        Exec(LocalDb, "DELETE FROM AdSpread")
        Exec(LocalDb, "DELETE FROM Campaign WHERE CampaignID = 9102")
        Exec(LocalDb, "INSERT INTO Campaign (CampaignID, AdName, Duration) VALUES (9102, 'Evening menu', 30)")
        ' The seeded row plays on Monday in TimeSlot3 only, with duration 30, playlist number 4
        ' and a 30-day date range; the other day and slot columns get their defaults.
        Exec(LocalDb, "INSERT INTO AdSpread (CampaignID, CampaignName, LocationID, LocUniqueID, Duration, PlayListNumber, StartDate, EndDate, ReadyForDisplay, Monday, TimeSlot3) " &
             "VALUES (9102, 'Evening menu', 1, '', 30, 4, @p0, @p1, 1, 1, 1)", Now.Date, Now.Date.AddDays(30))
        Dim id = CInt(Scalar(LocalDb, "SELECT MAX(AdSpreadID) FROM AdSpread"))
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_PlaylistSetup.PerformClick()
                 Dim list = Application.OpenForms.OfType(Of PlaylistSetup).Last()
                 ' AdSpread holds only the seeded row, so the Edit click goes to row 0.
                 CallPrivate(list, "AdSpreadDataGridView_CellClick", list.AdSpreadDataGridView, New DataGridViewCellEventArgs(list.EditAdSpreadID.Index, 0))
                 Dim ep = Application.OpenForms.OfType(Of EditPlaylist).Last()
                 ' NumericUpDown values are Decimal, hence the D suffix on the expected numbers.
                 Assert.Equal(30D, ep.nudDuration.Value)
                 Assert.Equal(4D, ep.nudPlayListNumber.Value)
                 ' The day and slot check boxes are found by name in their flow panels, named
                 ' after the AdSpread columns; Tuesday was not set and TimeSlot3 was.
                 Assert.False(CType(ep.flpDays.Controls("Tuesday"), CheckBox).Checked)
                 Assert.True(CType(ep.flpTimeSlots.Controls("TimeSlot3"), CheckBox).Checked)
                 ' Only the duration changes, and the playlist number must survive the save.
                 ep.nudDuration.Value = 45
                 ep.btnSave.PerformClick()
                 Assert.True(IsOpen(Of PlaylistSetup)())
                 CloseMain(main)
             End Sub)
        ' One query returns the row count with the largest duration and playlist number. N = 1
        ' shows that the edit updated the row rather than adding one, and with one row D and P are
        ' that row's values, 45 and 4.
        Dim row = Rows(LocalDb, "SELECT COUNT(*) AS N, MAX(Duration) AS D, MAX(PlayListNumber) AS P FROM AdSpread").Rows(0)
        Assert.Equal(1, CInt(row("N")))
        Assert.Equal(45, CInt(row("D")))
        Assert.Equal(4, CInt(row("P")))
    End Sub

    ' Delete in the banner list, confirmed: the item, its message and its channel go.
    <Fact>
    Public Sub EditBanner_deletes_the_item_with_its_message_and_channel()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        ' The banner is seeded with both a CustomMessage and a NewsChannel row so the delete can
        ' be seen to remove all three.
        Exec(LocalDb, "INSERT INTO BannerFeed (DateAdded, Host, IsCustom, IsRSSFeed, Title, CustomMessage, URL) VALUES (@p0, '', 1, 0, 'To delete', 'Bye', '')", Now.Date)
        Dim id = CInt(Scalar(LocalDb, "SELECT MAX(BannerID) FROM BannerFeed"))
        Exec(LocalDb, "INSERT INTO CustomMessage (UpdateRef, BannerID, LocationID, Title, Message) VALUES (0, @p0, 1, 'To delete', 'Bye')", id)
        Exec(LocalDb, "INSERT INTO NewsChannel (UpdateRef, BannerID, LocationID, Title, URL) VALUES (0, @p0, 1, 'To delete', 'http://127.0.0.1/x')", id)
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_ScrollingBanner.PerformClick()
                 Dim list = Application.OpenForms.OfType(Of EditBanner).Last()
                 Dim row = list.BannerDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(list.BannerIDDataGridViewTextBoxColumn.Index).Value) = id).Index
                 ' Exactly one question, the delete confirmation, comes up and is answered Yes.
                 Assert.Single(Answering(DialogResult.Yes, Sub() CallPrivate(list, "BannerDataGridView_CellClick", list.BannerDataGridView, New DataGridViewCellEventArgs(list.DeleteBannerID.Index, row))))
                 ' The list is looked up again as the newest EditBanner; here the cell is found by
                 ' column name rather than by index.
                 Assert.DoesNotContain(Application.OpenForms.OfType(Of EditBanner).Last().BannerDataGridView.Rows.Cast(Of DataGridViewRow), Function(r) CInt(r.Cells("BannerIDDataGridViewTextBoxColumn").Value) = id)
                 CloseMain(main)
             End Sub)
        ' The three counts are summed in one query, so the result is 0 only if each table lost
        ' every row for this BannerID; one row left anywhere gives at least 1.
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT (SELECT COUNT(*) FROM BannerFeed WHERE BannerID = @p0) + (SELECT COUNT(*) FROM CustomMessage WHERE BannerID = @p0) + (SELECT COUNT(*) FROM NewsChannel WHERE BannerID = @p0)", id)))
    End Sub

    ' Playlist Setup: Delete, confirmed, removes the row from the list.
    <Fact>
    Public Sub PlaylistSetup_deletes_a_row()
        SetLocation("Licensed = 1, AccountType = 'R3'")
        Exec(LocalDb, "DELETE FROM AdSpread")
        Exec(LocalDb, "DELETE FROM Campaign WHERE CampaignID = 9103")
        Exec(LocalDb, "INSERT INTO Campaign (CampaignID, AdName, Duration) VALUES (9103, 'Night menu', 30)")
        ' The row has no dates or days, because only the delete is checked.
        Exec(LocalDb, "INSERT INTO AdSpread (CampaignID, CampaignName, LocationID, Duration, PlayListNumber) VALUES (9103, 'Night menu', 1, 30, 1)")
        OnUi(Sub()
                 Dim main = StartMain()
                 main.TSB_PlaylistSetup.PerformClick()
                 Dim list = Application.OpenForms.OfType(Of PlaylistSetup).Last()
                 ' The Delete column of row 0, the only row, is clicked, and the single
                 ' confirmation is answered Yes.
                 Assert.Single(Answering(DialogResult.Yes, Sub() CallPrivate(list, "AdSpreadDataGridView_CellClick", list.AdSpreadDataGridView, New DataGridViewCellEventArgs(list.DeleteAdSpreadID.Index, 0))))
                 ' The grid is read from the newest PlaylistSetup, which must now be empty.
                 Assert.Equal(0, Application.OpenForms.OfType(Of PlaylistSetup).Last().AdSpreadDataGridView.Rows.Count)
                 CloseMain(main)
             End Sub)
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM AdSpread")))
    End Sub

    ' Player Reboot Setting shows the stored schedule, saves the new one, and Main's reboot timer reads it.
    <Fact>
    Public Sub RebootPlayer_saves_the_schedule_Main_then_uses()
        ' An MP account with ExpiryDate 30 days ahead keeps the monthly plan current. The stored
        ' schedule is RebootTime 3 with Monday on and Tuesday off.
        SetLocation("Licensed = 1, AccountType = 'MP', ExpiryDate = @p0, RebootTime = 3, RebootMo = 1, RebootTu = 0", Now.Date.AddDays(30))
        OnUi(Sub()
                 Dim main = StartMain()
                 main.PlayerRebootOptionToolStripMenuItem.PerformClick()
                 Dim rp = Application.OpenForms.OfType(Of RebootPlayer).Last()
                 ' The combo box index is the stored RebootTime value itself.
                 Assert.Equal(3, rp.cbRebootTime.SelectedIndex)
                 Assert.True(rp.cbRebootMo.Checked)
                 ' The new schedule is RebootTime 22 with Tuesday on; Save shows one message,
                 ' answered OK.
                 rp.cbRebootTime.SelectedIndex = 22
                 rp.cbRebootTu.Checked = True
                 Assert.Single(Answering(DialogResult.OK, Sub() rp.btnSave.PerformClick()))
                 ' Main's private schedule fields change at once, without a restart, and are read
                 ' through GetField.
                 Assert.Equal(22, GetField(main, "xRebootTime"))
                 Assert.Equal(True, GetField(main, "xRebootTu"))
                 CloseMain(main)
             End Sub)
        ' The new values are also stored in Location row 1.
        Dim row = Rows(LocalDb, "SELECT RebootTime, RebootTu FROM Location WHERE LocationID = 1").Rows(0)
        Assert.Equal(22, CInt(row("RebootTime")))
        Assert.Equal(True, row("RebootTu"))
    End Sub

    ' Only a licensed copy may change the reboot schedule.
    <Fact>
    Public Sub RebootPlayer_is_read_only_unlicensed()
        ' The copy is an unlicensed free demo that is still of account type R3.
        SetLocation("Licensed = 0, FreeDemo = 1, AccountType = 'R3'")
        OnUi(Sub()
                 Dim main = StartMain()
                 ' The screens the start left open are closed before the menu item is used.
                 main.CloseAll()
                 main.PlayerRebootOptionToolStripMenuItem.PerformClick()
                 Dim rp = Application.OpenForms.OfType(Of RebootPlayer).Last()
                 ' The form opens, but its Save button is hidden.
                 Assert.False(rp.btnSave.Visible)
                 CloseMain(main)
             End Sub)
    End Sub

    ''' <summary>
    ''' Reads a private instance field declared on the object's runtime type. For a wrong name or a
    ''' field inherited from a base class, GetField yields Nothing, and GetValue then throws.
    ''' </summary>
    Private Shared Function GetField(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(target)
    End Function

End Class
