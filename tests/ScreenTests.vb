Imports System.Drawing
Imports System.Windows.Forms
Imports ixsaVex

''' <summary>
''' UI tests of screen setup: each test resets the location rows with StoreSchedule, starts the
''' program through WithMain, drives ScreenDetails and the EditScreenEdit wizard by clicking their
''' controls, then checks the captured message-box texts and the stored Location rows.
''' </summary>
Public Class ScreenTests

    ' Location 1: a licensed R3 screen, Remote Service off, Monday on with 08:00-08:30, Tuesday off.
    Private Shared Sub StoreSchedule()
        ' Every column the tests read back is set here, so each test starts from the same row
        ' whatever an earlier test saved.
        Exec(LocalDb, "UPDATE Location SET Licensed = 1, FreeDemo = 0, AccountType = 'R3', isActive = 0, RemoteService = 0, " &
             "ShowRemoteServiceMsg = 0, HomePage = '', LocationName = @p0, Address1 = @p1, City = '', ShowTime = 1, TimeStyle = '24H', " &
             "TimeSize = 'L', TimePosition = 'BL', Monday = 1, Tuesday = 0, Mo0800_0830 = 1, Mo0830_0900 = 0, Tu0800_0830 = 0 " &
             "WHERE LocationID = 1", "Front Window", "1 Main St")
        ' A blank LocUniqueID marks screen 2 as unregistered; the second-screen test sets an ID
        ' itself and blanks it again afterwards.
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = '', LocationName = '' WHERE LocationID = 2")
    End Sub

    ' Runs body on a UI thread with the program started; every message box is closed as it appears
    ' and its text kept. The program and its windows are closed whatever the body does.
    Private Shared Sub WithMain(body As Action(Of Main, List(Of String)))
        OnUi(Sub()
                 Dim texts As New List(Of String)
                 ' A Windows Forms timer ticks through the message loop, which a modal message box
                 ' keeps pumping, so boxes shown inside body are still found and closed.
                 Dim t As New Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        ' ToList takes a snapshot first, because closing a form
                                        ' changes Application.OpenForms during the loop.
                                        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                            ' The text is read from a non-public field by
                                            ' reflection; a box type without that field makes
                                            ' GetField return Nothing and this line throw.
                                            texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                                            f.Close()
                                        Next
                                    End Sub
                 t.Start()
                 ' The default instance from My.Forms is the same Main object that the program's
                 ' own code reaches.
                 Dim m = Global.ixsaVex.My.MyProject.Forms.Main
                 Try
                     m.Show()
                     ' body runs only once the program has opened its HomePage form.
                     Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of HomePage).Any(), 60))
                     body(m, texts)
                 Finally
                     ' Main is closed before the timer stops, so a message box raised while
                     ' closing is still dismissed.
                     m.Close()
                     t.Stop()
                 End Try
             End Sub)
    End Sub

    ''' <summary>
    ''' Waits for a form of type T to open and returns the first one; if none appears in time, the
    ''' assertion fails the test.
    ''' </summary>
    Private Shared Function Open(Of T As Form)() As T
        Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of T).Any(), 10))
        Return Application.OpenForms.OfType(Of T).First()
    End Function

    Private Shared Function IsOn(box As PictureBox) As Boolean
        ' A day or slot picture counts as on when its pixel at (7,7) has a green value above 100.
        Return CType(box.Image, Bitmap).GetPixel(7, 7).G > 100
    End Function

    ' The wizard's own Next button (Finish on the last page, or at once when finish is set).
    Private Shared Sub ClickNext(ed As EditScreenEdit, Optional finish As Boolean = False)
        ' Wizard buttons sit below nested containers, so the whole control tree is collected, not
        ' just the direct children.
        Dim all = New List(Of Control)
        ' walk calls itself through the captured variable, which already holds the lambda when the
        ' first nested call runs.
        Dim walk As Action(Of Control) = Sub(c)
                                             all.Add(c)
                                             For Each x As Control In c.Controls
                                                 walk(x)
                                             Next
                                         End Sub
        walk(ed.WizardEditScreen)
        ' And binds tighter than OrElse, so this reads (Next And Not finish) OrElse Finish; with
        ' finish False, whichever of the two is visible and enabled is clicked; with finish True,
        ' only Finish qualifies, and First throws if it is missing.
        all.OfType(Of Button).First(Function(b) b.Visible AndAlso b.Enabled AndAlso (b.Text = "&Next >" And Not finish OrElse b.Text = "&Finish")).PerformClick()
    End Sub

    <Fact>
    Public Sub ScreenDetails_shows_the_stored_schedule_and_Edit_opens_the_wizard()
        StoreSchedule()
        WithMain(Sub(m, texts)
                     ' The toolbar button opens ScreenDetails, which Open then waits for.
                     m.TSB_ScreenSetup.PerformClick()
                     Dim sd = Open(Of ScreenDetails)()
                     ' Contains is used because the button text carries the name among other text.
                     Assert.Contains("Front Window", sd.btnEditLocation.Text)
                     Assert.True(IsOn(sd.pbMonday))
                     Assert.False(IsOn(sd.pbTuesday))
                     Assert.True(IsOn(sd.pb0800_0830_Mo))
                     Assert.False(IsOn(sd.pb0830_0900_Mo))
                     Assert.False(IsOn(sd.pb0800_0830_Tu))
                     sd.btnEditLocation.PerformClick()
                     Dim ed = Open(Of EditScreenEdit)()
                     Assert.Equal("Front Window", ed.tbScreenName.Text)
                     Assert.Equal("1 Main St", ed.tbAdd1.Text)
                     ' Opening the wizard also closes ScreenDetails.
                     Assert.False(Application.OpenForms.OfType(Of ScreenDetails).Any())
                 End Sub)
    End Sub

    <Fact>
    Public Sub Wizard_shows_stored_clock_and_slots_and_Finish_saves_the_changes()
        StoreSchedule()
        WithMain(Sub(m, texts)
                     m.EditScreenAction()
                     Dim ed = Open(Of EditScreenEdit)()
                     ClickNext(ed)                                    ' welcome
                     ed.tbScreenName.Text = "Joe's Lobby"
                     ClickNext(ed)                                    ' screen name
                     ed.tbLocName.Text = "Joe's Diner"
                     ClickNext(ed)                                    ' location details
                     ' Three clicks (welcome, name, location details) reach the clock page, which
                     ' must show the stored 24H, L, BL settings.
                     Assert.Equal(ed.SetTimeDisplay.PageIndex, ed.WizardEditScreen.CurrentPageIndex)
                     Assert.True(ed.rbShowTimeY.Checked)
                     Assert.True(ed.rbTimeStyle24H.Checked)
                     Assert.True(ed.rbTimeSizeL.Checked)
                     Assert.True(ed.rbTimePositionBL.Checked)
                     ed.rbTimeStyle12H.Checked = True
                     ed.rbTimePositionTR.Checked = True
                     ClickNext(ed)                                    ' clock
                     Assert.True(ed.cbMonday.Checked)
                     Assert.False(ed.cbTuesday.Checked)
                     ed.cbTuesday.Checked = True
                     ClickNext(ed)                                    ' working days
                     ' The 17th half-hour of the day starts at 08:00 (16 slots before it), so
                     ' cbMo17 is Mo0800_0830 and cbMo18 is Mo0830_0900, as the row checks below
                     ' confirm.
                     Assert.True(ed.cbMo17.Checked)
                     Assert.False(ed.cbMo18.Checked)
                     ed.cbMo17.Checked = False
                     ed.cbMo18.Checked = True
                     ClickNext(ed)                                    ' Monday
                     ed.cbTu17.Checked = True
                     ' With the Monday click, seven day pages in all; the thirteenth click overall
                     ' lands on WizFinish.
                     For i = 1 To 6                                   ' Tuesday to Sunday
                         ClickNext(ed)
                     Next
                     Assert.Equal(ed.WizFinish.PageIndex, ed.WizardEditScreen.CurrentPageIndex)
                     ClickNext(ed)                                    ' Finish
                     ' Only one box appears, so no warning was shown anywhere on the walk.
                     Assert.Equal({"Screen was successfully setup"}, texts.ToArray())

                     Dim row = Rows(LocalDb, "SELECT * FROM Location WHERE LocationID = 1").Rows(0)
                     Assert.Equal("Joe's Lobby", row("LocationName"))
                     ' The location-details text box is saved to the BusinessName column.
                     Assert.Equal("Joe's Diner", row("BusinessName"))
                     Assert.Equal("1 Main St", row("Address1"))
                     Assert.Equal("12H", row("TimeStyle"))
                     Assert.Equal("TR", row("TimePosition"))
                     Assert.Equal("L", row("TimeSize"))
                     ' Neither StoreSchedule nor the wizard sets TimeFont; the saved row is
                     ' expected to carry Arial.
                     Assert.Equal("Arial", row("TimeFont"))
                     Assert.True(CBool(row("ShowTime")))
                     Assert.True(CBool(row("Tuesday")))
                     Assert.False(CBool(row("Mo0800_0830")))
                     Assert.True(CBool(row("Mo0830_0900")))
                     Assert.True(CBool(row("Tu0800_0830")))
                     ' The unregistered second screen is left as it was.
                     Assert.Equal("", Scalar(LocalDb, "SELECT LocationName FROM Location WHERE LocationID = 2"))

                     ' After Finish the program reopens ScreenDetails, which must show the saved
                     ' schedule.
                     Dim sd = Open(Of ScreenDetails)()
                     Assert.Contains("Joe's Lobby", sd.btnEditLocation.Text)
                     Assert.True(IsOn(sd.pbTuesday))
                     Assert.False(IsOn(sd.pb0800_0830_Mo))
                     Assert.True(IsOn(sd.pb0830_0900_Mo))
                     Assert.True(IsOn(sd.pb0800_0830_Tu))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Screen_name_shorter_than_four_characters_is_refused()
        StoreSchedule()
        WithMain(Sub(m, texts)
                     m.EditScreenAction()
                     Dim ed = Open(Of EditScreenEdit)()
                     ClickNext(ed)
                     ed.tbScreenName.Text = "Abc"
                     ClickNext(ed)
                     ' Three characters are refused and four are accepted, so four is the lower
                     ' bound.
                     Assert.Equal({"Title must contain between 4 and 45 characters"}, texts.ToArray())
                     ' The wizard stays on the name page after the refusal.
                     Assert.Equal(ed.ScreenName.PageIndex, ed.WizardEditScreen.CurrentPageIndex)
                     ed.tbScreenName.Text = "Abcd"
                     ClickNext(ed)
                     Assert.Equal(ed.LocationDetails.PageIndex, ed.WizardEditScreen.CurrentPageIndex)
                 End Sub)
        ' No Finish was clicked, so the stored name is untouched after the program closes.
        Assert.Equal("Front Window", Scalar(LocalDb, "SELECT LocationName FROM Location WHERE LocationID = 1"))
    End Sub

    ' Remote Service Management (and the monthly plan) keep the screen settings on the web site.
    <Fact>
    Public Sub Edit_is_refused_while_Remote_Service_is_active()
        StoreSchedule()
        WithMain(Sub(m, texts)
                     ' R3 is tried first and MP second, so texts(0) and texts(1) below hold their
                     ' refusals in that order.
                     For Each account In {"R3", "MP"}
                         ' The count taken before the click lets the wait notice only the new
                         ' message.
                         Dim before = texts.Count
                         Exec(LocalDb, "UPDATE Location SET isActive = 1, AccountType = @p0 WHERE LocationID = 1", account)
                         m.TSB_ScreenSetup.PerformClick()
                         ' ScreenDetails is reopened from the toolbar each pass, because the Edit
                         ' click ends in a refusal, not in the wizard.
                         Open(Of ScreenDetails)().btnEditLocation.PerformClick()
                         Assert.True(WaitFor(Function() texts.Count > before, 5))
                         Assert.False(Application.OpenForms.OfType(Of EditScreenEdit).Any())
                     Next
                     Assert.Contains("Remote Service Management", texts(0))
                     Assert.Contains("Monthly Service Plan", texts(1))
                 End Sub)
    End Sub

    ' A registered second screen (its ID longer than 9 characters) is written with the first.
    <Fact>
    Public Sub Finish_writes_the_second_screen_only_when_it_is_registered()
        StoreSchedule()
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = '1234567890' WHERE LocationID = 2")
        WithMain(Sub(m, texts)
                     m.EditScreenAction()
                     Dim ed = Open(Of EditScreenEdit)()
                     ClickNext(ed)
                     ed.tbScreenName.Text = "Both Sides"
                     ' With the welcome click, 13 clicks in all, the same walk as the wizard test,
                     ' ending on Finish.
                     For i = 1 To 12
                         ClickNext(ed)
                     Next
                     Assert.Equal({"Both Screens were successfully setup"}, texts.ToArray())
                 End Sub)
        Assert.Equal("Both Sides", Scalar(LocalDb, "SELECT LocationName FROM Location WHERE LocationID = 2"))
        ' Screen 2 receives screen 1's Monday 08:00-08:30 slot, not only its name.
        Assert.True(CBool(Scalar(LocalDb, "SELECT Mo0800_0830 FROM Location WHERE LocationID = 2")))
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = '', LocationName = '' WHERE LocationID = 2")
    End Sub

    ' An R2 account sees its settings but may not switch the clock on or change the schedule.
    <Fact>
    Public Sub R2_account_gets_the_clock_off_and_a_locked_schedule()
        StoreSchedule()
        WithMain(Sub(m, texts)
                     ' The account type is changed before EditScreenAction, so the wizard reads R2
                     ' when it opens.
                     Exec(LocalDb, "UPDATE Location SET AccountType = 'R2' WHERE LocationID = 1")
                     m.EditScreenAction()
                     Dim ed = Open(Of EditScreenEdit)()
                     ' Three clicks reach the clock page, which must show the clock off and
                     ' locked.
                     For i = 1 To 3
                         ClickNext(ed)
                     Next
                     Assert.True(ed.rbShowTimeN.Checked)
                     Assert.False(ed.rbShowTimeY.Enabled)
                     ClickNext(ed)
                     Assert.False(ed.cbTuesday.Enabled)
                     ClickNext(ed)
                     Assert.False(ed.cbMo17.Enabled)
                     ' Finish is clicked straight from the Monday page, without walking the
                     ' remaining days.
                     ClickNext(ed, finish:=True)
                 End Sub)
        Dim row = Rows(LocalDb, "SELECT ShowTime, Monday, Mo0800_0830 FROM Location WHERE LocationID = 1").Rows(0)
        Assert.False(CBool(row("ShowTime")))
        ' ShowTime is saved off although StoreSchedule stored 1, while the Monday schedule is
        ' kept.
        Assert.True(CBool(row("Monday")) And CBool(row("Mo0800_0830")))
    End Sub

    ' A screen never named is not written by a Finish before the name page.
    <Fact>
    Public Sub Finish_without_a_screen_name_writes_nothing()
        StoreSchedule()
        ' A blank name is the screen never named that the Finish must not write.
        Exec(LocalDb, "UPDATE Location SET LocationName = '' WHERE LocationID = 1")
        ' The ES_EditScreen log count before and after shows whether an edit was logged.
        Dim edits = Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = 'ES_EditScreen'")
        WithMain(Sub(m, texts)
                     m.EditScreenAction()
                     ' Finish is clicked from the welcome page, before the name page is ever
                     ' reached.
                     ClickNext(Open(Of EditScreenEdit)(), finish:=True)
                     Assert.Equal({"Screen was not setup, due to insufficient information."}, texts.ToArray())
                 End Sub)
        Assert.Equal(edits, Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = 'ES_EditScreen'"))
    End Sub

    ' A Finish whose database cannot be opened reports that nothing was saved, and logs no edit.
    <Fact>
    Public Sub Finish_that_cannot_reach_the_database_does_not_report_success()
        StoreSchedule()
        Dim edits = Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = 'ES_EditScreen'")
        ' LocalDb holds the connection string that the setting is restored to.
        Dim db = LocalDb
        WithMain(Sub(m, texts)
                     m.EditScreenAction()
                     Dim ed = Open(Of EditScreenEdit)()
                     ClickNext(ed)
                     ed.tbScreenName.Text = "Never Saved"
                     ClickNext(ed)
                     ' Only Finish's own save uses the unreachable server; the 2-second timeout
                     ' makes it fail quickly.
                     Global.ixsaVex.My.MySettings.Default("ixsaVexConnectionString") = "Data Source=127.0.0.1,1;Connect Timeout=2"
                     Try
                         ClickNext(ed, finish:=True)
                     Finally
                         Global.ixsaVex.My.MySettings.Default("ixsaVexConnectionString") = db
                     End Try
                     Assert.Equal({"Screen was not setup, due to an error while saving."}, texts.ToArray())
                 End Sub)
        Assert.Equal("Front Window", Scalar(LocalDb, "SELECT LocationName FROM Location WHERE LocationID = 1"))
        ' An unchanged count shows that the failed save logged no edit.
        Assert.Equal(edits, Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = 'ES_EditScreen'"))
    End Sub

End Class
