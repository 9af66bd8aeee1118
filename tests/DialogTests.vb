Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32

' Template import and preview, About, the licence notices and the startup options.
Public Class DialogTests

    ' The program's default form instances (one set per thread).
    Private Shared ReadOnly Property F As Global.ixsaVex.My.MyProject.MyForms
        Get
            Return Global.ixsaVex.My.MyProject.Forms
        End Get
    End Property

    Private Shared ReadOnly Flash As String = Path.Combine(Application.StartupPath, "Manager", "Flash")

    ' ---- Template import (Templates ▸ Add, TemplateAddNew) ----

    <Fact>
    Public Sub Template_import_adds_a_FREETEMPLATE_package()
        Dim zip = MakePackage("SpringTemplatePackage01", ".zip", "FREETEMPLATE", "DlgSpring", "1_Dlg_Spring_Green.swf")
        Dim result = Import(zip, "R3", "")
        Assert.Contains("Templates successfully added", result.Said)
        Assert.Contains("1_Dlg_Spring_Green.swf", result.Listed)
        Assert.Equal(1, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Templates t JOIN TemplateCategory c ON c.TemplateCategoryID = t.TemplateCategoryID " &
                                    "WHERE t.TemplateName = @p0 AND c.CategoryName = @p1 AND t.FileSize = 20", "1_Dlg_Spring_Green.swf", "DlgSpring")))
        Assert.True(File.Exists(Path.Combine(Flash, "1_Dlg_Spring_Green.swf")))
        Assert.True(File.Exists(Path.Combine(Flash, "1_Dlg_Spring_Green.jpg")))
    End Sub

    <Fact>
    Public Sub Template_import_refuses_another_licence_word()
        Dim zip = MakePackage("AutumnTemplatePackage01", ".zip", "SOMEOTHERKEY1", "DlgAutumn", "1_Dlg_Autumn_Red.swf")
        Assert.Contains("Invalid Template License", Import(zip, "R3", "LOC1234567A").Said)
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Templates WHERE TemplateName = @p0", "1_Dlg_Autumn_Red.swf")))
    End Sub

    ' The licence word may also be this location's own ID; the package's suffix may be upper case.
    <Fact>
    Public Sub Template_import_accepts_this_locations_licence_in_a_ZIP()
        Dim zip = MakePackage("WinterTemplatePackage01", ".ZIP", "LOC1234567B", "DlgWinter", "1_Dlg_Winter_Blue.swf")
        Assert.Contains("Templates successfully added", Import(zip, "R3", "LOC1234567B").Said)
        Assert.Equal(1, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Templates WHERE TemplateName = @p0", "1_Dlg_Winter_Blue.swf")))
    End Sub

    ' Add is a licensed feature, and PRO (R2) accounts get the upgrade notice instead.
    <Fact>
    Public Sub Template_add_needs_a_licence_and_PRO_plus()
        OnUi(Sub()
                 Try
                     Exec(LocalDb, "UPDATE Location SET Licensed = 0, FreeDemo = 1, AccountType = 'R3' WHERE LocationID = 1")
                     Dim said = Messages(Sub() ClickAdd())
                     Assert.Contains("This is a PRO Licensed edition feature.", said)
                     Assert.False(Application.OpenForms.OfType(Of Global.ixsaVex.TemplateAddNew).Any())
                     CloseForms()
                     Exec(LocalDb, "UPDATE Location SET Licensed = 1, FreeDemo = 0, AccountType = 'R2' WHERE LocationID = 1")
                     ClickAdd()
                     Assert.True(Application.OpenForms.OfType(Of Global.ixsaVex.UpgradeToProPlus).Any())
                     Assert.False(Application.OpenForms.OfType(Of Global.ixsaVex.TemplateAddNew).Any())
                 Finally
                     CloseForms()
                 End Try
             End Sub)
    End Sub

    ' ---- Template preview (Templates ▸ View, TemplateShowFlash) ----

    <Fact>
    Public Sub Template_view_plays_it_in_the_flash_player()
        Dim player = View("1_Dlg_View_Green.swf", 20, 20).Player
        Assert.EndsWith("1_Dlg_View_Green.swf", player.Movie)
        Assert.True(CBool(GetField(player, "_playing")))
        Assert.Contains("Image = " & Application.StartupPath & "\Manager\Images\Pic1A.jpg", CType(GetField(player, "_variables"), List(Of String)))
    End Sub

    ' A file whose size is not the listed one is not played.
    <Fact>
    Public Sub Template_view_refuses_a_file_of_another_size()
        Dim result = View("1_Dlg_View_Short.swf", 20, 12)
        Assert.Contains("Error displaying this Template", result.Said)
        Assert.Equal("", result.Player.Movie)
    End Sub

    ' ---- About (Help ▸ About) ----

    <Fact>
    Public Sub About_shows_the_registration_and_an_upgrade_key_is_refused()
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = 'LOC1234567C', Email = 'owner@shop.example', Licensed = 1, FreeDemo = 0, AccountType = 'R2', DemoDaysUsed = 0 WHERE LocationID = 1")
        OnUi(Sub()
                 Try
                     Dim about = OpenAbout()
                     Assert.Equal("This product is registered to 'owner@shop.example'.", about.LblRegisteredEmail.Text)
                     Assert.Equal("License Key: LOC1234567C", about.lblLicense.Text)
                     Assert.Equal("Upgrade License", about.btnUnregisterFreeDemo.Text)
                     ' The central licence list has no such key.
                     Dim said = Messages(Sub() about.btnUnregisterFreeDemo.PerformClick())
                     Assert.Contains("Invalid License Number", said)
                     Assert.Equal("R2", Scalar(LocalDb, "SELECT AccountType FROM Location WHERE LocationID = 1"))
                 Finally
                     CloseForms()
                 End Try
             End Sub)
    End Sub

    ' A free-trial key (a "-" in 5th place) is shown until the trial's 31 days are used up.
    <Fact>
    Public Sub About_shows_a_trial_key_until_it_expires()
        OnUi(Sub()
                 Try
                     Exec(LocalDb, "UPDATE Location SET LocUniqueID = 'TRIA-12345X', Email = '', Licensed = 0, FreeDemo = 1, DemoDaysUsed = 31 WHERE LocationID = 1")
                     Assert.Equal("Free Trial License Key: TRIA-12345X", OpenAbout().lblLicense.Text)
                     CloseForms()
                     Exec(LocalDb, "UPDATE Location SET DemoDaysUsed = 32 WHERE LocationID = 1")
                     Dim about = OpenAbout()
                     Assert.Equal("Free Trial License Key: Expired", about.lblLicense.Text)
                     Assert.False(about.btnUnregisterFreeDemo.Visible)
                 Finally
                     CloseForms()
                 End Try
             End Sub)
    End Sub

    ' ---- Notices ----

    ' The start shows the free notice (unlicensed free demo) or the free PRO notice (R2); "continue" opens
    ' the screen Location.HomePage names ("Display.vb" starts the display).
    <Fact>
    Public Sub Notices_continue_to_the_home_page_screen()
        OnUi(Sub()
                 Try
                     For Each state In {"Licensed = 0, FreeDemo = 1, AccountType = 'R3'", "Licensed = 1, FreeDemo = 0, AccountType = 'R2'"}
                         Exec(LocalDb, "UPDATE Location SET HomePage = 'Templates.vb', " & state & " WHERE LocationID = 1")
                         StartMain()
                         Dim notice = Application.OpenForms.Cast(Of Form).Single(Function(x) TypeOf x Is Global.ixsaVex.FreeMessage OrElse TypeOf x Is Global.ixsaVex.FreePROMessage)
                         CallPrivate(notice, "btnFree_Click", notice, EventArgs.Empty)
                         Assert.False(notice.Visible)
                         Assert.True(Application.OpenForms.OfType(Of Global.ixsaVex.Templates).Any(), state)
                         CloseForms()
                     Next
                     Exec(LocalDb, "UPDATE Location SET HomePage = 'Display.vb', Licensed = 0, FreeDemo = 1 WHERE LocationID = 1")
                     StartMain()
                     F.FreeMessage.btnFree.PerformClick()
                     Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of Global.ixsaVex.Display).Any(Function(d) d.Visible), 10))
                 Finally
                     CloseForms()
                 End Try
             End Sub)
    End Sub

    ' With no browser to open the web page, the buttons still do their own steps: Remote Service's Yes
    ' (shown at the start of an R3 copy) stops the offer and closes; the free notice's Purchase closes it.
    <Fact>
    Public Sub Notice_buttons_go_on_when_no_browser_opens_the_page()
        OnUi(Sub()
                 Try
                     Exec(LocalDb, "UPDATE Location SET Licensed = 1, FreeDemo = 0, AccountType = 'R3', ShowRemoteServiceMsg = 1, HomePage = 'HomePage.vb' WHERE LocationID = 1")
                     StartMain()
                     F.RemoteServiceMsg.btnYes.PerformClick()
                     Assert.False(Application.OpenForms.OfType(Of Global.ixsaVex.RemoteServiceMsg).Any())
                     Assert.False(CBool(Scalar(LocalDb, "SELECT ShowRemoteServiceMsg FROM Location WHERE LocationID = 1")))
                     CloseForms()
                     Exec(LocalDb, "UPDATE Location SET Licensed = 0, FreeDemo = 1 WHERE LocationID = 1")
                     StartMain()
                     F.FreeMessage.btnPurchase.PerformClick()
                     Assert.False(Application.OpenForms.OfType(Of Global.ixsaVex.FreeMessage).Any())
                 Finally
                     CloseForms()
                 End Try
             End Sub)
    End Sub

    ' ---- Startup options (Tools ▸ Startup Options, RunAtStart) ----

    ' Writes the machine's Run key (Mono's registry emulation, kept in a temp folder: see RootFact).
    <RootFact>
    Public Sub Startup_options_set_and_clear_the_Run_value()
        Dim store = If(CStr(Type.GetType("Microsoft.Win32.KeyHandler").GetField("machine_store", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)),
                       Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"))
        Assert.StartsWith(Path.GetTempPath(), store)
        Exec(LocalDb, "UPDATE Location SET Licensed = 1, FreeDemo = 0, AccountType = 'R3', ShowRemoteServiceMsg = 0 WHERE LocationID = 1")
        Dim run = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        OnUi(Sub()
                 Try
                     Dim said = Messages(Sub() ClickStartStop())
                     Assert.Contains("The application is set to start at Startup", said)
                     Assert.Equal(Application.StartupPath & "\ixsaVex.exe", Registry.LocalMachine.OpenSubKey(run).GetValue("ixsaVex"))
                     said = Messages(Sub() ClickStartStop())
                     Assert.Contains("The application will not start at Startup", said)
                     Assert.Null(Registry.LocalMachine.OpenSubKey(run).GetValue("ixsaVex"))
                 Finally
                     CloseForms()
                 End Try
             End Sub)
    End Sub

    ' Only PRO+ (R3) and monthly (MP) accounts open the startup options; an unlicensed copy can't change them.
    <Fact>
    Public Sub Startup_options_need_PRO_plus_and_a_licence()
        OnUi(Sub()
                 Try
                     Exec(LocalDb, "UPDATE Location SET Licensed = 1, FreeDemo = 0, AccountType = 'R2' WHERE LocationID = 1")
                     Dim said = Messages(Sub() StartMain().StartupOptionsToolStripMenuItem.PerformClick())
                     Assert.Contains("This feature is available in the PRO+ Edition", said)
                     Assert.False(Application.OpenForms.OfType(Of Global.ixsaVex.RunAtStart).Any())
                     CloseForms()
                     Exec(LocalDb, "UPDATE Location SET Licensed = 0, FreeDemo = 1, AccountType = 'MP' WHERE LocationID = 1")
                     StartMain()
                     F.FreeMessage.btnFree.PerformClick()
                     F.Main.StartupOptionsToolStripMenuItem.PerformClick()
                     Assert.False(F.RunAtStart.btnStartStop.Visible)
                     Assert.Equal("This feature is available in the PRO and PRO+ Licensed versions", F.RunAtStart.lblStartStop.Text)
                 Finally
                     CloseForms()
                 End Try
             End Sub)
    End Sub

    ' ---- helpers ----

    ' A test that runs only as root (the code's administrator check for the machine's Run key). Mono's
    ' registry takes its machine store from MONO_REGISTRY_PATH once, at the process's first registry use
    ' (an HKCU read such as About's counts), so when the tests are found this points it at a temp folder.
    Private Class RootFactAttribute
        Inherits FactAttribute
        Public Sub New()
            If Environment.UserName <> "root" Then
                Skip = "needs root (administrator rights for the machine's Run key)"
            ElseIf Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") Is Nothing Then
                Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), "dialogtests-registry-" & Guid.NewGuid().ToString("N")))
            End If
        End Sub
    End Class

    ' Tools ▸ Startup Options, then its Start/Stop button.
    Private Shared Sub ClickStartStop()
        StartMain().StartupOptionsToolStripMenuItem.PerformClick()
        F.RunAtStart.btnStartStop.PerformClick()
        Assert.False(Application.OpenForms.OfType(Of Global.ixsaVex.RunAtStart).Any())
    End Sub

    ' Help ▸ About.
    Private Shared Function OpenAbout() As Global.ixsaVex.About
        StartMain().AboutToolStripMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of Global.ixsaVex.About).Single()
    End Function

    ' Templates ▸ Add.
    Private Shared Sub ClickAdd()
        StartMain().TSB_Template.PerformClick()
        F.Templates.btnAddTemplate.PerformClick()
    End Sub

    ' Imports the package as a user does: Templates ▸ Add, the package chosen, Finish. Returns what the user
    ' was told and the templates the Templates screen then lists.
    Private Shared Function Import(zip As String, accountType As String, locUniqueID As String) As (Said As List(Of String), Listed As List(Of String))
        Exec(LocalDb, "UPDATE Location SET Licensed = 1, FreeDemo = 0, AccountType = @p0, LocUniqueID = @p1, ShowRemoteServiceMsg = 0 WHERE LocationID = 1", accountType, locUniqueID)
        Dim said As List(Of String) = Nothing, listed As New List(Of String)
        OnUi(Sub()
                 Try
                     ClickAdd()
                     Dim wizard = Application.OpenForms.OfType(Of Global.ixsaVex.TemplateAddNew).Single()
                     ' What btnAddZip's file dialog hands on.
                     SetField(wizard, "xZippedFile", zip)
                     SetField(wizard, "xZippedFileName", Path.GetFileName(zip))
                     said = Messages(Sub() CallPrivate(wizard, "WizardAddTemplate_FinishButtonClick", wizard.WizardAddTemplate, EventArgs.Empty))
                     For Each screen In Application.OpenForms.OfType(Of Global.ixsaVex.Templates)
                         listed.AddRange(screen.DsTemplatesDataSet.Templates.Rows.Cast(Of DataRow).Select(Function(t) t("TemplateName").ToString))
                     Next
                 Finally
                     CloseForms()
                     Directory.Delete(Path.GetDirectoryName(zip), True)
                 End Try
             End Sub)
        Return (said, listed)
    End Function

    ' A template package as the code reads it: a password zip holding a folder named as the zip, with
    ' LicenseFile.txt (licence|email|package|category), DataFile.txt (one line per template), the .swf and its screenshot.
    Private Shared Function MakePackage(name As String, suffix As String, licence As String, category As String, swf As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "dialogtests-" & Guid.NewGuid().ToString("N"))
        Dim pkg = Path.Combine(dir, name)
        Dim jpg = Path.ChangeExtension(swf, ".jpg")
        Directory.CreateDirectory(pkg)
        File.WriteAllText(Path.Combine(pkg, "LicenseFile.txt"), licence & "|owner@shop.example|PKG01|" & category & vbCrLf)
        File.WriteAllText(Path.Combine(pkg, "DataFile.txt"), String.Join("|", category, category & " sale", "1", swf, jpg, "Green", "15", "20", "360", "640", "50", "100", "200", "300") & vbCrLf)
        File.WriteAllBytes(Path.Combine(pkg, swf), New Byte(19) {})
        File.WriteAllBytes(Path.Combine(pkg, jpg), New Byte(9) {})
        Using p = Process.Start(New ProcessStartInfo("zip", "-q -r -P YOUR_TEMPLATE_PACKAGE_PASSWORD " & name & suffix & " " & name) With {.WorkingDirectory = dir, .UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        Return Path.Combine(dir, name & suffix)
    End Function

    ' A template listed with listedSize, its file fileSize bytes; Templates ▸ View on its row. Returns the
    ' preview's player and what the user was told.
    Private Shared Function View(swf As String, listedSize As Integer, fileSize As Integer) As (Player As AxShockwaveFlashObjects.AxShockwaveFlash, Said As List(Of String))
        Exec(LocalDb, "INSERT INTO TemplateCategory (CategoryName, BelongsToLogin) VALUES ('DlgView', 'Local')")
        Exec(LocalDb, "UPDATE Location SET Licensed = 1, FreeDemo = 0, AccountType = 'R3', ShowRemoteServiceMsg = 0 WHERE LocationID = 1")
        Dim category = CInt(Scalar(LocalDb, "SELECT MAX(TemplateCategoryID) FROM TemplateCategory WHERE CategoryName = 'DlgView'"))
        Exec(LocalDb, "INSERT INTO Templates (Type, BelongsToLogin, ServiceType, Category, TemplateCategoryID, Description, Items, TemplateName, TemplateImage, FileSize, Active, Licensed) " &
             "VALUES ('Flash', 'Local', 'Pro', 'DlgView', @p0, 'View test', 1, @p1, 'x.jpg', @p2, 'Y', 1)", category, swf, listedSize)
        Dim rowID = CInt(Scalar(LocalDb, "SELECT MAX(RowID) FROM Templates WHERE TemplateName = @p0", swf))
        File.WriteAllBytes(Path.Combine(Flash, swf), New Byte(fileSize - 1) {})
        Dim player As AxShockwaveFlashObjects.AxShockwaveFlash = Nothing, said As List(Of String) = Nothing
        OnUi(Sub()
                 Try
                     StartMain().TSB_Template.PerformClick()
                     F.Templates.cbTemplateCategory.SelectedValue = category
                     Dim grid = F.Templates.TemplatesDataGridView
                     Dim row = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells(F.Templates.RowIDDataGridViewTextBoxColumn.Index).Value) = rowID)
                     said = Messages(Sub() CallPrivate(F.Templates, "TemplatesDataGridView_CellClick", grid, New DataGridViewCellEventArgs(F.Templates.ViewTemplateRowID.Index, row.Index)))
                     player = F.TemplateShowFlash.AxShockwaveFlash1
                 Finally
                     CloseForms()
                 End Try
             End Sub)
        Return (player, said)
    End Function

    ' Runs body, answering every message box it puts up; returns their texts.
    Private Shared Function Messages(body As Action) As List(Of String)
        Dim said As New List(Of String)
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                        said.Add(CStr(GetField(box, "msgbox_text")))
                                        box.Close()
                                    Next
                                End Sub
        answer.Start()
        Try
            body()
        Finally
            answer.Dispose()
        End Try
        Return said
    End Function

    ' Starts the program's main window (once per thread) and waits for its start to end.
    Private Shared Function StartMain() As Global.ixsaVex.Main
        Dim main = F.Main
        If Not main.Visible Then
            Messages(Sub()
                         main.Show()
                         Assert.True(WaitFor(Function() Not main.InitialProcessTimer.Enabled AndAlso Not main.StartupTimer.Enabled, 60))
                     End Sub)
        End If
        Return main
    End Function

    ' Closes the forms this thread opened, the main window last (answering its close question).
    Private Shared Sub CloseForms()
        Messages(Sub()
                     For Each form In Application.OpenForms.Cast(Of Form).Where(Function(f) Not f.InvokeRequired).OrderBy(Function(f) TypeOf f Is Global.ixsaVex.Main).ToList()
                         form.Close()
                     Next
                 End Sub)
    End Sub

    Private Shared Function GetField(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    Private Shared Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(target, value)
    End Sub

End Class
