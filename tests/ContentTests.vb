Imports System.Drawing
Imports System.Windows.Forms
Imports KellermanSoftware.ThemedWizard

' Content Setup as a user runs it: the list, the Add Content and Edit Content wizards, View and Delete.
Public Class ContentTests

    ''' <summary>
    ''' Texts of the message boxes the timer answered, in the order they appeared; the tests compare
    ''' it with the exact list of messages they expect.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Paths given, one per dialog and in order, to the Open file dialogs the timer answers; a test
    ''' enqueues a path just before the click that opens the dialog.
    ''' </summary>
    Private ReadOnly Files As New Queue(Of String)
    ''' <summary>
    ''' Result given to message boxes that have a Yes button; boxes without one get OK, and
    ''' CloseForms sets it back to Yes.
    ''' </summary>
    Private Answer As DialogResult = DialogResult.Yes
    ''' <summary>
    ''' Windows Forms timer started by OpenContentSetup. Its Tick runs in the UI thread's message
    ''' loop, so it still fires while a modal dialog opened by PerformClick waits, and that is how
    ''' the dialogs of a test get answered.
    ''' </summary>
    Private Answering As Timer

    ' The default form instances of the thread that asks (each test's UI thread).
    Private Shared ReadOnly Property Forms As Global.ixsaVex.My.MyProject.MyForms
        Get
            Return Global.ixsaVex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Walks the Add Content wizard for a one-panel template item, then checks the stored row, the
    ''' copied audio file and the resized picture.
    ''' </summary>
    <Fact>
    Public Sub Add_one_panel_template_item()
        ' ImageSize 100 gives the 'Price board' template an image box 150 wide and 100 high, which
        ' the size check at the end depends on.
        Dim cat = SeedTemplates(ImageSize:=100)
        Dim pic = Picture("shelf.png", 300, 200)
        Dim tune = IO.Path.Combine(IO.Path.GetTempPath(), "ct_jingle.mp3")
        IO.File.WriteAllBytes(tune, {1, 2, 3})
        OnUi(Sub()
                 Dim ac = OpenAddContent()
                 Dim w = ac.WizAddContent
                 ac.tbTitle.Text = "Spring sale"
                 NextPage(w)
                 ac.rbLayout1AH.Checked = True
                 NextPage(w)
                 ac.rbBorder5.Checked = True
                 NextPage(w)
                 ac.rbTemplate.Checked = True
                 NextPage(w)
                 ' The category list is driven by the ID that SeedTemplates returned.
                 ac.lbTemplateCategory.SelectedValue = cat
                 NextPage(w)
                 ac.lbTemplate.SelectedValue = "board.swf"
                 NextPage(w)
                 ' The page shows the description of the template picked just before.
                 Assert.Equal("Price board", ac.TemplateDesc3.Text)
                 NextPage(w)
                 Assert.Equal(ac.UploadImage1.PageIndex, w.CurrentPageIndex)
                 ' The path is queued before the click, because the click opens the Open dialog
                 ' that the timer fills from Files.
                 Files.Enqueue(pic)
                 ac.btnUploadImage1.PerformClick()
                 NextPage(w)
                 ac.tbPageTitle1.Text = "Fresh deals"
                 ac.tbItem1Line1.Text = "Apples"
                 ' The apostrophes check that quote characters reach the database unchanged
                 ' (compared at the end with the stored Desc1).
                 ac.tbItem1Line2.Text = "Crisp 'n' red"
                 ac.tbItem1Line3.Text = "1.99"
                 NextPage(w)
                 Assert.Equal(ac.AddAudio.PageIndex, w.CurrentPageIndex)
                 Files.Enqueue(tune)
                 ac.btnAddAudio.PerformClick()
                 NextPage(w)
                 Assert.Equal(ac.WizFinish.PageIndex, w.CurrentPageIndex)
                 PressWizard(w, "&Finish")
                 ' The list holds only this text, so no other message box appeared during the
                 ' walk.
                 Assert.Equal({"Content was successfully created"}, Messages)
                 Assert.True(Forms.EditContent.Visible)
                 CloseForms()
             End Sub)
        Dim row = Rows(LocalDb, "SELECT * FROM Campaign").Rows.Cast(Of DataRow).Single()
        ' SeedTemplates emptied Campaign, so the first item gets 10000001.
        Assert.Equal(10000001, CInt(row("CampaignID")))
        Assert.Equal("Spring sale", row("AdName"))
        Assert.Equal("1AH", row("Layout"))
        Assert.Equal(5, CInt(row("LayoutBorderThick")))
        ' The template's color FFCC00 is stored for panel A with a leading '#'.
        Assert.Equal({"Template", "ASP", "board.swf", "#FFCC00"}, {row("AdType"), row("MediaType"), row("AdFileName"), row("PanelA_BGColor")})
        Assert.Equal({"Fresh deals", "Apples", "Crisp 'n' red", "1.99"}, {row("PageTitle"), row("Product1"), row("Desc1"), row("Price1")})
        ' The audio file is copied byte for byte into Manager\Audio under the name stored in
        ' Audio1.
        Assert.Equal({1, 2, 3}, IO.File.ReadAllBytes(ManagerFile("Audio", row("Audio1"))).Select(Function(b) CInt(b)).ToArray())
        Using img = Image.FromFile(ManagerFile("Images", row("Image1")))
            ' Worked size: 300x200 into the 150x100 box scales both sides by 0.5, giving 150x100.
            Assert.Equal(New Size(150, 100), img.Size)
        End Using
    End Sub

    ''' <summary>
    ''' Two-panel item: panel A gets a custom picture, panel B a URL, and the new ID is expected to
    ''' follow the seeded 10000040.
    ''' </summary>
    <Fact>
    Public Sub Add_two_panel_item_custom_picture_and_url()
        SeedTemplates(ImageSize:=0)
        SeedCampaign(10000040, "Older item", "1AH", "Template", "ASP", "board.swf")
        Dim pic = Picture("poster.png", 400, 300)
        OnUi(Sub()
                 Dim ac = OpenAddContent()
                 Dim w = ac.WizAddContent
                 ac.tbTitle.Text = "Window poster"
                 NextPage(w)
                 ac.rbLayout2AH.Checked = True
                 NextPage(w)
                 ' This Next leaves the border page as it is.
                 NextPage(w)
                 Assert.Equal(ac.SelectPanelToSetup.PageIndex, w.CurrentPageIndex)
                 ac.rbSetupSectionA.Checked = True
                 NextPage(w)
                 ac.rbCustom.Checked = True
                 NextPage(w)
                 Files.Enqueue(pic)
                 ac.btnUploadCustomContent.PerformClick()
                 NextPage(w)
                 ' After panel A's file, the wizard asks which panel to set up next.
                 Assert.Equal(ac.ProceedToNextPanel.PageIndex, w.CurrentPageIndex)
                 ac.rbNextPanelB.Checked = True
                 NextPage(w)
                 ac.rbURL.Checked = True
                 NextPage(w)
                 ac.tbURL.Text = "https://example.com/menu"
                 NextPage(w)
                 ac.rbDONE.Checked = True
                 NextPage(w)
                 Assert.Equal(ac.WizFinish.PageIndex, w.CurrentPageIndex)
                 PressWizard(w, "&Finish")
                 Assert.Equal({"Content was successfully created"}, Messages)
                 CloseForms()
             End Sub)
        Dim row = Rows(LocalDb, "SELECT * FROM Campaign WHERE AdName = 'Window poster'").Rows(0)
        Assert.Equal(10000041, CInt(row("CampaignID")))
        Assert.Equal("2AH", row("Layout"))
        Assert.Equal({"Custom", "PNG"}, {row("AdType"), row("MediaType")})
        ' The custom picture is copied into Manager\CustomAds under the name stored in AdFileName.
        Assert.True(IO.File.Exists(ManagerFile("CustomAds", row("AdFileName"))))
        ' Panel B's fields are the ones ending in 2.
        Assert.Equal({"URL", "URL", "https://example.com/menu"}, {row("AdType2"), row("MediaType2"), row("AdFileName2")})
    End Sub

    ' Panel B's custom file has an extension the wizard copies under no list: its name is stored, not
    ' the name of the picture copied for panel A just before.
    <Fact>
    Public Sub Add_custom_file_of_unlisted_type_after_a_custom_picture()
        SeedTemplates(ImageSize:=0)
        Dim pic = Picture("poster.png", 400, 300)
        Dim clip = IO.Path.Combine(IO.Path.GetTempPath(), "ct_clip.mp4")
        IO.File.WriteAllBytes(clip, {1, 2, 3})
        OnUi(Sub()
                 Dim ac = OpenAddContent()
                 Dim w = ac.WizAddContent
                 ac.tbTitle.Text = "Two clips"
                 NextPage(w)
                 ac.rbLayout2AH.Checked = True
                 NextPage(w)
                 NextPage(w)
                 ac.rbSetupSectionA.Checked = True
                 NextPage(w)
                 ac.rbCustom.Checked = True
                 NextPage(w)
                 Files.Enqueue(pic)
                 ac.btnUploadCustomContent.PerformClick()
                 NextPage(w)
                 ac.rbNextPanelB.Checked = True
                 NextPage(w)
                 ac.rbCustom.Checked = True
                 NextPage(w)
                 Files.Enqueue(clip)
                 ac.btnUploadCustomContent.PerformClick()
                 NextPage(w)
                 ac.rbDONE.Checked = True
                 NextPage(w)
                 PressWizard(w, "&Finish")
                 Assert.Equal({"Content was successfully created"}, Messages)
                 CloseForms()
             End Sub)
        Dim row = Rows(LocalDb, "SELECT * FROM Campaign WHERE AdName = 'Two clips'").Rows(0)
        Assert.True(IO.File.Exists(ManagerFile("CustomAds", row("AdFileName"))))
        ' MediaType2 is the file's extension in capitals, and AdFileName2 is the clip's own file
        ' name.
        Assert.Equal({"Custom", "MP4", "ct_clip.mp4"}, {row("AdType2"), row("MediaType2"), row("AdFileName2")})
    End Sub

    ' Finish is on every page: pressed before a layout is chosen, it creates nothing and says so.
    <Fact>
    Public Sub Finish_before_a_layout_is_chosen_creates_nothing()
        SeedTemplates(ImageSize:=0)
        OnUi(Sub()
                 Dim ac = OpenAddContent()
                 ac.tbTitle.Text = "Spring sale"
                 NextPage(ac.WizAddContent)
                 PressWizard(ac.WizAddContent, "&Finish")
                 ' Only this message appears, and the Content Setup list stays open behind it.
                 Assert.Equal({"Content was not created, due to insufficient information."}, Messages)
                 Assert.True(Forms.EditContent.Visible)
                 CloseForms()
             End Sub)
        ' No Campaign row was written.
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Campaign")))
    End Sub

    <Fact>
    Public Sub Content_setup_lists_the_items()
        SeedTemplates(ImageSize:=0)
        SeedCampaign(10000001, "Spring sale", "1AH", "Template", "ASP", "board.swf")
        SeedCampaign(10000002, "Window poster", "2AH", "Custom", "PNG", "a.png")
        OnUi(Sub()
                 OpenContentSetup()
                 Dim grid = Forms.EditContent.CampaignDataGridView
                 ' The first four cells of each row are joined with spaces and then sorted, so the
                 ' grid's row order does not matter.
                 Assert.Equal({"10000001 Active Template Spring sale", "10000002 Active Custom Window poster"},
                              grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", Enumerable.Range(0, 4).Select(Function(i) r.Cells(i).Value))).OrderBy(Function(s) s).ToArray())
                 CloseForms()
             End Sub)
    End Sub

    ' The stored picture shows on its upload page.
    <Fact>
    Public Sub Edit_shows_the_saved_item_and_saves_changes()
        Dim cat = SeedTemplates(ImageSize:=100)
        ' The stored picture is placed in Manager\Images under the name that Image1 is set to
        ' below, so the upload page can show it (40x30, checked later).
        Dim kept = ManagerFile("Images", "kept.png")
        IO.File.Copy(Picture("kept.png", 40, 30), kept, True)
        SeedCampaign(10000001, "Summer menu", "1AH", "Template", "ASP", "menu.swf")
        Exec(LocalDb, "UPDATE Campaign SET LayoutBorderThick = 20, LayoutBGColor = '#FF0000', PanelA_BGColor = '#00FF00', PageTitle = 'Drinks', " &
             "Product1 = 'Tea', Desc1 = 'Green', Price1 = '2.50', Image1 = 'kept.png', Audio4 = 'd.mp3'")
        OnUi(Sub()
                 Dim ec = OpenEditContent(10000001)
                 Dim w = ec.WizardEditContent
                 Assert.Equal("Summer menu", ec.tbTitle.Text)
                 ec.tbTitle.Text = "Summer menu 2"
                 NextPage(w)
                 Assert.True(ec.rbLayout1AH.Checked)
                 NextPage(w)
                 Assert.True(ec.rbBorder20.Checked)
                 ' LayoutBGColor '#FF0000' is shown as the border color panel's background.
                 Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), ec.pnlBorderColor.BackColor.ToArgb())
                 NextPage(w)
                 Assert.True(ec.rbTemplate.Checked)
                 NextPage(w)
                 ec.lbTemplateCategory.SelectedValue = cat
                 NextPage(w)
                 ' The stored template is preselected, then replaced with board.swf.
                 Assert.Equal("menu.swf", ec.lbTemplate.SelectedValue)
                 ec.lbTemplate.SelectedValue = "board.swf"
                 NextPage(w)
                 NextPage(w)
                 Assert.Equal(ec.UploadImage1.PageIndex, w.CurrentPageIndex)
                 Assert.Equal(New Size(40, 30), ec.pbUploadImage1.Image.Size)
                 NextPage(w)
                 Assert.Equal(ec.AddInfo1.PageIndex, w.CurrentPageIndex)
                 Assert.Equal({"Drinks", "Tea", "Green", "2.50"}, {ec.tbPageTitle1.Text, ec.tbItem1Line1.Text, ec.tbItem1Line2.Text, ec.tbItem1Line3.Text})
                 ' Only the price is changed; the other text fields must keep their stored values.
                 ec.tbItem1Line3.Text = "2.75"
                 NextPage(w)
                 NextPage(w)
                 Assert.Equal(ec.WizFinish.PageIndex, w.CurrentPageIndex)
                 PressWizard(w, "&Finish")
                 Assert.Equal({"Content was successfully edited"}, Messages)
                 Assert.True(Forms.EditContent.Visible)
                 CloseForms()
             End Sub)
        Dim row = Rows(LocalDb, "SELECT * FROM Campaign").Rows.Cast(Of DataRow).Single()
        ' PanelA_BGColor follows the newly chosen template's color FFCC00 and replaces the stored
        ' '#00FF00'. LayoutBGColor keeps '#FF0000'.
        Assert.Equal({"Summer menu 2", "1AH", "#FF0000", "Template", "ASP", "board.swf", "#FFCC00"},
                     {row("AdName"), row("Layout"), row("LayoutBGColor"), row("AdType"), row("MediaType"), row("AdFileName"), row("PanelA_BGColor")})
        Assert.Equal(20, CInt(row("LayoutBorderThick")))
        ' Image1 and Audio4 were not touched in the wizard and must survive the save.
        Assert.Equal({"Drinks", "Tea", "Green", "2.75", "kept.png", "d.mp3"}, {row("PageTitle"), row("Product1"), row("Desc1"), row("Price1"), row("Image1"), row("Audio4")})
    End Sub

    ' A two-panel item: the panel to set up is chosen, the stored URL is shown and changed, the other
    ' panel's picture is kept.
    <Fact>
    Public Sub Edit_two_panel_item_changes_the_url_and_keeps_the_picture()
        SeedTemplates(ImageSize:=0)
        SeedCampaign(10000001, "Window poster", "2AH", "Custom", "PNG", "poster.png")
        Exec(LocalDb, "UPDATE Campaign SET AdType2 = 'URL', MediaType2 = 'URL', AdFileName2 = 'https://example.com/old'")
        OnUi(Sub()
                 Dim ec = OpenEditContent(10000001)
                 Dim w = ec.WizardEditContent
                 NextPage(w)
                 Assert.True(ec.rbLayout2AH.Checked)
                 NextPage(w)
                 NextPage(w)
                 ' Choosing panel B makes the next pages show panel B's stored URL.
                 ec.rbSetupSectionB.Checked = True
                 NextPage(w)
                 Assert.True(ec.rbURL.Checked)
                 NextPage(w)
                 Assert.Equal("https://example.com/old", ec.tbURL.Text)
                 ec.tbURL.Text = "https://example.com/new"
                 NextPage(w)
                 ec.rbDONE.Checked = True
                 NextPage(w)
                 PressWizard(w, "&Finish")
                 Assert.Equal({"Content was successfully edited"}, Messages)
                 CloseForms()
             End Sub)
        Dim row = Rows(LocalDb, "SELECT * FROM Campaign").Rows(0)
        ' Panel A's fields stay as seeded; only AdFileName2 changes.
        Assert.Equal({"2AH", "Custom", "PNG", "poster.png", "URL", "URL", "https://example.com/new"},
                     {row("Layout"), row("AdType"), row("MediaType"), row("AdFileName"), row("AdType2"), row("MediaType2"), row("AdFileName2")})
    End Sub

    ' A template whose image box is square: the new picture is fitted to the box width.
    <Fact>
    Public Sub Edit_fits_new_picture_into_a_square_box()
        Dim cat = SeedTemplates(ImageSize:=100)
        ' Gives the 'Price board' box ImageWidth 100 to match ImageHeight 100, a 100x100 square.
        Exec(LocalDb, "UPDATE Templates SET ImageWidth = ImageHeight")
        SeedCampaign(10000001, "Summer menu", "1AH", "Template", "ASP", "board.swf")
        Dim pic = Picture("square.png", 300, 200)
        OnUi(Sub()
                 Dim ec = OpenEditContent(10000001)
                 Dim w = ec.WizardEditContent
                 ' Four Nexts lead to the template category page.
                 For i = 1 To 4
                     NextPage(w)
                 Next
                 ec.lbTemplateCategory.SelectedValue = cat
                 For i = 1 To 3
                     NextPage(w)
                 Next
                 Assert.Equal(ec.UploadImage1.PageIndex, w.CurrentPageIndex)
                 Files.Enqueue(pic)
                 ec.btnUploadImage1H.PerformClick()
                 For i = 1 To 3
                     NextPage(w)
                 Next
                 PressWizard(w, "&Finish")
                 Assert.Equal({"Content was successfully edited"}, Messages)
                 CloseForms()
             End Sub)
        Dim row = Rows(LocalDb, "SELECT * FROM Campaign").Rows(0)
        Using img = Image.FromFile(ManagerFile("Images", row("Image1")))
            ' Worked size: 300x200 into the 100x100 box is limited by the width, so the scale is
            ' 1/3, giving 100 by 66.7, which rounds to 67.
            Assert.Equal(New Size(100, 67), img.Size)
        End Using
    End Sub

    ' Cancel lies inside the wizard's button strip (the form scales by font) and leaves without saving.
    <Fact>
    Public Sub Edit_cancel_closes_the_wizard_without_saving()
        SeedTemplates(ImageSize:=0)
        SeedCampaign(10000001, "Spring sale", "1AH", "Template", "ASP", "board.swf")
        OnUi(Sub()
                 Dim ec = OpenEditContent(10000001)
                 ec.tbTitle.Text = "Autumn sale"
                 Dim cancel = AllControls(ec.WizardEditContent).OfType(Of Button).First(Function(b) b.Text = "Cancel")
                 ' On failure the message shows the button's bounds and its parent's client size.
                 Assert.True(cancel.Visible AndAlso cancel.Left >= 0 AndAlso cancel.Right <= cancel.Parent.ClientSize.Width, cancel.Bounds.ToString & " in " & cancel.Parent.ClientSize.ToString)
                 PressWizard(ec.WizardEditContent, "Cancel")
                 ' Cancel disposes the edit wizard but leaves the Content Setup list open.
                 Assert.True(ec.IsDisposed)
                 Assert.True(Forms.EditContent.Visible)
                 CloseForms()
             End Sub)
        ' The title typed before Cancel was not saved.
        Assert.Equal("Spring sale", Scalar(LocalDb, "SELECT AdName FROM Campaign"))
    End Sub

    <Fact>
    Public Sub Delete_removes_the_item_and_its_playlist_rows()
        SeedTemplates(ImageSize:=0)
        SeedCampaign(10000001, "Spring sale", "1AH", "Template", "ASP", "board.swf")
        SeedCampaign(10000002, "Window poster", "2AH", "Custom", "PNG", "a.png")
        ' AdSpread is left with one row, for the item that is deleted.
        Exec(LocalDb, "DELETE FROM AdSpread")
        Exec(LocalDb, "INSERT INTO AdSpread (CampaignID, CampaignName, LocationID) VALUES (10000001, 'Spring sale', 1)")
        OnUi(Sub()
                 OpenContentSetup()
                 ' The first click is answered No and the second Yes: the same question is asked
                 ' both times, and only the second click deletes.
                 Answer = DialogResult.No
                 ClickCell(10000001, "DeleteCampaignID")
                 Answer = DialogResult.Yes
                 ClickCell(10000001, "DeleteCampaignID")
                 Assert.Equal({"Are you sure you want to delete 'Spring sale' from Content list?", "Are you sure you want to delete 'Spring sale' from Content list?"}, Messages)
                 ' The grid is refreshed without the deleted row.
                 Assert.Equal({10000002}, Forms.EditContent.CampaignDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("CampaignID").Value)).ToArray())
                 CloseForms()
             End Sub)
        Assert.Equal({10000002}, Rows(LocalDb, "SELECT CampaignID FROM Campaign").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
        ' The item's AdSpread row goes with it.
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM AdSpread")))
    End Sub

    ' Both wizards keep a title outside 4 to 45 characters on the title page, with the rule's message.
    <Fact>
    Public Sub Title_shorter_than_4_characters_is_refused()
        SeedTemplates(ImageSize:=0)
        SeedCampaign(10000001, "Spring sale", "1AH", "Template", "ASP", "board.swf")
        OnUi(Sub()
                 Dim ac = OpenAddContent()
                 ' "Ads" has 3 characters, so Next stays on the title page with the rule's error.
                 ac.tbTitle.Text = "Ads"
                 NextPage(ac.WizAddContent)
                 Assert.Equal(ac.ContentTitle.PageIndex, ac.WizAddContent.CurrentPageIndex)
                 Assert.Equal("Title must contain between 4 and 45 characters", ac.epValidation.GetError(ac.tbTitle))
                 ' "Adds" has 4 characters and moves on to the layout page.
                 ac.tbTitle.Text = "Adds"
                 NextPage(ac.WizAddContent)
                 Assert.Equal(ac.SelectLayout.PageIndex, ac.WizAddContent.CurrentPageIndex)
                 Dim ec = OpenEditContent(10000001)
                 ' An empty title in the Edit wizard gives "Enter Title" instead of the length
                 ' message.
                 ec.tbTitle.Text = ""
                 NextPage(ec.WizardEditContent)
                 Assert.Equal(ec.ContentTitle.PageIndex, ec.WizardEditContent.CurrentPageIndex)
                 Assert.Equal("Enter Title", ec.epValidation.GetError(ec.tbTitle))
                 CloseForms()
             End Sub)
        ' Neither wizard was finished, so the stored title is unchanged.
        Assert.Equal("Spring sale", Scalar(LocalDb, "SELECT AdName FROM Campaign"))
    End Sub

    ' With Remote Service Management on, Add, Edit and Delete only point to the web site (Monthly Service
    ' Plan accounts get their own wording); View stays open.
    <Fact>
    Public Sub Remote_service_management_blocks_add_edit_and_delete()
        SeedTemplates(ImageSize:=0)
        SeedCampaign(10000001, "Spring sale", "1AH", "Template", "ASP", "board.swf")
        ' An active Location with AccountType 'MP' switches Remote Service Management on.
        Exec(LocalDb, "UPDATE Location SET isActive = 1, AccountType = 'MP' WHERE LocationID = 1")
        ' Finally restores the Location row even when an assertion fails, because later tests use
        ' the same database.
        Try
            OnUi(Sub()
                     OpenContentSetup()
                     Forms.EditContent.btnAddContent.PerformClick()
                     ClickCell(10000001, "EditCampaignID")
                     ClickCell(10000001, "DeleteCampaignID")
                     ' One message each for Add, Edit and Delete.
                     Assert.Equal(3, Messages.Count)
                     Assert.All(Messages, Sub(m) Assert.StartsWith("You are using the Monthly Service Plan", m))
                     ' Neither wizard form was opened.
                     Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f Is Global.ixsaVex.AddContent OrElse TypeOf f Is Global.ixsaVex.EditContentEdit))
                     CloseForms()
                 End Sub)
        Finally
            Exec(LocalDb, "UPDATE Location SET isActive = 0, AccountType = '' WHERE LocationID = 1")
        End Try
        Assert.Equal(1, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Campaign")))
    End Sub

    ' --- helpers ---

    ' One category with two templates of one item each: 'Price board' (board.swf, FFCC00, item images of
    ' ImageSize x 1.5 ImageSize; 0 for none) and 'A menu' (menu.swf, 00FF00, no images). No content items;
    ' licensed R3, Content Setup open for local editing. Returns the category's ID.
    Private Shared Function SeedTemplates(ImageSize As Integer) As Integer
        ' Emptying Campaign makes each test start with no items, which the expected IDs such as
        ' 10000001 rely on.
        Exec(LocalDb, "DELETE FROM Campaign")
        Exec(LocalDb, "DELETE FROM Templates")
        Exec(LocalDb, "DELETE FROM TemplateCategory")
        MainWindowTests.SetLocation("Licensed = 1, AccountType = 'R3'")
        Exec(LocalDb, "INSERT INTO TemplateCategory (CategoryName, BelongsToLogin) VALUES ('Retail', '')")
        ' The new category's ID is read back by its name.
        Dim cat = CInt(Scalar(LocalDb, "SELECT TemplateCategoryID FROM TemplateCategory WHERE CategoryName = 'Retail'"))
        Const insert = "INSERT INTO Templates (TemplateCategoryID, Category, Description, TemplateName, TemplateImage, Items, Color, Height, Width, " &
            "LogoHeight, LogoWidth, ImageHeight, ImageWidth, Licensed) VALUES (@p0, 'Retail', @p1, @p2, @p3, 1, @p4, 337, 600, 50, 100, @p5, @p6, 0)"
        ' Worked values: ImageSize 100 stores ImageHeight 100 and ImageWidth 300 \ 2 = 150;
        ' ImageSize 0 stores 0 for both.
        Exec(LocalDb, insert, cat, "Price board", "board.swf", "board.jpg", "FFCC00", ImageSize, ImageSize * 3 \ 2)
        Exec(LocalDb, insert, cat, "A menu", "menu.swf", "menu.jpg", "00FF00", 0, 0)
        Return cat
    End Function

    ''' <summary>
    ''' Only these columns are set and Status is always 'Active'; tests that need more columns add
    ''' their own UPDATE.
    ''' </summary>
    Private Shared Sub SeedCampaign(id As Integer, name As String, layout As String, adType As String, mediaType As String, file As String)
        Exec(LocalDb, "INSERT INTO Campaign (CampaignID, Status, AdName, Layout, AdType, MediaType, AdFileName) VALUES (@p0, 'Active', @p1, @p2, @p3, @p4, @p5)",
             id, name, layout, adType, mediaType, file)
    End Sub

    ''' <summary>
    ''' Writes a blank PNG of the given size to the temp folder with a "ct_" prefix, overwriting an
    ''' earlier one; only its size matters to the tests.
    ''' </summary>
    Private Shared Function Picture(name As String, w As Integer, h As Integer) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "ct_" & name)
        Using b As New Bitmap(w, h)
            b.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    ''' <summary>
    ''' name is an Object so that DataRow cells can be passed in as they are.
    ''' </summary>
    Private Shared Function ManagerFile(folder As String, name As Object) As String
        Return IO.Path.Combine(Application.StartupPath, "Manager", folder, CStr(name))
    End Function

    ' The program's start, then Content Setup on the toolbar. From here on a timer answers the message
    ' boxes (with Answer, or OK) and the file dialogs (with the next of Files), as a user would.
    Private Sub OpenContentSetup()
        Answering = New Timer With {.Interval = 100}
        AddHandler Answering.Tick, Sub() AnswerDialogs()
        Answering.Start()
        Dim main = Forms.Main
        ' Main is shown and waited for only once per thread; later calls reuse the visible window.
        If Not main.Visible Then
            main.Show()
            ' Waits with WaitFor, with a limit of 60, until both startup timers have stopped.
            Assert.True(WaitFor(Function() Not main.InitialProcessTimer.Enabled AndAlso Not main.StartupTimer.Enabled, 60))
        End If
        main.TSB_ContentSetup.PerformClick()
        Assert.True(Forms.EditContent.Visible)
    End Sub

    ' Content Setup, Add Content, then Next past the welcome page.
    Private Function OpenAddContent() As Global.ixsaVex.AddContent
        OpenContentSetup()
        Forms.EditContent.btnAddContent.PerformClick()
        Dim ac = Forms.AddContent
        NextPage(ac.WizAddContent)
        Return ac
    End Function

    ' Content Setup, Edit on the item's row, then Next past the welcome page.
    Private Function OpenEditContent(id As Integer) As Global.ixsaVex.EditContentEdit
        OpenContentSetup()
        ClickCell(id, "EditCampaignID")
        Dim ec = Forms.EditContentEdit
        Assert.True(ec.Visible)
        NextPage(ec.WizardEditContent)
        Return ec
    End Function

    ' A click on the button column of the item's row in the Content Setup list.
    Private Shared Sub ClickCell(id As Integer, column As String)
        Dim list = Forms.EditContent
        Dim grid = list.CampaignDataGridView
        ' The row is found by its CampaignID value, not by its position.
        Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("CampaignID").Value) = id)
        ' The list's private CellClick handler is called with this column's index and the row's
        ' index, in place of a real mouse click.
        CallPrivate(list, "CampaignDataGridView_CellClick", grid, New DataGridViewCellEventArgs(grid.Columns(column).Index, row.Index))
    End Sub

    Private Sub AnswerDialogs()
        ' Only forms whose InvokeRequired is False, that is forms created on this thread, are
        ' handled, so each test answers only its own windows.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) Not x.InvokeRequired).ToList()
            Dim kind = f.GetType().FullName
            If kind.EndsWith("MessageBoxForm") Then
                ' The box's text is read from its private msgbox_text field.
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                ' Setting DialogResult on the modal form closes it, and the waiting ShowDialog
                ' call returns that value.
                f.DialogResult = If(f.Controls.OfType(Of Button).Any(Function(b) b.Text = "Yes"), Answer, DialogResult.OK)
            ElseIf kind.EndsWith("DialogForm") AndAlso f.Text = "Open" Then
                ' With no path queued, the dialog is cancelled.
                If Files.Count = 0 Then f.DialogResult = DialogResult.Cancel : Continue For
                Dim label = f.Controls.OfType(Of Label).First(Function(l) l.Text = "File name:")
                ' The File name box is taken to be the combo box whose top lies closest to the
                ' label's top.
                f.Controls.OfType(Of ComboBox).OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First().Text = Files.Dequeue()
                f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
            End If
        Next
    End Sub

    ' Closes the forms this thread opened, the main window last (its close question answered Yes).
    Private Sub CloseForms()
        Answer = DialogResult.Yes
        ' OrderBy on the Boolean puts False first, so Main closes after every other form. ToList
        ' copies the list, because closing forms changes OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not x.InvokeRequired).OrderBy(Function(x) TypeOf x Is Global.ixsaVex.Main).ToList()
            f.Close()
        Next
        ' Disposing the timer stops it, so no more dialogs are answered.
        Answering.Dispose()
    End Sub

    Private Shared Sub NextPage(w As Wizard)
        PressWizard(w, "&Next >")
    End Sub

    Private Shared Sub PressWizard(w As Wizard, text As String)
        Dim b = AllControls(w).OfType(Of Button).First(Function(x) x.Text = text)
        ' The Enabled check makes a disabled button fail the test here, instead of the walk going
        ' on from the wrong page.
        Assert.True(b.Enabled)
        b.PerformClick()
    End Sub

    Private Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        ' Depth first, each control before its children, so buttons inside nested panels of the
        ' wizard are found.
        For Each x As Control In c.Controls
            Yield x
            For Each y In AllControls(x)
                Yield y
            Next
        Next
    End Function

End Class
