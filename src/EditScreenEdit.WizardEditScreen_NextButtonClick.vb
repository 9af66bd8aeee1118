Imports System.Data.OleDb
Imports KellermanSoftware.ThemedWizard

Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles Next for every page of WizardEditScreen. Each branch runs for the page being left.
    ''' It copies that page's controls into the x fields, then fills the controls of the following
    ''' page from the x fields. After the title page, this handler fixes the route rather than the
    ''' wizard's own page order: LocationDetails, SetTimeDisplay, WorkingDays, Monday through
    ''' Sunday, then WizFinish.
    ''' </summary>
    Private Sub WizardEditScreen_NextButtonClick(ByVal sender As KellermanSoftware.ThemedWizard.Wizard, ByVal args As KellermanSoftware.ThemedWizard.WizardNextButtonClickEventArgs) Handles WizardEditScreen.NextButtonClick


        ' An ElseIf chain stops testing conditions once one branch has run. Setting
        ' CurrentPageIndex inside a branch therefore never lets a later branch run in the same
        ' click, so one click moves exactly one page and saves exactly one page's controls.
        If WizardEditScreen.CurrentPageIndex = ScreenName.PageIndex Then
            ' Both bounds are inclusive: 4 and 45 characters pass, 3 and 46 fail. Length counts
            ' every character as typed, spaces included, so four spaces pass. The text is stored
            ' as typed; apostrophes need no escaping, since the save sends it as a parameter.
            If tbScreenName.Text.Length < 4 Or tbScreenName.Text.Length > 45 Then
                ' MessageBox.Show waits until the user closes the box, so the Cancel flag below is
                ' set only after the message is dismissed. For example, "Lot" has length 3, fails
                ' the first test and shows this message, while "Gate A" has length 6 and passes
                ' without one.
                System.Windows.Forms.MessageBox.Show("Title must contain between 4 and 45 characters")
                ' Cancel keeps the wizard on the title page. This branch never sets
                ' CurrentPageIndex, so when the title passes, the wizard's own Next handling picks
                ' the page that follows. It is the only branch that leaves the move to the wizard.
                args.Cancel = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = LocationDetails.PageIndex Then
            ' Cancel keeps the wizard from making its own move, so the user lands on the page
            ' chosen on the next line. Every branch after the title page uses this pair; without
            ' the assignment the user would stay on the page just left.
            args.Cancel = True
            ' From LocationDetails the next page is always SetTimeDisplay, whatever position that
            ' page has in the wizard. The rest of this branch fills SetTimeDisplay's controls
            ' within the same click.
            WizardEditScreen.CurrentPageIndex = SetTimeDisplay.PageIndex

            ' The location name comes from the title box, not from a box on this page, and it is
            ' read only here. A title edited later reaches xLocationName only when Next is pressed
            ' on LocationDetails again. Unlike the fields below, it gets no single-space fallback.
            xLocationName = tbScreenName.Text.ToString()

            ' An empty box is stored as one space, never as an empty string, and the same rule
            ' holds for every location field down to xEmail. Only a length of zero triggers it, so
            ' text made only of spaces is kept as typed.
            If Len(tbLocName.Text.ToString()) > 0 Then
                ' tbLocName feeds xBusinessName, while xLocationName above comes from the title
                ' box, so the two are never taken from the same control. A typed value such as
                ' "North Depot" is stored exactly, leading and trailing spaces included.
                xBusinessName = tbLocName.Text.ToString()
            Else
                ' The fallback has length 1, so any later Len(...) > 0 test on xBusinessName
                ' treats it as filled. This handler never copies xBusinessName back into
                ' tbLocName, so this code never puts the space on the page.
                xBusinessName = " "
            End If

            ' The contact, address, city, state, zip, phone and email boxes each get the same
            ' two-way test, and none is checked here for format or content, so whatever text the
            ' box holds is stored.
            If Len(tbContactPerson.Text.ToString()) > 0 Then
                xContactPerson = tbContactPerson.Text.ToString()
            Else
                xContactPerson = " "
            End If

            ' tbAdd1 and tbAdd2 map to xAddress1 and xAddress2 in that order. Swapping the box
            ' names here would swap the two address lines in the fields.
            If Len(tbAdd1.Text.ToString()) > 0 Then
                xAddress1 = tbAdd1.Text.ToString()
            Else
                xAddress1 = " "
            End If

            If Len(tbAdd2.Text.ToString()) > 0 Then
                xAddress2 = tbAdd2.Text.ToString()
            Else
                xAddress2 = " "
            End If

            If Len(tbCity.Text.ToString()) > 0 Then
                xCity = tbCity.Text.ToString()
            Else
                xCity = " "
            End If

            If Len(tbState.Text.ToString()) > 0 Then
                xState = tbState.Text.ToString()
            Else
                xState = " "
            End If

            ' The zip code is kept as text, so a value with leading zeros such as "01234" keeps
            ' them. Nothing in this branch converts it to a number.
            If Len(tbZip.Text.ToString()) > 0 Then
                xZip = tbZip.Text.ToString()
            Else
                xZip = " "
            End If

            ' The phone box is stored in xTel, whose name differs from the box name. No digit or
            ' format check is made, so text such as "ext. 12" is stored as typed.
            If Len(tbPhone.Text.ToString()) > 0 Then
                xTel = tbPhone.Text.ToString()
            Else
                xTel = " "
            End If

            ' No check for an @ sign or a domain is made. Any non-empty text in tbEmail is stored
            ' as typed.
            If Len(tbEmail.Text.ToString()) > 0 Then
                xEmail = tbEmail.Text.ToString()
            Else
                xEmail = " "
            End If

            ' For an R2 account the clock is forced off before the radio buttons below are set
            ' from xShowTime, so No is always the checked radio for R2. The order matters. If this
            ' block came after the radio setup, the radios would show the stored value while
            ' xShowTime had already become False.
            If xAccountType = "R2" Then
                ' Only the exact string "R2" triggers this block; another account type, such as
                ' "R1", leaves the radios and boxes undisabled by every R2 block in this handler.
                ' The field itself is changed, not only the radios, so an R2 account whose stored
                ' xShowTime was True has False in the field from this click on, before
                ' SetTimeDisplay is ever left.
                xShowTime = False
                ' Both radios are disabled so an R2 user cannot switch the clock on. When Next is
                ' pressed on SetTimeDisplay, the checked No radio writes False back into
                ' xShowTime. This handler only ever sets Enabled to False on these radios, never
                ' back to True.
                rbShowTimeY.Enabled = False
                rbShowTimeN.Enabled = False
                ' This handler only makes lblR2SetTimeDisplay visible and never hides it again.
                ' The same holds for every lblR2 label below.
                lblR2SetTimeDisplay.Visible = True
            End If

            'Set SetTimeDisplay screen clock features
            If xShowTime = True Then
                ' Exactly one of the Yes and No radios ends up checked. The two Ifs set each radio
                ' from the same field, so the result does not depend on the radios sharing a
                ' group.
                rbShowTimeY.Checked = True
            Else
                ' Yes is cleared explicitly rather than left to the No radio below. If Yes was
                ' still checked from an earlier visit and xShowTime is now False, Yes is reset
                ' here.
                rbShowTimeY.Checked = False
            End If

            If xShowTime = False Then
                ' With xShowTime True, the first If checks Yes and this one clears No. With False,
                ' the first clears Yes and this one checks No. These are the only two outcomes.
                rbShowTimeN.Checked = True
            Else
                rbShowTimeN.Checked = False
            End If

            Dim sampleSize As Size
            Dim samplePoint As Point

            ' The four option groups follow xShowTime as it stands when the page is entered. This
            ' handler does not update them when the user flips the Yes/No radio on the page
            ' itself.
            If xShowTime = False Then
                ' A disabled group box disables its radios but does not clear them. Their Checked
                ' values still reach the SetTimeDisplay save, so with xShowTime False and
                ' xTimeSize "M" that save writes "M" back unchanged.
                gbTimeStyle.Enabled = False
                gbTimeSize.Enabled = False
                gbTimePosition.Enabled = False
                gbTimeColors.Enabled = False
            Else
                ' For R2 accounts this Else is never reached, because xShowTime was forced to
                ' False above. Only non-R2 accounts with the clock on get enabled option groups.
                gbTimeStyle.Enabled = True
                gbTimeSize.Enabled = True
                gbTimePosition.Enabled = True
                gbTimeColors.Enabled = True
            End If

            ' Only S, M and L are recognised. Any other value checks no size radio and leaves
            ' lblSample at whatever size and position it already had.
            If xTimeSize = "S" Then
                ' Unlike the Yes and No pair, the size radios are only ever set to True here,
                ' never to False. Clearing the previously checked size therefore relies on the
                ' three radios sharing a container.
                rbTimeSizeS.Checked = True
                'sample Label size
                'Width: 60, 80, 120
                'Height: 18, 24, 36
                lblSample.Size = New Size(60, 18)
                ' Each size keeps the sample's horizontal centre at x = 270: 240 + 60/2, 230 +
                ' 80/2 and 210 + 120/2 all give 270. A new size stays centred if its left edge is
                ' 270 minus half its width. Vertically the centres are 274, 277 and 278, so the
                ' top edge does not follow the same rule.
                lblSample.Location = New Point(240, 265)
            End If

            If xTimeSize = "M" Then
                rbTimeSizeM.Checked = True
                ' All three sizes keep the same 10 to 3 ratio of width to height, since 60/18,
                ' 80/24 and 120/36 all equal 10/3. Medium is 4/3 of small in both directions.
                lblSample.Size = New Size(80, 24)
                lblSample.Location = New Point(230, 265)
            End If

            If xTimeSize = "L" Then
                rbTimeSizeL.Checked = True
                ' Large is twice the small label in each direction and four times its area: 120 ×
                ' 36 = 4,320 square pixels against 60 × 18 = 1,080.
                lblSample.Size = New Size(120, 36)
                ' Large is the only size whose top edge moves up, from 265 to 260, which keeps the
                ' taller 36-pixel sample at roughly the same height as the smaller ones.
                lblSample.Location = New Point(210, 260)
            End If

            ' Only the exact value "12H" selects the 12-hour radio. The next test catches every
            ' other value, so the 24-hour style is the fallback for any unrecognised style, and
            ' one of the two style radios always ends up checked.
            If xTimeStyle = "12H" Then
                ' Any value that is not exactly "12H", for example "24H" or "12", skips this radio
                ' and is caught by the test below.
                rbTimeStyle12H.Checked = True
            End If

            If xTimeStyle <> "12H" Then
                rbTimeStyle24H.Checked = True
            End If

            ' As with size, only TL, TR, BL and BR check a radio. Any other value leaves the
            ' position radios as they were, and the save on the next click then keeps the old
            ' code.
            If xTimePosition = "TL" Then
                ' The four position tests are separate Ifs, not ElseIfs, but the codes all differ,
                ' so at most one matches. For example, "BR" fails the first three tests and checks
                ' rbTimePositionBR.
                rbTimePositionTL.Checked = True
            End If

            If xTimePosition = "TR" Then
                rbTimePositionTR.Checked = True
            End If

            If xTimePosition = "BL" Then
                rbTimePositionBL.Checked = True
            End If

            If xTimePosition = "BR" Then
                rbTimePositionBR.Checked = True
            End If

            ' ColorTranslator.FromHtml accepts HTML colour notation such as "#FF0000" or a known
            ' colour name such as "Red". The colours are applied only to the sample label. This
            ' handler reads xTimeBackColor and xTimeTextColor but never writes them.
            lblSample.BackColor = Drawing.ColorTranslator.FromHtml(xTimeBackColor)
            ' If FromHtml cannot parse a value it throws, and this handler catches nothing. By
            ' then the page index and every control above have already been set on this click.
            ' BackColor is assigned before ForeColor, so a bad text colour still leaves the new
            ' background in place.
            lblSample.ForeColor = Drawing.ColorTranslator.FromHtml(xTimeTextColor)

        ElseIf WizardEditScreen.CurrentPageIndex = SetTimeDisplay.PageIndex Then
            ' SetTimeDisplay always leads to WorkingDays. The wizard's own move is cancelled as in
            ' the branch above.
            args.Cancel = True
            ' In this handler WorkingDays is reached only from SetTimeDisplay, so the working-day
            ' boxes below are filled only on this path.
            WizardEditScreen.CurrentPageIndex = WorkingDays.PageIndex

            ' Each field below is assigned only when its radio is checked. If no radio in a group
            ' is checked, the field keeps its previous value instead of being cleared. For
            ' example, an unrecognised stored size leaves all three size radios clear on entry,
            ' and that value then survives this save unchanged.
            If rbShowTimeY.Checked = True Then
                ' The No test runs after the Yes test, so if both radios read as checked,
                ' xShowTime ends False. If neither is checked, xShowTime keeps the value it had on
                ' entry, which for R2 is the forced False.
                xShowTime = True
            End If

            If rbShowTimeN.Checked = True Then
                xShowTime = False
            End If

            ' Either style radio writes its own code, so xTimeStyle leaves this page as "12H" or
            ' "24H" as long as one of the two is checked. A stored value other than these was
            ' shown as 24-hour on entry, so it is replaced with "24H" here unless the user picks
            ' 12-hour.
            If rbTimeStyle12H.Checked = True Then
                ' The 24-hour test runs second, so "24H" is stored if both style radios read as
                ' checked.
                xTimeStyle = "12H"
            End If

            If rbTimeStyle24H.Checked = True Then
                xTimeStyle = "24H"
            End If

            ' The size and position codes written here are the strings the LocationDetails branch
            ' tests for, so a round trip through the page keeps them. Renaming a code means
            ' changing both places, or the page opens next time with no radio checked.
            If rbTimeSizeS.Checked = True Then
                ' Sizes are tested in the order S, M, L. If more than one radio reads as checked,
                ' the last match is stored, so L wins over M and S.
                xTimeSize = "S"
            End If

            If rbTimeSizeM.Checked = True Then
                xTimeSize = "M"
            End If

            If rbTimeSizeL.Checked = True Then
                xTimeSize = "L"
            End If

            ' For example, with rbTimePositionTR checked and the other three clear, only the
            ' second If assigns, and xTimePosition becomes "TR".
            If rbTimePositionTL.Checked = True Then
                xTimePosition = "TL"
            End If

            If rbTimePositionTR.Checked = True Then
                xTimePosition = "TR"
            End If

            If rbTimePositionBL.Checked = True Then
                xTimePosition = "BL"
            End If

            If rbTimePositionBR.Checked = True Then
                xTimePosition = "BR"
            End If

            ' The working-day boxes are loaded from the fields every time this page is reached
            ' through Next. Any box state left from an earlier visit is overwritten.
            If xMonday = True Then
                ' The seven day boxes are independent check boxes, not a radio group, so any mix
                ' from no days to all seven can be shown. For example, xMonday True and xSunday
                ' False checks cbMonday and clears cbSunday.
                cbMonday.Checked = True
            Else
                cbMonday.Checked = False
            End If

            If xTuesday = True Then
                cbTuesday.Checked = True
            Else
                cbTuesday.Checked = False
            End If

            If xWednesday = True Then
                cbWednesday.Checked = True
            Else
                cbWednesday.Checked = False
            End If

            If xThursday = True Then
                cbThursday.Checked = True
            Else
                cbThursday.Checked = False
            End If

            If xFriday = True Then
                cbFriday.Checked = True
            Else
                cbFriday.Checked = False
            End If

            If xSaturday = True Then
                cbSaturday.Checked = True
            Else
                cbSaturday.Checked = False
            End If

            If xSunday = True Then
                cbSunday.Checked = True
            Else
                cbSunday.Checked = False
            End If

            ' R2 accounts see the stored working days but cannot change them. A disabled box keeps
            ' its Checked value, so the save on the next click writes the same seven flags back.
            If xAccountType = "R2" Then
                ' All seven boxes are disabled, one line each. A day left out of this list would
                ' stay editable for R2 while its neighbours were locked, and its change would be
                ' saved on the next click.
                cbMonday.Enabled = False
                cbTuesday.Enabled = False
                cbWednesday.Enabled = False
                cbThursday.Enabled = False
                cbFriday.Enabled = False
                cbSaturday.Enabled = False
                cbSunday.Enabled = False
                lblR2WorkingDays.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = WorkingDays.PageIndex Then
            ' Monday always follows WorkingDays. The day pages are visited in a fixed order,
            ' Monday to Sunday, whether or not the day was ticked on WorkingDays. The xMonday to
            ' xSunday flags choose no page in this handler.
            args.Cancel = True
            ' In this handler Monday is entered only from WorkingDays, so Monday's boxes below are
            ' filled only on this path.
            WizardEditScreen.CurrentPageIndex = Monday.PageIndex

            ' Unlike the radio fields on the clock page, each day flag gets an explicit True or
            ' False. Every flag therefore matches its box after this click and never keeps an
            ' older value.
            If cbMonday.Checked = True Then
                ' For example, with cbMonday ticked and cbTuesday clear, xMonday becomes True and
                ' xTuesday False, whatever values they held before this click.
                xMonday = True
            Else
                xMonday = False
            End If

            If cbTuesday.Checked = True Then
                xTuesday = True
            Else
                xTuesday = False
            End If

            If cbWednesday.Checked = True Then
                xWednesday = True
            Else
                xWednesday = False
            End If

            If cbThursday.Checked = True Then
                xThursday = True
            Else
                xThursday = False
            End If

            If cbFriday.Checked = True Then
                xFriday = True
            Else
                xFriday = False
            End If

            If cbSaturday.Checked = True Then
                xSaturday = True
            Else
                xSaturday = False
            End If

            If cbSunday.Checked = True Then
                xSunday = True
            Else
                xSunday = False
            End If

            ' Box number n covers the half hour that starts (n − 1) × 30 minutes after midnight.
            ' cbMo1 is 00:00 to 00:30, and cbMo48 is 23:30 to 24:00. Forty-eight boxes of 30
            ' minutes cover the whole 1,440-minute day. The same numbering holds for the Tu, We,
            ' Th, Fr, Sa and Su boxes.
            If xMo0000_0030 = True Then
                cbMo1.Checked = True
            Else
                cbMo1.Checked = False
            End If

            If xMo0030_0100 = True Then
                cbMo2.Checked = True
            Else
                cbMo2.Checked = False
            End If

            If xMo0100_0130 = True Then
                cbMo3.Checked = True
            Else
                cbMo3.Checked = False
            End If

            If xMo0130_0200 = True Then
                cbMo4.Checked = True
            Else
                cbMo4.Checked = False
            End If

            ' cbMo5 starts (5 − 1) × 30 = 120 minutes after midnight, which is 02:00, and ends 30
            ' minutes later at 02:30. Those are the two times in xMo0200_0230.
            If xMo0200_0230 = True Then
                cbMo5.Checked = True
            Else
                cbMo5.Checked = False
            End If

            If xMo0230_0300 = True Then
                cbMo6.Checked = True
            Else
                cbMo6.Checked = False
            End If

            If xMo0300_0330 = True Then
                cbMo7.Checked = True
            Else
                cbMo7.Checked = False
            End If

            ' A field name also gives its box. For xMo0330_0400, 3 × 60 + 30 = 210 minutes, 210 /
            ' 30 = 7, and 7 + 1 gives box 8, the box loaded here.
            If xMo0330_0400 = True Then
                cbMo8.Checked = True
            Else
                cbMo8.Checked = False
            End If

            If xMo0400_0430 = True Then
                cbMo9.Checked = True
            Else
                cbMo9.Checked = False
            End If

            If xMo0430_0500 = True Then
                cbMo10.Checked = True
            Else
                cbMo10.Checked = False
            End If

            If xMo0500_0530 = True Then
                cbMo11.Checked = True
            Else
                cbMo11.Checked = False
            End If

            ' cbMo12 is the last slot before 06:00, since it starts at 11 × 30 = 330 minutes,
            ' which is 05:30.
            If xMo0530_0600 = True Then
                cbMo12.Checked = True
            Else
                cbMo12.Checked = False
            End If

            If xMo0600_0630 = True Then
                cbMo13.Checked = True
            Else
                cbMo13.Checked = False
            End If

            If xMo0630_0700 = True Then
                cbMo14.Checked = True
            Else
                cbMo14.Checked = False
            End If

            If xMo0700_0730 = True Then
                cbMo15.Checked = True
            Else
                cbMo15.Checked = False
            End If

            If xMo0730_0800 = True Then
                cbMo16.Checked = True
            Else
                cbMo16.Checked = False
            End If

            ' cbMo17 starts 16 × 30 = 480 minutes after midnight, which is 08:00, matching the
            ' field name xMo0800_0830.
            If xMo0800_0830 = True Then
                cbMo17.Checked = True
            Else
                cbMo17.Checked = False
            End If

            If xMo0830_0900 = True Then
                cbMo18.Checked = True
            Else
                cbMo18.Checked = False
            End If

            If xMo0900_0930 = True Then
                cbMo19.Checked = True
            Else
                cbMo19.Checked = False
            End If

            If xMo0930_1000 = True Then
                cbMo20.Checked = True
            Else
                cbMo20.Checked = False
            End If

            ' cbMo21 starts 20 × 30 = 600 minutes after midnight, which is 10:00, so xMo1000_1030
            ' is its field.
            If xMo1000_1030 = True Then
                cbMo21.Checked = True
            Else
                cbMo21.Checked = False
            End If

            If xMo1030_1100 = True Then
                cbMo22.Checked = True
            Else
                cbMo22.Checked = False
            End If

            If xMo1100_1130 = True Then
                cbMo23.Checked = True
            Else
                cbMo23.Checked = False
            End If

            If xMo1130_1200 = True Then
                cbMo24.Checked = True
            Else
                cbMo24.Checked = False
            End If

            ' cbMo25 is the first afternoon slot: 24 × 30 = 720 minutes is 12:00. Boxes 1 to 24
            ' are the morning, 25 to 48 the afternoon and evening.
            If xMo1200_1230 = True Then
                cbMo25.Checked = True
            Else
                cbMo25.Checked = False
            End If

            If xMo1230_1300 = True Then
                cbMo26.Checked = True
            Else
                cbMo26.Checked = False
            End If

            If xMo1300_1330 = True Then
                cbMo27.Checked = True
            Else
                cbMo27.Checked = False
            End If

            If xMo1330_1400 = True Then
                cbMo28.Checked = True
            Else
                cbMo28.Checked = False
            End If

            If xMo1400_1430 = True Then
                cbMo29.Checked = True
            Else
                cbMo29.Checked = False
            End If

            If xMo1430_1500 = True Then
                cbMo30.Checked = True
            Else
                cbMo30.Checked = False
            End If

            If xMo1500_1530 = True Then
                cbMo31.Checked = True
            Else
                cbMo31.Checked = False
            End If

            If xMo1530_1600 = True Then
                cbMo32.Checked = True
            Else
                cbMo32.Checked = False
            End If

            ' For xMo1600_1630, 16 × 60 = 960 minutes, 960 / 30 = 32, and 32 + 1 gives box 33, the
            ' box tested here.
            If xMo1600_1630 = True Then
                cbMo33.Checked = True
            Else
                cbMo33.Checked = False
            End If

            If xMo1630_1700 = True Then
                cbMo34.Checked = True
            Else
                cbMo34.Checked = False
            End If

            If xMo1700_1730 = True Then
                cbMo35.Checked = True
            Else
                cbMo35.Checked = False
            End If

            If xMo1730_1800 = True Then
                cbMo36.Checked = True
            Else
                cbMo36.Checked = False
            End If

            If xMo1800_1830 = True Then
                cbMo37.Checked = True
            Else
                cbMo37.Checked = False
            End If

            If xMo1830_1900 = True Then
                cbMo38.Checked = True
            Else
                cbMo38.Checked = False
            End If

            If xMo1900_1930 = True Then
                cbMo39.Checked = True
            Else
                cbMo39.Checked = False
            End If

            If xMo1930_2000 = True Then
                cbMo40.Checked = True
            Else
                cbMo40.Checked = False
            End If

            ' cbMo41 starts 40 × 30 = 1,200 minutes after midnight, which is 20:00.
            If xMo2000_2030 = True Then
                cbMo41.Checked = True
            Else
                cbMo41.Checked = False
            End If

            If xMo2030_2100 = True Then
                cbMo42.Checked = True
            Else
                cbMo42.Checked = False
            End If

            If xMo2100_2130 = True Then
                cbMo43.Checked = True
            Else
                cbMo43.Checked = False
            End If

            If xMo2130_2200 = True Then
                cbMo44.Checked = True
            Else
                cbMo44.Checked = False
            End If

            If xMo2200_2230 = True Then
                cbMo45.Checked = True
            Else
                cbMo45.Checked = False
            End If

            If xMo2230_2300 = True Then
                cbMo46.Checked = True
            Else
                cbMo46.Checked = False
            End If

            ' cbMo47 covers 23:00 to 23:30, since 46 × 30 = 1,380 minutes is exactly 23 hours.
            If xMo2300_2330 = True Then
                cbMo47.Checked = True
            Else
                cbMo47.Checked = False
            End If

            ' The final slot's field name ends at 2400 rather than 0000, so no field name ends at
            ' midnight of the same day.
            If xMo2330_2400 = True Then
                cbMo48.Checked = True
            Else
                cbMo48.Checked = False
            End If

            ' R2 locks Monday's 48 boxes after their values were loaded above, so the stored slots
            ' are shown. Because disabled boxes keep their state, those slots are saved back
            ' unchanged when Next is pressed on Monday.
            If xAccountType = "R2" Then
                ' The list runs from cbMo1 to cbMo48 with none skipped. A box missing from it
                ' would stay editable for R2 while the rest were locked, and its edits would then
                ' be saved when Monday is left.
                cbMo1.Enabled = False
                cbMo2.Enabled = False
                cbMo3.Enabled = False
                cbMo4.Enabled = False
                cbMo5.Enabled = False
                cbMo6.Enabled = False
                cbMo7.Enabled = False
                cbMo8.Enabled = False
                cbMo9.Enabled = False
                cbMo10.Enabled = False
                cbMo11.Enabled = False
                cbMo12.Enabled = False
                cbMo13.Enabled = False
                cbMo14.Enabled = False
                cbMo15.Enabled = False
                cbMo16.Enabled = False
                cbMo17.Enabled = False
                cbMo18.Enabled = False
                cbMo19.Enabled = False
                cbMo20.Enabled = False
                cbMo21.Enabled = False
                cbMo22.Enabled = False
                cbMo23.Enabled = False
                cbMo24.Enabled = False
                cbMo25.Enabled = False
                cbMo26.Enabled = False
                cbMo27.Enabled = False
                cbMo28.Enabled = False
                cbMo29.Enabled = False
                cbMo30.Enabled = False
                cbMo31.Enabled = False
                cbMo32.Enabled = False
                cbMo33.Enabled = False
                cbMo34.Enabled = False
                cbMo35.Enabled = False
                cbMo36.Enabled = False
                cbMo37.Enabled = False
                cbMo38.Enabled = False
                cbMo39.Enabled = False
                cbMo40.Enabled = False
                cbMo41.Enabled = False
                cbMo42.Enabled = False
                cbMo43.Enabled = False
                cbMo44.Enabled = False
                cbMo45.Enabled = False
                cbMo46.Enabled = False
                cbMo47.Enabled = False
                cbMo48.Enabled = False
                ' The notice is shown after the boxes are locked, so an R2 user sees why Monday
                ' cannot be edited.
                lblR2Monday.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = Monday.PageIndex Then
            ' Monday always leads to Tuesday. The wizard's own move is cancelled so this order
            ' holds regardless of the wizard's page list.
            args.Cancel = True
            ' In this handler Tuesday is entered only from Monday, so Tuesday's boxes are loaded
            ' below only when Next is pressed on Monday.
            WizardEditScreen.CurrentPageIndex = Tuesday.PageIndex

            ' Monday's boxes are saved before Tuesday's are loaded. The box-to-field pairing here
            ' must match the load done when WorkingDays was left. Pairing cbMo(n) with the wrong
            ' field shifts that stored slot by 30 minutes for each place it is off.
            If cbMo1.Checked = True Then
                ' For example, cbMo1 ticked stores True in xMo0000_0030. Clearing the box and
                ' pressing Next on Monday again writes False.
                xMo0000_0030 = True
            Else
                xMo0000_0030 = False
            End If

            If cbMo2.Checked = True Then
                xMo0030_0100 = True
            Else
                xMo0030_0100 = False
            End If

            If cbMo3.Checked = True Then
                xMo0100_0130 = True
            Else
                xMo0100_0130 = False
            End If

            If cbMo4.Checked = True Then
                xMo0130_0200 = True
            Else
                xMo0130_0200 = False
            End If

            ' Box 5 is saved into the 02:00 to 02:30 field, the same field cbMo5 was loaded from
            ' when WorkingDays was left.
            If cbMo5.Checked = True Then
                xMo0200_0230 = True
            Else
                xMo0200_0230 = False
            End If

            If cbMo6.Checked = True Then
                xMo0230_0300 = True
            Else
                xMo0230_0300 = False
            End If

            If cbMo7.Checked = True Then
                xMo0300_0330 = True
            Else
                xMo0300_0330 = False
            End If

            If cbMo8.Checked = True Then
                xMo0330_0400 = True
            Else
                xMo0330_0400 = False
            End If

            If cbMo9.Checked = True Then
                xMo0400_0430 = True
            Else
                xMo0400_0430 = False
            End If

            If cbMo10.Checked = True Then
                xMo0430_0500 = True
            Else
                xMo0430_0500 = False
            End If

            If cbMo11.Checked = True Then
                xMo0500_0530 = True
            Else
                xMo0500_0530 = False
            End If

            If cbMo12.Checked = True Then
                xMo0530_0600 = True
            Else
                xMo0530_0600 = False
            End If

            If cbMo13.Checked = True Then
                xMo0600_0630 = True
            Else
                xMo0600_0630 = False
            End If

            If cbMo14.Checked = True Then
                xMo0630_0700 = True
            Else
                xMo0630_0700 = False
            End If

            ' Boxes 15 and 16 make up the hour from 07:00 to 08:00. Whole hour h starts at box 2h
            ' + 1, so 2 × 7 + 1 = 15, and cbMo15 and cbMo16 go to xMo0700_0730 and xMo0730_0800.
            If cbMo15.Checked = True Then
                xMo0700_0730 = True
            Else
                xMo0700_0730 = False
            End If

            If cbMo16.Checked = True Then
                xMo0730_0800 = True
            Else
                xMo0730_0800 = False
            End If

            If cbMo17.Checked = True Then
                xMo0800_0830 = True
            Else
                xMo0800_0830 = False
            End If

            If cbMo18.Checked = True Then
                xMo0830_0900 = True
            Else
                xMo0830_0900 = False
            End If

            ' An eight-hour day from 09:00 to 17:00 ticks boxes 19 to 34, since 2 × 9 + 1 = 19 and
            ' 17:00 would begin box 35. That is sixteen boxes, and 16 × 30 = 480 minutes. This
            ' save turns them into sixteen True fields, xMo0900_0930 through xMo1630_1700.
            If cbMo19.Checked = True Then
                xMo0900_0930 = True
            Else
                xMo0900_0930 = False
            End If

            If cbMo20.Checked = True Then
                xMo0930_1000 = True
            Else
                xMo0930_1000 = False
            End If

            If cbMo21.Checked = True Then
                xMo1000_1030 = True
            Else
                xMo1000_1030 = False
            End If

            If cbMo22.Checked = True Then
                xMo1030_1100 = True
            Else
                xMo1030_1100 = False
            End If

            If cbMo23.Checked = True Then
                xMo1100_1130 = True
            Else
                xMo1100_1130 = False
            End If

            If cbMo24.Checked = True Then
                xMo1130_1200 = True
            Else
                xMo1130_1200 = False
            End If

            If cbMo25.Checked = True Then
                xMo1200_1230 = True
            Else
                xMo1200_1230 = False
            End If

            If cbMo26.Checked = True Then
                xMo1230_1300 = True
            Else
                xMo1230_1300 = False
            End If

            If cbMo27.Checked = True Then
                xMo1300_1330 = True
            Else
                xMo1300_1330 = False
            End If

            If cbMo28.Checked = True Then
                xMo1330_1400 = True
            Else
                xMo1330_1400 = False
            End If

            If cbMo29.Checked = True Then
                xMo1400_1430 = True
            Else
                xMo1400_1430 = False
            End If

            If cbMo30.Checked = True Then
                xMo1430_1500 = True
            Else
                xMo1430_1500 = False
            End If

            If cbMo31.Checked = True Then
                xMo1500_1530 = True
            Else
                xMo1500_1530 = False
            End If

            If cbMo32.Checked = True Then
                xMo1530_1600 = True
            Else
                xMo1530_1600 = False
            End If

            If cbMo33.Checked = True Then
                xMo1600_1630 = True
            Else
                xMo1600_1630 = False
            End If

            ' Box 34 is the last slot of the 09:00 to 17:00 example. It starts at 33 × 30 = 990
            ' minutes, which is 16:30, and ends at 17:00.
            If cbMo34.Checked = True Then
                xMo1630_1700 = True
            Else
                xMo1630_1700 = False
            End If

            If cbMo35.Checked = True Then
                xMo1700_1730 = True
            Else
                xMo1700_1730 = False
            End If

            If cbMo36.Checked = True Then
                xMo1730_1800 = True
            Else
                xMo1730_1800 = False
            End If

            If cbMo37.Checked = True Then
                xMo1800_1830 = True
            Else
                xMo1800_1830 = False
            End If

            If cbMo38.Checked = True Then
                xMo1830_1900 = True
            Else
                xMo1830_1900 = False
            End If

            If cbMo39.Checked = True Then
                xMo1900_1930 = True
            Else
                xMo1900_1930 = False
            End If

            If cbMo40.Checked = True Then
                xMo1930_2000 = True
            Else
                xMo1930_2000 = False
            End If

            If cbMo41.Checked = True Then
                xMo2000_2030 = True
            Else
                xMo2000_2030 = False
            End If

            If cbMo42.Checked = True Then
                xMo2030_2100 = True
            Else
                xMo2030_2100 = False
            End If

            If cbMo43.Checked = True Then
                xMo2100_2130 = True
            Else
                xMo2100_2130 = False
            End If

            If cbMo44.Checked = True Then
                xMo2130_2200 = True
            Else
                xMo2130_2200 = False
            End If

            If cbMo45.Checked = True Then
                xMo2200_2230 = True
            Else
                xMo2200_2230 = False
            End If

            If cbMo46.Checked = True Then
                xMo2230_2300 = True
            Else
                xMo2230_2300 = False
            End If

            If cbMo47.Checked = True Then
                xMo2300_2330 = True
            Else
                xMo2300_2330 = False
            End If

            ' This is Monday's last save. The Tuesday loads below run only after all 48 Monday
            ' fields have been written on this click.
            If cbMo48.Checked = True Then
                xMo2330_2400 = True
            Else
                xMo2330_2400 = False
            End If

            ' Tuesday's boxes are reloaded from the fields on every Next from Monday. The page
            ' shows the stored slots, not whatever was left on it from an earlier visit.
            If xTu0000_0030 = True Then
                cbTu1.Checked = True
            Else
                cbTu1.Checked = False
            End If

            ' cbTu2 is loaded from xTu0030_0100, 00:30 to 01:00. Tuesday uses the same box-to-time
            ' rule as Monday, with only the two-letter day prefix changed.
            If xTu0030_0100 = True Then
                cbTu2.Checked = True
            Else
                cbTu2.Checked = False
            End If

            If xTu0100_0130 = True Then
                cbTu3.Checked = True
            Else
                cbTu3.Checked = False
            End If

            If xTu0130_0200 = True Then
                cbTu4.Checked = True
            Else
                cbTu4.Checked = False
            End If

            If xTu0200_0230 = True Then
                cbTu5.Checked = True
            Else
                cbTu5.Checked = False
            End If

            If xTu0230_0300 = True Then
                cbTu6.Checked = True
            Else
                cbTu6.Checked = False
            End If

            If xTu0300_0330 = True Then
                cbTu7.Checked = True
            Else
                cbTu7.Checked = False
            End If

            If xTu0330_0400 = True Then
                cbTu8.Checked = True
            Else
                cbTu8.Checked = False
            End If

            ' Whole hours start on odd boxes: hour h begins at box 2h + 1, so 04:00 is box 2 × 4 +
            ' 1 = 9, matching xTu0400_0430.
            If xTu0400_0430 = True Then
                cbTu9.Checked = True
            Else
                cbTu9.Checked = False
            End If

            If xTu0430_0500 = True Then
                cbTu10.Checked = True
            Else
                cbTu10.Checked = False
            End If

            If xTu0500_0530 = True Then
                cbTu11.Checked = True
            Else
                cbTu11.Checked = False
            End If

            If xTu0530_0600 = True Then
                cbTu12.Checked = True
            Else
                cbTu12.Checked = False
            End If

            ' cbTu13 starts 12 × 30 = 360 minutes after midnight, which is 06:00, as the field
            ' name xTu0600_0630 shows.
            If xTu0600_0630 = True Then
                cbTu13.Checked = True
            Else
                cbTu13.Checked = False
            End If

            If xTu0630_0700 = True Then
                cbTu14.Checked = True
            Else
                cbTu14.Checked = False
            End If

            If xTu0700_0730 = True Then
                cbTu15.Checked = True
            Else
                cbTu15.Checked = False
            End If

            If xTu0730_0800 = True Then
                cbTu16.Checked = True
            Else
                cbTu16.Checked = False
            End If

            If xTu0800_0830 = True Then
                cbTu17.Checked = True
            Else
                cbTu17.Checked = False
            End If

            If xTu0830_0900 = True Then
                cbTu18.Checked = True
            Else
                cbTu18.Checked = False
            End If

            If xTu0900_0930 = True Then
                cbTu19.Checked = True
            Else
                cbTu19.Checked = False
            End If

            If xTu0930_1000 = True Then
                cbTu20.Checked = True
            Else
                cbTu20.Checked = False
            End If

            If xTu1000_1030 = True Then
                cbTu21.Checked = True
            Else
                cbTu21.Checked = False
            End If

            If xTu1030_1100 = True Then
                cbTu22.Checked = True
            Else
                cbTu22.Checked = False
            End If

            If xTu1100_1130 = True Then
                cbTu23.Checked = True
            Else
                cbTu23.Checked = False
            End If

            If xTu1130_1200 = True Then
                cbTu24.Checked = True
            Else
                cbTu24.Checked = False
            End If

            If xTu1200_1230 = True Then
                cbTu25.Checked = True
            Else
                cbTu25.Checked = False
            End If

            ' Half past an hour starts on an even box, 2h + 2. For 12:30 that gives 2 × 12 + 2 =
            ' 26, so xTu1230_1300 loads cbTu26.
            If xTu1230_1300 = True Then
                cbTu26.Checked = True
            Else
                cbTu26.Checked = False
            End If

            If xTu1300_1330 = True Then
                cbTu27.Checked = True
            Else
                cbTu27.Checked = False
            End If

            If xTu1330_1400 = True Then
                cbTu28.Checked = True
            Else
                cbTu28.Checked = False
            End If

            If xTu1400_1430 = True Then
                cbTu29.Checked = True
            Else
                cbTu29.Checked = False
            End If

            If xTu1430_1500 = True Then
                cbTu30.Checked = True
            Else
                cbTu30.Checked = False
            End If

            If xTu1500_1530 = True Then
                cbTu31.Checked = True
            Else
                cbTu31.Checked = False
            End If

            If xTu1530_1600 = True Then
                cbTu32.Checked = True
            Else
                cbTu32.Checked = False
            End If

            If xTu1600_1630 = True Then
                cbTu33.Checked = True
            Else
                cbTu33.Checked = False
            End If

            If xTu1630_1700 = True Then
                cbTu34.Checked = True
            Else
                cbTu34.Checked = False
            End If

            If xTu1700_1730 = True Then
                cbTu35.Checked = True
            Else
                cbTu35.Checked = False
            End If

            If xTu1730_1800 = True Then
                cbTu36.Checked = True
            Else
                cbTu36.Checked = False
            End If

            If xTu1800_1830 = True Then
                cbTu37.Checked = True
            Else
                cbTu37.Checked = False
            End If

            If xTu1830_1900 = True Then
                cbTu38.Checked = True
            Else
                cbTu38.Checked = False
            End If

            If xTu1900_1930 = True Then
                cbTu39.Checked = True
            Else
                cbTu39.Checked = False
            End If

            If xTu1930_2000 = True Then
                cbTu40.Checked = True
            Else
                cbTu40.Checked = False
            End If

            If xTu2000_2030 = True Then
                cbTu41.Checked = True
            Else
                cbTu41.Checked = False
            End If

            If xTu2030_2100 = True Then
                cbTu42.Checked = True
            Else
                cbTu42.Checked = False
            End If

            ' 21:00 is box 2 × 21 + 1 = 43, so xTu2100_2130 loads cbTu43.
            If xTu2100_2130 = True Then
                cbTu43.Checked = True
            Else
                cbTu43.Checked = False
            End If

            If xTu2130_2200 = True Then
                cbTu44.Checked = True
            Else
                cbTu44.Checked = False
            End If

            If xTu2200_2230 = True Then
                cbTu45.Checked = True
            Else
                cbTu45.Checked = False
            End If

            If xTu2230_2300 = True Then
                cbTu46.Checked = True
            Else
                cbTu46.Checked = False
            End If

            If xTu2300_2330 = True Then
                cbTu47.Checked = True
            Else
                cbTu47.Checked = False
            End If

            If xTu2330_2400 = True Then
                cbTu48.Checked = True
            Else
                cbTu48.Checked = False
            End If

            ' The Tuesday boxes are locked only after their values are loaded, so R2 users see the
            ' stored slots and the next save writes them back unchanged.
            If xAccountType = "R2" Then
                ' The lock depends only on xAccountType. xTuesday is not consulted, so an R2
                ' account sees Tuesday locked even when Tuesday is not a working day.
                cbTu1.Enabled = False
                cbTu2.Enabled = False
                cbTu3.Enabled = False
                cbTu4.Enabled = False
                cbTu5.Enabled = False
                cbTu6.Enabled = False
                cbTu7.Enabled = False
                cbTu8.Enabled = False
                cbTu9.Enabled = False
                cbTu10.Enabled = False
                cbTu11.Enabled = False
                cbTu12.Enabled = False
                cbTu13.Enabled = False
                cbTu14.Enabled = False
                cbTu15.Enabled = False
                cbTu16.Enabled = False
                cbTu17.Enabled = False
                cbTu18.Enabled = False
                cbTu19.Enabled = False
                cbTu20.Enabled = False
                cbTu21.Enabled = False
                cbTu22.Enabled = False
                cbTu23.Enabled = False
                cbTu24.Enabled = False
                cbTu25.Enabled = False
                cbTu26.Enabled = False
                cbTu27.Enabled = False
                cbTu28.Enabled = False
                cbTu29.Enabled = False
                cbTu30.Enabled = False
                cbTu31.Enabled = False
                cbTu32.Enabled = False
                cbTu33.Enabled = False
                cbTu34.Enabled = False
                cbTu35.Enabled = False
                cbTu36.Enabled = False
                cbTu37.Enabled = False
                cbTu38.Enabled = False
                cbTu39.Enabled = False
                cbTu40.Enabled = False
                cbTu41.Enabled = False
                cbTu42.Enabled = False
                cbTu43.Enabled = False
                cbTu44.Enabled = False
                cbTu45.Enabled = False
                cbTu46.Enabled = False
                cbTu47.Enabled = False
                cbTu48.Enabled = False
                lblR2Tuesday.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = Tuesday.PageIndex Then
            ' Tuesday always leads to Wednesday. This handler stores Tuesday's boxes only when
            ' Next is pressed on Tuesday itself.
            args.Cancel = True
            ' Wednesday is entered only from Tuesday. Pressing Next on Tuesday is also the only
            ' way Tuesday's edits reach the xTu fields.
            WizardEditScreen.CurrentPageIndex = Wednesday.PageIndex

            ' Tuesday's save covers all 48 boxes with an explicit True or False, so no Tuesday
            ' slot keeps a value from before this click.
            If cbTu1.Checked = True Then
                xTu0000_0030 = True
            Else
                xTu0000_0030 = False
            End If

            ' Each save pairs cbTu(n) with the same field its load used. A Tuesday page left with
            ' no edits therefore writes back exactly the values it was loaded with.
            If cbTu2.Checked = True Then
                xTu0030_0100 = True
            Else
                xTu0030_0100 = False
            End If

            If cbTu3.Checked = True Then
                xTu0100_0130 = True
            Else
                xTu0100_0130 = False
            End If

            If cbTu4.Checked = True Then
                xTu0130_0200 = True
            Else
                xTu0130_0200 = False
            End If

            If cbTu5.Checked = True Then
                xTu0200_0230 = True
            Else
                xTu0200_0230 = False
            End If

            If cbTu6.Checked = True Then
                xTu0230_0300 = True
            Else
                xTu0230_0300 = False
            End If

            If cbTu7.Checked = True Then
                xTu0300_0330 = True
            Else
                xTu0300_0330 = False
            End If

            If cbTu8.Checked = True Then
                xTu0330_0400 = True
            Else
                xTu0330_0400 = False
            End If

            If cbTu9.Checked = True Then
                xTu0400_0430 = True
            Else
                xTu0400_0430 = False
            End If

            If cbTu10.Checked = True Then
                xTu0430_0500 = True
            Else
                xTu0430_0500 = False
            End If

            If cbTu11.Checked = True Then
                xTu0500_0530 = True
            Else
                xTu0500_0530 = False
            End If

            If cbTu12.Checked = True Then
                xTu0530_0600 = True
            Else
                xTu0530_0600 = False
            End If

            If cbTu13.Checked = True Then
                xTu0600_0630 = True
            Else
                xTu0600_0630 = False
            End If

            If cbTu14.Checked = True Then
                xTu0630_0700 = True
            Else
                xTu0630_0700 = False
            End If

            ' A morning shift from 07:00 to 11:00 is boxes 15 to 22, since 2 × 7 + 1 = 15 and
            ' 11:00 would begin box 23. That is eight boxes, and 8 × 30 = 240 minutes.
            If cbTu15.Checked = True Then
                xTu0700_0730 = True
            Else
                xTu0700_0730 = False
            End If

            If cbTu16.Checked = True Then
                xTu0730_0800 = True
            Else
                xTu0730_0800 = False
            End If

            If cbTu17.Checked = True Then
                xTu0800_0830 = True
            Else
                xTu0800_0830 = False
            End If

            If cbTu18.Checked = True Then
                xTu0830_0900 = True
            Else
                xTu0830_0900 = False
            End If

            If cbTu19.Checked = True Then
                xTu0900_0930 = True
            Else
                xTu0900_0930 = False
            End If

            If cbTu20.Checked = True Then
                xTu0930_1000 = True
            Else
                xTu0930_1000 = False
            End If

            If cbTu21.Checked = True Then
                xTu1000_1030 = True
            Else
                xTu1000_1030 = False
            End If

            If cbTu22.Checked = True Then
                xTu1030_1100 = True
            Else
                xTu1030_1100 = False
            End If

            If cbTu23.Checked = True Then
                xTu1100_1130 = True
            Else
                xTu1100_1130 = False
            End If

            If cbTu24.Checked = True Then
                xTu1130_1200 = True
            Else
                xTu1130_1200 = False
            End If

            ' cbTu25 is saved to xTu1200_1230. A lunch break from 12:00 to 13:00 leaves boxes 25
            ' and 26 clear, and this save then writes False to both fields.
            If cbTu25.Checked = True Then
                xTu1200_1230 = True
            Else
                xTu1200_1230 = False
            End If

            If cbTu26.Checked = True Then
                xTu1230_1300 = True
            Else
                xTu1230_1300 = False
            End If

            If cbTu27.Checked = True Then
                xTu1300_1330 = True
            Else
                xTu1300_1330 = False
            End If

            If cbTu28.Checked = True Then
                xTu1330_1400 = True
            Else
                xTu1330_1400 = False
            End If

            If cbTu29.Checked = True Then
                xTu1400_1430 = True
            Else
                xTu1400_1430 = False
            End If

            If cbTu30.Checked = True Then
                xTu1430_1500 = True
            Else
                xTu1430_1500 = False
            End If

            If cbTu31.Checked = True Then
                xTu1500_1530 = True
            Else
                xTu1500_1530 = False
            End If

            If cbTu32.Checked = True Then
                xTu1530_1600 = True
            Else
                xTu1530_1600 = False
            End If

            If cbTu33.Checked = True Then
                xTu1600_1630 = True
            Else
                xTu1600_1630 = False
            End If

            If cbTu34.Checked = True Then
                xTu1630_1700 = True
            Else
                xTu1630_1700 = False
            End If

            If cbTu35.Checked = True Then
                xTu1700_1730 = True
            Else
                xTu1700_1730 = False
            End If

            If cbTu36.Checked = True Then
                xTu1730_1800 = True
            Else
                xTu1730_1800 = False
            End If

            If cbTu37.Checked = True Then
                xTu1800_1830 = True
            Else
                xTu1800_1830 = False
            End If

            If cbTu38.Checked = True Then
                xTu1830_1900 = True
            Else
                xTu1830_1900 = False
            End If

            If cbTu39.Checked = True Then
                xTu1900_1930 = True
            Else
                xTu1900_1930 = False
            End If

            If cbTu40.Checked = True Then
                xTu1930_2000 = True
            Else
                xTu1930_2000 = False
            End If

            If cbTu41.Checked = True Then
                xTu2000_2030 = True
            Else
                xTu2000_2030 = False
            End If

            If cbTu42.Checked = True Then
                xTu2030_2100 = True
            Else
                xTu2030_2100 = False
            End If

            If cbTu43.Checked = True Then
                xTu2100_2130 = True
            Else
                xTu2100_2130 = False
            End If

            If cbTu44.Checked = True Then
                xTu2130_2200 = True
            Else
                xTu2130_2200 = False
            End If

            If cbTu45.Checked = True Then
                xTu2200_2230 = True
            Else
                xTu2200_2230 = False
            End If

            If cbTu46.Checked = True Then
                xTu2230_2300 = True
            Else
                xTu2230_2300 = False
            End If

            If cbTu47.Checked = True Then
                xTu2300_2330 = True
            Else
                xTu2300_2330 = False
            End If

            ' This is Tuesday's final save. Wednesday's fields are read only after all 48 Tuesday
            ' fields have been written.
            If cbTu48.Checked = True Then
                xTu2330_2400 = True
            Else
                xTu2330_2400 = False
            End If

            ' Wednesday's boxes are filled from the fields here, one click before the user can
            ' edit them, using the same n-to-slot numbering as Monday.
            If xWe0000_0030 = True Then
                cbWe1.Checked = True
            Else
                cbWe1.Checked = False
            End If

            ' Unsaved ticks are lost here. If cbWe2 was ticked on an earlier visit and Wednesday
            ' was then left some way other than Next, this load resets cbWe2 from xWe0030_0100,
            ' and the tick survives only if that field was already True.
            If xWe0030_0100 = True Then
                cbWe2.Checked = True
            Else
                cbWe2.Checked = False
            End If

            If xWe0100_0130 = True Then
                cbWe3.Checked = True
            Else
                cbWe3.Checked = False
            End If

            If xWe0130_0200 = True Then
                cbWe4.Checked = True
            Else
                cbWe4.Checked = False
            End If

            If xWe0200_0230 = True Then
                cbWe5.Checked = True
            Else
                cbWe5.Checked = False
            End If

            If xWe0230_0300 = True Then
                cbWe6.Checked = True
            Else
                cbWe6.Checked = False
            End If

            If xWe0300_0330 = True Then
                cbWe7.Checked = True
            Else
                cbWe7.Checked = False
            End If

            If xWe0330_0400 = True Then
                cbWe8.Checked = True
            Else
                cbWe8.Checked = False
            End If

            If xWe0400_0430 = True Then
                cbWe9.Checked = True
            Else
                cbWe9.Checked = False
            End If

            If xWe0430_0500 = True Then
                cbWe10.Checked = True
            Else
                cbWe10.Checked = False
            End If

            If xWe0500_0530 = True Then
                cbWe11.Checked = True
            Else
                cbWe11.Checked = False
            End If

            If xWe0530_0600 = True Then
                cbWe12.Checked = True
            Else
                cbWe12.Checked = False
            End If

            ' Boxes 13 to 16 cover 06:00 to 08:00, since 2 × 6 + 1 = 13. An early shift over those
            ' two hours shows as four ticked boxes starting at cbWe13.
            If xWe0600_0630 = True Then
                cbWe13.Checked = True
            Else
                cbWe13.Checked = False
            End If

            If xWe0630_0700 = True Then
                cbWe14.Checked = True
            Else
                cbWe14.Checked = False
            End If

            If xWe0700_0730 = True Then
                cbWe15.Checked = True
            Else
                cbWe15.Checked = False
            End If

            If xWe0730_0800 = True Then
                cbWe16.Checked = True
            Else
                cbWe16.Checked = False
            End If

            If xWe0800_0830 = True Then
                cbWe17.Checked = True
            Else
                cbWe17.Checked = False
            End If

            If xWe0830_0900 = True Then
                cbWe18.Checked = True
            Else
                cbWe18.Checked = False
            End If

            If xWe0900_0930 = True Then
                cbWe19.Checked = True
            Else
                cbWe19.Checked = False
            End If

            If xWe0930_1000 = True Then
                cbWe20.Checked = True
            Else
                cbWe20.Checked = False
            End If

            If xWe1000_1030 = True Then
                cbWe21.Checked = True
            Else
                cbWe21.Checked = False
            End If

            If xWe1030_1100 = True Then
                cbWe22.Checked = True
            Else
                cbWe22.Checked = False
            End If

            If xWe1100_1130 = True Then
                cbWe23.Checked = True
            Else
                cbWe23.Checked = False
            End If

            If xWe1130_1200 = True Then
                cbWe24.Checked = True
            Else
                cbWe24.Checked = False
            End If

            If xWe1200_1230 = True Then
                cbWe25.Checked = True
            Else
                cbWe25.Checked = False
            End If

            If xWe1230_1300 = True Then
                cbWe26.Checked = True
            Else
                cbWe26.Checked = False
            End If

            If xWe1300_1330 = True Then
                cbWe27.Checked = True
            Else
                cbWe27.Checked = False
            End If

            If xWe1330_1400 = True Then
                cbWe28.Checked = True
            Else
                cbWe28.Checked = False
            End If

            ' For xWe1400_1430, 14 × 60 = 840 minutes, 840 / 30 = 28, and 28 + 1 gives box 29.
            If xWe1400_1430 = True Then
                cbWe29.Checked = True
            Else
                cbWe29.Checked = False
            End If

            If xWe1430_1500 = True Then
                cbWe30.Checked = True
            Else
                cbWe30.Checked = False
            End If

            If xWe1500_1530 = True Then
                cbWe31.Checked = True
            Else
                cbWe31.Checked = False
            End If

            If xWe1530_1600 = True Then
                cbWe32.Checked = True
            Else
                cbWe32.Checked = False
            End If

            If xWe1600_1630 = True Then
                cbWe33.Checked = True
            Else
                cbWe33.Checked = False
            End If

            If xWe1630_1700 = True Then
                cbWe34.Checked = True
            Else
                cbWe34.Checked = False
            End If

            If xWe1700_1730 = True Then
                cbWe35.Checked = True
            Else
                cbWe35.Checked = False
            End If

            If xWe1730_1800 = True Then
                cbWe36.Checked = True
            Else
                cbWe36.Checked = False
            End If

            ' cbWe37 starts 36 × 30 = 1,080 minutes after midnight, which is 18:00, matching
            ' xWe1800_1830.
            If xWe1800_1830 = True Then
                cbWe37.Checked = True
            Else
                cbWe37.Checked = False
            End If

            If xWe1830_1900 = True Then
                cbWe38.Checked = True
            Else
                cbWe38.Checked = False
            End If

            If xWe1900_1930 = True Then
                cbWe39.Checked = True
            Else
                cbWe39.Checked = False
            End If

            If xWe1930_2000 = True Then
                cbWe40.Checked = True
            Else
                cbWe40.Checked = False
            End If

            If xWe2000_2030 = True Then
                cbWe41.Checked = True
            Else
                cbWe41.Checked = False
            End If

            If xWe2030_2100 = True Then
                cbWe42.Checked = True
            Else
                cbWe42.Checked = False
            End If

            If xWe2100_2130 = True Then
                cbWe43.Checked = True
            Else
                cbWe43.Checked = False
            End If

            If xWe2130_2200 = True Then
                cbWe44.Checked = True
            Else
                cbWe44.Checked = False
            End If

            ' The last two hours of Wednesday, 22:00 to 24:00, are boxes 45 to 48, since 2 × 22 +
            ' 1 = 45.
            If xWe2200_2230 = True Then
                cbWe45.Checked = True
            Else
                cbWe45.Checked = False
            End If

            If xWe2230_2300 = True Then
                cbWe46.Checked = True
            Else
                cbWe46.Checked = False
            End If

            If xWe2300_2330 = True Then
                cbWe47.Checked = True
            Else
                cbWe47.Checked = False
            End If

            If xWe2330_2400 = True Then
                cbWe48.Checked = True
            Else
                cbWe48.Checked = False
            End If

            ' R2 locks Wednesday the same way as the earlier days: the values are loaded first,
            ' then the boxes are disabled and the notice is shown.
            If xAccountType = "R2" Then
                cbWe1.Enabled = False
                cbWe2.Enabled = False
                cbWe3.Enabled = False
                cbWe4.Enabled = False
                cbWe5.Enabled = False
                cbWe6.Enabled = False
                cbWe7.Enabled = False
                cbWe8.Enabled = False
                cbWe9.Enabled = False
                cbWe10.Enabled = False
                cbWe11.Enabled = False
                cbWe12.Enabled = False
                cbWe13.Enabled = False
                cbWe14.Enabled = False
                cbWe15.Enabled = False
                cbWe16.Enabled = False
                cbWe17.Enabled = False
                cbWe18.Enabled = False
                cbWe19.Enabled = False
                cbWe20.Enabled = False
                cbWe21.Enabled = False
                cbWe22.Enabled = False
                cbWe23.Enabled = False
                cbWe24.Enabled = False
                cbWe25.Enabled = False
                cbWe26.Enabled = False
                cbWe27.Enabled = False
                cbWe28.Enabled = False
                cbWe29.Enabled = False
                cbWe30.Enabled = False
                cbWe31.Enabled = False
                cbWe32.Enabled = False
                cbWe33.Enabled = False
                cbWe34.Enabled = False
                cbWe35.Enabled = False
                cbWe36.Enabled = False
                cbWe37.Enabled = False
                cbWe38.Enabled = False
                cbWe39.Enabled = False
                cbWe40.Enabled = False
                cbWe41.Enabled = False
                cbWe42.Enabled = False
                cbWe43.Enabled = False
                cbWe44.Enabled = False
                cbWe45.Enabled = False
                cbWe46.Enabled = False
                cbWe47.Enabled = False
                cbWe48.Enabled = False
                ' Each day page has its own notice label, lblR2Monday through lblR2Sunday. Each is
                ' made visible only in the branch that loads that day.
                lblR2Wednesday.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = Wednesday.PageIndex Then
            ' Wednesday always leads to Thursday, whatever the Wednesday flag on WorkingDays says.
            args.Cancel = True
            ' In this handler Thursday is entered only from Wednesday.
            WizardEditScreen.CurrentPageIndex = Thursday.PageIndex

            ' Wednesday's boxes are saved before Thursday's are loaded. The two sets use different
            ' controls and fields, so this order only keeps each branch to "store the page left,
            ' then fill the page entered".
            If cbWe1.Checked = True Then
                xWe0000_0030 = True
            Else
                xWe0000_0030 = False
            End If

            ' Wednesday's fields are written whether or not Wednesday was ticked on WorkingDays. A
            ' day cleared there still has all 48 slot fields taken from its boxes on this click.
            If cbWe2.Checked = True Then
                xWe0030_0100 = True
            Else
                xWe0030_0100 = False
            End If

            If cbWe3.Checked = True Then
                xWe0100_0130 = True
            Else
                xWe0100_0130 = False
            End If

            If cbWe4.Checked = True Then
                xWe0130_0200 = True
            Else
                xWe0130_0200 = False
            End If

            If cbWe5.Checked = True Then
                xWe0200_0230 = True
            Else
                xWe0200_0230 = False
            End If

            If cbWe6.Checked = True Then
                xWe0230_0300 = True
            Else
                xWe0230_0300 = False
            End If

            If cbWe7.Checked = True Then
                xWe0300_0330 = True
            Else
                xWe0300_0330 = False
            End If

            If cbWe8.Checked = True Then
                xWe0330_0400 = True
            Else
                xWe0330_0400 = False
            End If

            If cbWe9.Checked = True Then
                xWe0400_0430 = True
            Else
                xWe0400_0430 = False
            End If

            If cbWe10.Checked = True Then
                xWe0430_0500 = True
            Else
                xWe0430_0500 = False
            End If

            If cbWe11.Checked = True Then
                xWe0500_0530 = True
            Else
                xWe0500_0530 = False
            End If

            If cbWe12.Checked = True Then
                xWe0530_0600 = True
            Else
                xWe0530_0600 = False
            End If

            If cbWe13.Checked = True Then
                xWe0600_0630 = True
            Else
                xWe0600_0630 = False
            End If

            If cbWe14.Checked = True Then
                xWe0630_0700 = True
            Else
                xWe0630_0700 = False
            End If

            If cbWe15.Checked = True Then
                xWe0700_0730 = True
            Else
                xWe0700_0730 = False
            End If

            If cbWe16.Checked = True Then
                xWe0730_0800 = True
            Else
                xWe0730_0800 = False
            End If

            ' Ticking only boxes 17 to 20 on Wednesday stores True in the four fields xWe0800_0830
            ' through xWe0930_1000, which is 08:00 to 10:00, and False in the other 44.
            If cbWe17.Checked = True Then
                xWe0800_0830 = True
            Else
                xWe0800_0830 = False
            End If

            If cbWe18.Checked = True Then
                xWe0830_0900 = True
            Else
                xWe0830_0900 = False
            End If

            If cbWe19.Checked = True Then
                xWe0900_0930 = True
            Else
                xWe0900_0930 = False
            End If

            If cbWe20.Checked = True Then
                xWe0930_1000 = True
            Else
                xWe0930_1000 = False
            End If

            If cbWe21.Checked = True Then
                xWe1000_1030 = True
            Else
                xWe1000_1030 = False
            End If

            If cbWe22.Checked = True Then
                xWe1030_1100 = True
            Else
                xWe1030_1100 = False
            End If

            If cbWe23.Checked = True Then
                xWe1100_1130 = True
            Else
                xWe1100_1130 = False
            End If

            If cbWe24.Checked = True Then
                xWe1130_1200 = True
            Else
                xWe1130_1200 = False
            End If

            If cbWe25.Checked = True Then
                xWe1200_1230 = True
            Else
                xWe1200_1230 = False
            End If

            If cbWe26.Checked = True Then
                xWe1230_1300 = True
            Else
                xWe1230_1300 = False
            End If

            If cbWe27.Checked = True Then
                xWe1300_1330 = True
            Else
                xWe1300_1330 = False
            End If

            If cbWe28.Checked = True Then
                xWe1330_1400 = True
            Else
                xWe1330_1400 = False
            End If

            If cbWe29.Checked = True Then
                xWe1400_1430 = True
            Else
                xWe1400_1430 = False
            End If

            If cbWe30.Checked = True Then
                xWe1430_1500 = True
            Else
                xWe1430_1500 = False
            End If

            If cbWe31.Checked = True Then
                xWe1500_1530 = True
            Else
                xWe1500_1530 = False
            End If

            If cbWe32.Checked = True Then
                xWe1530_1600 = True
            Else
                xWe1530_1600 = False
            End If

            If cbWe33.Checked = True Then
                xWe1600_1630 = True
            Else
                xWe1600_1630 = False
            End If

            If cbWe34.Checked = True Then
                xWe1630_1700 = True
            Else
                xWe1630_1700 = False
            End If

            If cbWe35.Checked = True Then
                xWe1700_1730 = True
            Else
                xWe1700_1730 = False
            End If

            If cbWe36.Checked = True Then
                xWe1730_1800 = True
            Else
                xWe1730_1800 = False
            End If

            If cbWe37.Checked = True Then
                xWe1800_1830 = True
            Else
                xWe1800_1830 = False
            End If

            If cbWe38.Checked = True Then
                xWe1830_1900 = True
            Else
                xWe1830_1900 = False
            End If

            If cbWe39.Checked = True Then
                xWe1900_1930 = True
            Else
                xWe1900_1930 = False
            End If

            ' cbWe40 starts 39 × 30 = 1,170 minutes after midnight, which is 19:30, so it is saved
            ' to xWe1930_2000.
            If cbWe40.Checked = True Then
                xWe1930_2000 = True
            Else
                xWe1930_2000 = False
            End If

            If cbWe41.Checked = True Then
                xWe2000_2030 = True
            Else
                xWe2000_2030 = False
            End If

            If cbWe42.Checked = True Then
                xWe2030_2100 = True
            Else
                xWe2030_2100 = False
            End If

            If cbWe43.Checked = True Then
                xWe2100_2130 = True
            Else
                xWe2100_2130 = False
            End If

            If cbWe44.Checked = True Then
                xWe2130_2200 = True
            Else
                xWe2130_2200 = False
            End If

            If cbWe45.Checked = True Then
                xWe2200_2230 = True
            Else
                xWe2200_2230 = False
            End If

            If cbWe46.Checked = True Then
                xWe2230_2300 = True
            Else
                xWe2230_2300 = False
            End If

            If cbWe47.Checked = True Then
                xWe2300_2330 = True
            Else
                xWe2300_2330 = False
            End If

            If cbWe48.Checked = True Then
                xWe2330_2400 = True
            Else
                xWe2330_2400 = False
            End If

            ' Thursday's boxes are loaded from the fields on each Next from Wednesday, overwriting
            ' any state left on them.
            If xTh0000_0030 = True Then
                cbTh1.Checked = True
            Else
                cbTh1.Checked = False
            End If

            ' cbTh2 is the second half hour of the day, 00:30 to 01:00: (2 − 1) × 30 = 30 minutes
            ' after midnight.
            If xTh0030_0100 = True Then
                cbTh2.Checked = True
            Else
                cbTh2.Checked = False
            End If

            ' cbTh3 starts (3 − 1) × 30 = 60 minutes after midnight, which is 01:00, matching
            ' xTh0100_0130.
            If xTh0100_0130 = True Then
                cbTh3.Checked = True
            Else
                cbTh3.Checked = False
            End If

            If xTh0130_0200 = True Then
                cbTh4.Checked = True
            Else
                cbTh4.Checked = False
            End If

            If xTh0200_0230 = True Then
                cbTh5.Checked = True
            Else
                cbTh5.Checked = False
            End If

            If xTh0230_0300 = True Then
                cbTh6.Checked = True
            Else
                cbTh6.Checked = False
            End If

            If xTh0300_0330 = True Then
                cbTh7.Checked = True
            Else
                cbTh7.Checked = False
            End If

            If xTh0330_0400 = True Then
                cbTh8.Checked = True
            Else
                cbTh8.Checked = False
            End If

            If xTh0400_0430 = True Then
                cbTh9.Checked = True
            Else
                cbTh9.Checked = False
            End If

            If xTh0430_0500 = True Then
                cbTh10.Checked = True
            Else
                cbTh10.Checked = False
            End If

            If xTh0500_0530 = True Then
                cbTh11.Checked = True
            Else
                cbTh11.Checked = False
            End If

            If xTh0530_0600 = True Then
                cbTh12.Checked = True
            Else
                cbTh12.Checked = False
            End If

            If xTh0600_0630 = True Then
                cbTh13.Checked = True
            Else
                cbTh13.Checked = False
            End If

            If xTh0630_0700 = True Then
                cbTh14.Checked = True
            Else
                cbTh14.Checked = False
            End If

            If xTh0700_0730 = True Then
                cbTh15.Checked = True
            Else
                cbTh15.Checked = False
            End If

            If xTh0730_0800 = True Then
                cbTh16.Checked = True
            Else
                cbTh16.Checked = False
            End If

            ' 08:00 is box 2 × 8 + 1 = 17 and 08:30 is box 18, so a Thursday start at 08:00 shows
            ' as cbTh17 ticked.
            If xTh0800_0830 = True Then
                cbTh17.Checked = True
            Else
                cbTh17.Checked = False
            End If

            If xTh0830_0900 = True Then
                cbTh18.Checked = True
            Else
                cbTh18.Checked = False
            End If

            If xTh0900_0930 = True Then
                cbTh19.Checked = True
            Else
                cbTh19.Checked = False
            End If

            If xTh0930_1000 = True Then
                cbTh20.Checked = True
            Else
                cbTh20.Checked = False
            End If

            If xTh1000_1030 = True Then
                cbTh21.Checked = True
            Else
                cbTh21.Checked = False
            End If

            If xTh1030_1100 = True Then
                cbTh22.Checked = True
            Else
                cbTh22.Checked = False
            End If

            If xTh1100_1130 = True Then
                cbTh23.Checked = True
            Else
                cbTh23.Checked = False
            End If

            If xTh1130_1200 = True Then
                cbTh24.Checked = True
            Else
                cbTh24.Checked = False
            End If

            If xTh1200_1230 = True Then
                cbTh25.Checked = True
            Else
                cbTh25.Checked = False
            End If

            If xTh1230_1300 = True Then
                cbTh26.Checked = True
            Else
                cbTh26.Checked = False
            End If

            If xTh1300_1330 = True Then
                cbTh27.Checked = True
            Else
                cbTh27.Checked = False
            End If

            If xTh1330_1400 = True Then
                cbTh28.Checked = True
            Else
                cbTh28.Checked = False
            End If

            If xTh1400_1430 = True Then
                cbTh29.Checked = True
            Else
                cbTh29.Checked = False
            End If

            If xTh1430_1500 = True Then
                cbTh30.Checked = True
            Else
                cbTh30.Checked = False
            End If

            If xTh1500_1530 = True Then
                cbTh31.Checked = True
            Else
                cbTh31.Checked = False
            End If

            If xTh1530_1600 = True Then
                cbTh32.Checked = True
            Else
                cbTh32.Checked = False
            End If

            If xTh1600_1630 = True Then
                cbTh33.Checked = True
            Else
                cbTh33.Checked = False
            End If

            If xTh1630_1700 = True Then
                cbTh34.Checked = True
            Else
                cbTh34.Checked = False
            End If

            If xTh1700_1730 = True Then
                cbTh35.Checked = True
            Else
                cbTh35.Checked = False
            End If

            If xTh1730_1800 = True Then
                cbTh36.Checked = True
            Else
                cbTh36.Checked = False
            End If

            ' 18:00 is box 2 × 18 + 1 = 37, so the evening from 18:00 onward is boxes 37 to 48:
            ' twelve boxes, or six hours.
            If xTh1800_1830 = True Then
                cbTh37.Checked = True
            Else
                cbTh37.Checked = False
            End If

            If xTh1830_1900 = True Then
                cbTh38.Checked = True
            Else
                cbTh38.Checked = False
            End If

            If xTh1900_1930 = True Then
                cbTh39.Checked = True
            Else
                cbTh39.Checked = False
            End If

            If xTh1930_2000 = True Then
                cbTh40.Checked = True
            Else
                cbTh40.Checked = False
            End If

            If xTh2000_2030 = True Then
                cbTh41.Checked = True
            Else
                cbTh41.Checked = False
            End If

            If xTh2030_2100 = True Then
                cbTh42.Checked = True
            Else
                cbTh42.Checked = False
            End If

            If xTh2100_2130 = True Then
                cbTh43.Checked = True
            Else
                cbTh43.Checked = False
            End If

            If xTh2130_2200 = True Then
                cbTh44.Checked = True
            Else
                cbTh44.Checked = False
            End If

            If xTh2200_2230 = True Then
                cbTh45.Checked = True
            Else
                cbTh45.Checked = False
            End If

            If xTh2230_2300 = True Then
                cbTh46.Checked = True
            Else
                cbTh46.Checked = False
            End If

            If xTh2300_2330 = True Then
                cbTh47.Checked = True
            Else
                cbTh47.Checked = False
            End If

            If xTh2330_2400 = True Then
                cbTh48.Checked = True
            Else
                cbTh48.Checked = False
            End If

            ' R2 locks Thursday after loading, so the stored Thursday slots pass through the next
            ' save unchanged.
            If xAccountType = "R2" Then
                ' For a non-R2 account this block is skipped, and the Thursday boxes keep whatever
                ' Enabled state they already had, since this handler never sets Enabled to True.
                cbTh1.Enabled = False
                cbTh2.Enabled = False
                cbTh3.Enabled = False
                cbTh4.Enabled = False
                cbTh5.Enabled = False
                cbTh6.Enabled = False
                cbTh7.Enabled = False
                cbTh8.Enabled = False
                cbTh9.Enabled = False
                cbTh10.Enabled = False
                cbTh11.Enabled = False
                cbTh12.Enabled = False
                cbTh13.Enabled = False
                cbTh14.Enabled = False
                cbTh15.Enabled = False
                cbTh16.Enabled = False
                cbTh17.Enabled = False
                cbTh18.Enabled = False
                cbTh19.Enabled = False
                cbTh20.Enabled = False
                cbTh21.Enabled = False
                cbTh22.Enabled = False
                cbTh23.Enabled = False
                cbTh24.Enabled = False
                cbTh25.Enabled = False
                cbTh26.Enabled = False
                cbTh27.Enabled = False
                cbTh28.Enabled = False
                cbTh29.Enabled = False
                cbTh30.Enabled = False
                cbTh31.Enabled = False
                cbTh32.Enabled = False
                cbTh33.Enabled = False
                cbTh34.Enabled = False
                cbTh35.Enabled = False
                cbTh36.Enabled = False
                cbTh37.Enabled = False
                cbTh38.Enabled = False
                cbTh39.Enabled = False
                cbTh40.Enabled = False
                cbTh41.Enabled = False
                cbTh42.Enabled = False
                cbTh43.Enabled = False
                cbTh44.Enabled = False
                cbTh45.Enabled = False
                cbTh46.Enabled = False
                cbTh47.Enabled = False
                cbTh48.Enabled = False
                lblR2Thursday.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = Thursday.PageIndex Then
            ' Thursday always leads to Friday. The wizard's own move is cancelled, as in every
            ' branch after the title page.
            args.Cancel = True
            ' In this handler Friday is entered only from Thursday.
            WizardEditScreen.CurrentPageIndex = Friday.PageIndex

            ' Each Thursday field gets an explicit True or False from its box, so after this click
            ' the 48 Thursday fields match the page exactly.
            If cbTh1.Checked = True Then
                xTh0000_0030 = True
            Else
                xTh0000_0030 = False
            End If

            If cbTh2.Checked = True Then
                xTh0030_0100 = True
            Else
                xTh0030_0100 = False
            End If

            If cbTh3.Checked = True Then
                xTh0100_0130 = True
            Else
                xTh0100_0130 = False
            End If

            If cbTh4.Checked = True Then
                xTh0130_0200 = True
            Else
                xTh0130_0200 = False
            End If

            If cbTh5.Checked = True Then
                xTh0200_0230 = True
            Else
                xTh0200_0230 = False
            End If

            If cbTh6.Checked = True Then
                xTh0230_0300 = True
            Else
                xTh0230_0300 = False
            End If

            If cbTh7.Checked = True Then
                xTh0300_0330 = True
            Else
                xTh0300_0330 = False
            End If

            If cbTh8.Checked = True Then
                xTh0330_0400 = True
            Else
                xTh0330_0400 = False
            End If

            If cbTh9.Checked = True Then
                xTh0400_0430 = True
            Else
                xTh0400_0430 = False
            End If

            If cbTh10.Checked = True Then
                xTh0430_0500 = True
            Else
                xTh0430_0500 = False
            End If

            If cbTh11.Checked = True Then
                xTh0500_0530 = True
            Else
                xTh0500_0530 = False
            End If

            If cbTh12.Checked = True Then
                xTh0530_0600 = True
            Else
                xTh0530_0600 = False
            End If

            ' Boxes 1 to 12 are 00:00 to 06:00, so a six-hour night shift is twelve True fields,
            ' xTh0000_0030 through xTh0530_0600. Box 13, saved here, starts at 06:00.
            If cbTh13.Checked = True Then
                xTh0600_0630 = True
            Else
                xTh0600_0630 = False
            End If

            If cbTh14.Checked = True Then
                xTh0630_0700 = True
            Else
                xTh0630_0700 = False
            End If

            If cbTh15.Checked = True Then
                xTh0700_0730 = True
            Else
                xTh0700_0730 = False
            End If

            If cbTh16.Checked = True Then
                xTh0730_0800 = True
            Else
                xTh0730_0800 = False
            End If

            If cbTh17.Checked = True Then
                xTh0800_0830 = True
            Else
                xTh0800_0830 = False
            End If

            If cbTh18.Checked = True Then
                xTh0830_0900 = True
            Else
                xTh0830_0900 = False
            End If

            If cbTh19.Checked = True Then
                xTh0900_0930 = True
            Else
                xTh0900_0930 = False
            End If

            If cbTh20.Checked = True Then
                xTh0930_1000 = True
            Else
                xTh0930_1000 = False
            End If

            If cbTh21.Checked = True Then
                xTh1000_1030 = True
            Else
                xTh1000_1030 = False
            End If

            If cbTh22.Checked = True Then
                xTh1030_1100 = True
            Else
                xTh1030_1100 = False
            End If

            If cbTh23.Checked = True Then
                xTh1100_1130 = True
            Else
                xTh1100_1130 = False
            End If

            If cbTh24.Checked = True Then
                xTh1130_1200 = True
            Else
                xTh1130_1200 = False
            End If

            ' Boxes 25 to 48 are the second half of the day, so a shift from 12:00 to 24:00 sets
            ' all 24 of these Thursday fields True.
            If cbTh25.Checked = True Then
                xTh1200_1230 = True
            Else
                xTh1200_1230 = False
            End If

            If cbTh26.Checked = True Then
                xTh1230_1300 = True
            Else
                xTh1230_1300 = False
            End If

            If cbTh27.Checked = True Then
                xTh1300_1330 = True
            Else
                xTh1300_1330 = False
            End If

            If cbTh28.Checked = True Then
                xTh1330_1400 = True
            Else
                xTh1330_1400 = False
            End If

            If cbTh29.Checked = True Then
                xTh1400_1430 = True
            Else
                xTh1400_1430 = False
            End If

            If cbTh30.Checked = True Then
                xTh1430_1500 = True
            Else
                xTh1430_1500 = False
            End If

            If cbTh31.Checked = True Then
                xTh1500_1530 = True
            Else
                xTh1500_1530 = False
            End If

            If cbTh32.Checked = True Then
                xTh1530_1600 = True
            Else
                xTh1530_1600 = False
            End If

            If cbTh33.Checked = True Then
                xTh1600_1630 = True
            Else
                xTh1600_1630 = False
            End If

            If cbTh34.Checked = True Then
                xTh1630_1700 = True
            Else
                xTh1630_1700 = False
            End If

            If cbTh35.Checked = True Then
                xTh1700_1730 = True
            Else
                xTh1700_1730 = False
            End If

            If cbTh36.Checked = True Then
                xTh1730_1800 = True
            Else
                xTh1730_1800 = False
            End If

            If cbTh37.Checked = True Then
                xTh1800_1830 = True
            Else
                xTh1800_1830 = False
            End If

            If cbTh38.Checked = True Then
                xTh1830_1900 = True
            Else
                xTh1830_1900 = False
            End If

            If cbTh39.Checked = True Then
                xTh1900_1930 = True
            Else
                xTh1900_1930 = False
            End If

            If cbTh40.Checked = True Then
                xTh1930_2000 = True
            Else
                xTh1930_2000 = False
            End If

            If cbTh41.Checked = True Then
                xTh2000_2030 = True
            Else
                xTh2000_2030 = False
            End If

            If cbTh42.Checked = True Then
                xTh2030_2100 = True
            Else
                xTh2030_2100 = False
            End If

            If cbTh43.Checked = True Then
                xTh2100_2130 = True
            Else
                xTh2100_2130 = False
            End If

            If cbTh44.Checked = True Then
                xTh2130_2200 = True
            Else
                xTh2130_2200 = False
            End If

            If cbTh45.Checked = True Then
                xTh2200_2230 = True
            Else
                xTh2200_2230 = False
            End If

            If cbTh46.Checked = True Then
                xTh2230_2300 = True
            Else
                xTh2230_2300 = False
            End If

            If cbTh47.Checked = True Then
                xTh2300_2330 = True
            Else
                xTh2300_2330 = False
            End If

            If cbTh48.Checked = True Then
                xTh2330_2400 = True
            Else
                xTh2330_2400 = False
            End If

            ' Friday's boxes are filled from the fields here, with the same box numbering as every
            ' other day.
            If xFr0000_0030 = True Then
                cbFr1.Checked = True
            Else
                cbFr1.Checked = False
            End If

            ' The load reads the xFr fields whether or not xFriday is True, so a Friday that is
            ' not a working day still shows its stored slots.
            If xFr0030_0100 = True Then
                cbFr2.Checked = True
            Else
                cbFr2.Checked = False
            End If

            If xFr0100_0130 = True Then
                cbFr3.Checked = True
            Else
                cbFr3.Checked = False
            End If

            If xFr0130_0200 = True Then
                cbFr4.Checked = True
            Else
                cbFr4.Checked = False
            End If

            If xFr0200_0230 = True Then
                cbFr5.Checked = True
            Else
                cbFr5.Checked = False
            End If

            If xFr0230_0300 = True Then
                cbFr6.Checked = True
            Else
                cbFr6.Checked = False
            End If

            If xFr0300_0330 = True Then
                cbFr7.Checked = True
            Else
                cbFr7.Checked = False
            End If

            If xFr0330_0400 = True Then
                cbFr8.Checked = True
            Else
                cbFr8.Checked = False
            End If

            If xFr0400_0430 = True Then
                cbFr9.Checked = True
            Else
                cbFr9.Checked = False
            End If

            If xFr0430_0500 = True Then
                cbFr10.Checked = True
            Else
                cbFr10.Checked = False
            End If

            If xFr0500_0530 = True Then
                cbFr11.Checked = True
            Else
                cbFr11.Checked = False
            End If

            If xFr0530_0600 = True Then
                cbFr12.Checked = True
            Else
                cbFr12.Checked = False
            End If

            If xFr0600_0630 = True Then
                cbFr13.Checked = True
            Else
                cbFr13.Checked = False
            End If

            If xFr0630_0700 = True Then
                cbFr14.Checked = True
            Else
                cbFr14.Checked = False
            End If

            If xFr0700_0730 = True Then
                cbFr15.Checked = True
            Else
                cbFr15.Checked = False
            End If

            If xFr0730_0800 = True Then
                cbFr16.Checked = True
            Else
                cbFr16.Checked = False
            End If

            If xFr0800_0830 = True Then
                cbFr17.Checked = True
            Else
                cbFr17.Checked = False
            End If

            If xFr0830_0900 = True Then
                cbFr18.Checked = True
            Else
                cbFr18.Checked = False
            End If

            If xFr0900_0930 = True Then
                cbFr19.Checked = True
            Else
                cbFr19.Checked = False
            End If

            If xFr0930_1000 = True Then
                cbFr20.Checked = True
            Else
                cbFr20.Checked = False
            End If

            ' For xFr1000_1030, 10 × 60 = 600 minutes, 600 / 30 = 20, and 20 + 1 gives box 21.
            If xFr1000_1030 = True Then
                cbFr21.Checked = True
            Else
                cbFr21.Checked = False
            End If

            If xFr1030_1100 = True Then
                cbFr22.Checked = True
            Else
                cbFr22.Checked = False
            End If

            If xFr1100_1130 = True Then
                cbFr23.Checked = True
            Else
                cbFr23.Checked = False
            End If

            If xFr1130_1200 = True Then
                cbFr24.Checked = True
            Else
                cbFr24.Checked = False
            End If

            If xFr1200_1230 = True Then
                cbFr25.Checked = True
            Else
                cbFr25.Checked = False
            End If

            If xFr1230_1300 = True Then
                cbFr26.Checked = True
            Else
                cbFr26.Checked = False
            End If

            If xFr1300_1330 = True Then
                cbFr27.Checked = True
            Else
                cbFr27.Checked = False
            End If

            If xFr1330_1400 = True Then
                cbFr28.Checked = True
            Else
                cbFr28.Checked = False
            End If

            If xFr1400_1430 = True Then
                cbFr29.Checked = True
            Else
                cbFr29.Checked = False
            End If

            If xFr1430_1500 = True Then
                cbFr30.Checked = True
            Else
                cbFr30.Checked = False
            End If

            If xFr1500_1530 = True Then
                cbFr31.Checked = True
            Else
                cbFr31.Checked = False
            End If

            If xFr1530_1600 = True Then
                cbFr32.Checked = True
            Else
                cbFr32.Checked = False
            End If

            ' cbFr33 starts 32 × 30 = 960 minutes after midnight, which is 16:00, matching
            ' xFr1600_1630.
            If xFr1600_1630 = True Then
                cbFr33.Checked = True
            Else
                cbFr33.Checked = False
            End If

            If xFr1630_1700 = True Then
                cbFr34.Checked = True
            Else
                cbFr34.Checked = False
            End If

            If xFr1700_1730 = True Then
                cbFr35.Checked = True
            Else
                cbFr35.Checked = False
            End If

            If xFr1730_1800 = True Then
                cbFr36.Checked = True
            Else
                cbFr36.Checked = False
            End If

            If xFr1800_1830 = True Then
                cbFr37.Checked = True
            Else
                cbFr37.Checked = False
            End If

            If xFr1830_1900 = True Then
                cbFr38.Checked = True
            Else
                cbFr38.Checked = False
            End If

            If xFr1900_1930 = True Then
                cbFr39.Checked = True
            Else
                cbFr39.Checked = False
            End If

            If xFr1930_2000 = True Then
                cbFr40.Checked = True
            Else
                cbFr40.Checked = False
            End If

            If xFr2000_2030 = True Then
                cbFr41.Checked = True
            Else
                cbFr41.Checked = False
            End If

            If xFr2030_2100 = True Then
                cbFr42.Checked = True
            Else
                cbFr42.Checked = False
            End If

            If xFr2100_2130 = True Then
                cbFr43.Checked = True
            Else
                cbFr43.Checked = False
            End If

            If xFr2130_2200 = True Then
                cbFr44.Checked = True
            Else
                cbFr44.Checked = False
            End If

            ' A shift that crosses midnight is split across two pages. Friday 22:00 to 24:00 is
            ' cbFr45 to cbFr48, and the part after midnight falls on Saturday's boxes from cbSa1
            ' onward.
            If xFr2200_2230 = True Then
                cbFr45.Checked = True
            Else
                cbFr45.Checked = False
            End If

            If xFr2230_2300 = True Then
                cbFr46.Checked = True
            Else
                cbFr46.Checked = False
            End If

            If xFr2300_2330 = True Then
                cbFr47.Checked = True
            Else
                cbFr47.Checked = False
            End If

            If xFr2330_2400 = True Then
                cbFr48.Checked = True
            Else
                cbFr48.Checked = False
            End If

            ' R2 locks Friday after loading; the disabled boxes keep the loaded values for the
            ' next save.
            If xAccountType = "R2" Then
                ' Friday is locked on the click that enters it, one click before the Friday save
                ' reads these boxes.
                cbFr1.Enabled = False
                cbFr2.Enabled = False
                cbFr3.Enabled = False
                cbFr4.Enabled = False
                cbFr5.Enabled = False
                cbFr6.Enabled = False
                cbFr7.Enabled = False
                cbFr8.Enabled = False
                cbFr9.Enabled = False
                cbFr10.Enabled = False
                cbFr11.Enabled = False
                cbFr12.Enabled = False
                cbFr13.Enabled = False
                cbFr14.Enabled = False
                cbFr15.Enabled = False
                cbFr16.Enabled = False
                cbFr17.Enabled = False
                cbFr18.Enabled = False
                cbFr19.Enabled = False
                cbFr20.Enabled = False
                cbFr21.Enabled = False
                cbFr22.Enabled = False
                cbFr23.Enabled = False
                cbFr24.Enabled = False
                cbFr25.Enabled = False
                cbFr26.Enabled = False
                cbFr27.Enabled = False
                cbFr28.Enabled = False
                cbFr29.Enabled = False
                cbFr30.Enabled = False
                cbFr31.Enabled = False
                cbFr32.Enabled = False
                cbFr33.Enabled = False
                cbFr34.Enabled = False
                cbFr35.Enabled = False
                cbFr36.Enabled = False
                cbFr37.Enabled = False
                cbFr38.Enabled = False
                cbFr39.Enabled = False
                cbFr40.Enabled = False
                cbFr41.Enabled = False
                cbFr42.Enabled = False
                cbFr43.Enabled = False
                cbFr44.Enabled = False
                cbFr45.Enabled = False
                cbFr46.Enabled = False
                cbFr47.Enabled = False
                cbFr48.Enabled = False
                lblR2Friday.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = Friday.PageIndex Then
            ' Friday always leads to Saturday, whether or not Saturday was ticked on WorkingDays.
            args.Cancel = True
            ' In this handler Saturday is entered only from Friday.
            WizardEditScreen.CurrentPageIndex = Saturday.PageIndex

            ' Friday's 48 boxes are stored here and only here in this handler; leaving Friday any
            ' other way does not run this save.
            If cbFr1.Checked = True Then
                xFr0000_0030 = True
            Else
                xFr0000_0030 = False
            End If

            ' For example, cbFr2 ticked and cbFr3 clear store True in xFr0030_0100 and False in
            ' xFr0100_0130.
            If cbFr2.Checked = True Then
                xFr0030_0100 = True
            Else
                xFr0030_0100 = False
            End If

            If cbFr3.Checked = True Then
                xFr0100_0130 = True
            Else
                xFr0100_0130 = False
            End If

            If cbFr4.Checked = True Then
                xFr0130_0200 = True
            Else
                xFr0130_0200 = False
            End If

            If cbFr5.Checked = True Then
                xFr0200_0230 = True
            Else
                xFr0200_0230 = False
            End If

            If cbFr6.Checked = True Then
                xFr0230_0300 = True
            Else
                xFr0230_0300 = False
            End If

            If cbFr7.Checked = True Then
                xFr0300_0330 = True
            Else
                xFr0300_0330 = False
            End If

            If cbFr8.Checked = True Then
                xFr0330_0400 = True
            Else
                xFr0330_0400 = False
            End If

            If cbFr9.Checked = True Then
                xFr0400_0430 = True
            Else
                xFr0400_0430 = False
            End If

            If cbFr10.Checked = True Then
                xFr0430_0500 = True
            Else
                xFr0430_0500 = False
            End If

            If cbFr11.Checked = True Then
                xFr0500_0530 = True
            Else
                xFr0500_0530 = False
            End If

            If cbFr12.Checked = True Then
                xFr0530_0600 = True
            Else
                xFr0530_0600 = False
            End If

            If cbFr13.Checked = True Then
                xFr0600_0630 = True
            Else
                xFr0600_0630 = False
            End If

            If cbFr14.Checked = True Then
                xFr0630_0700 = True
            Else
                xFr0630_0700 = False
            End If

            If cbFr15.Checked = True Then
                xFr0700_0730 = True
            Else
                xFr0700_0730 = False
            End If

            If cbFr16.Checked = True Then
                xFr0730_0800 = True
            Else
                xFr0730_0800 = False
            End If

            If cbFr17.Checked = True Then
                xFr0800_0830 = True
            Else
                xFr0800_0830 = False
            End If

            If cbFr18.Checked = True Then
                xFr0830_0900 = True
            Else
                xFr0830_0900 = False
            End If

            If cbFr19.Checked = True Then
                xFr0900_0930 = True
            Else
                xFr0900_0930 = False
            End If

            If cbFr20.Checked = True Then
                xFr0930_1000 = True
            Else
                xFr0930_1000 = False
            End If

            If cbFr21.Checked = True Then
                xFr1000_1030 = True
            Else
                xFr1000_1030 = False
            End If

            If cbFr22.Checked = True Then
                xFr1030_1100 = True
            Else
                xFr1030_1100 = False
            End If

            If cbFr23.Checked = True Then
                xFr1100_1130 = True
            Else
                xFr1100_1130 = False
            End If

            If cbFr24.Checked = True Then
                xFr1130_1200 = True
            Else
                xFr1130_1200 = False
            End If

            If cbFr25.Checked = True Then
                xFr1200_1230 = True
            Else
                xFr1200_1230 = False
            End If

            If cbFr26.Checked = True Then
                xFr1230_1300 = True
            Else
                xFr1230_1300 = False
            End If

            If cbFr27.Checked = True Then
                xFr1300_1330 = True
            Else
                xFr1300_1330 = False
            End If

            If cbFr28.Checked = True Then
                xFr1330_1400 = True
            Else
                xFr1330_1400 = False
            End If

            If cbFr29.Checked = True Then
                xFr1400_1430 = True
            Else
                xFr1400_1430 = False
            End If

            If cbFr30.Checked = True Then
                xFr1430_1500 = True
            Else
                xFr1430_1500 = False
            End If

            If cbFr31.Checked = True Then
                xFr1500_1530 = True
            Else
                xFr1500_1530 = False
            End If

            If cbFr32.Checked = True Then
                xFr1530_1600 = True
            Else
                xFr1530_1600 = False
            End If

            If cbFr33.Checked = True Then
                xFr1600_1630 = True
            Else
                xFr1600_1630 = False
            End If

            If cbFr34.Checked = True Then
                xFr1630_1700 = True
            Else
                xFr1630_1700 = False
            End If

            If cbFr35.Checked = True Then
                xFr1700_1730 = True
            Else
                xFr1700_1730 = False
            End If

            If cbFr36.Checked = True Then
                xFr1730_1800 = True
            Else
                xFr1730_1800 = False
            End If

            If cbFr37.Checked = True Then
                xFr1800_1830 = True
            Else
                xFr1800_1830 = False
            End If

            If cbFr38.Checked = True Then
                xFr1830_1900 = True
            Else
                xFr1830_1900 = False
            End If

            If cbFr39.Checked = True Then
                xFr1900_1930 = True
            Else
                xFr1900_1930 = False
            End If

            If cbFr40.Checked = True Then
                xFr1930_2000 = True
            Else
                xFr1930_2000 = False
            End If

            If cbFr41.Checked = True Then
                xFr2000_2030 = True
            Else
                xFr2000_2030 = False
            End If

            If cbFr42.Checked = True Then
                xFr2030_2100 = True
            Else
                xFr2030_2100 = False
            End If

            If cbFr43.Checked = True Then
                xFr2100_2130 = True
            Else
                xFr2100_2130 = False
            End If

            If cbFr44.Checked = True Then
                xFr2130_2200 = True
            Else
                xFr2130_2200 = False
            End If

            ' In the midnight example, Friday boxes 45 to 48 ticked save True into xFr2200_2230
            ' through xFr2330_2400. The Saturday part of that shift is saved only when Next is
            ' pressed on Saturday.
            If cbFr45.Checked = True Then
                xFr2200_2230 = True
            Else
                xFr2200_2230 = False
            End If

            If cbFr46.Checked = True Then
                xFr2230_2300 = True
            Else
                xFr2230_2300 = False
            End If

            If cbFr47.Checked = True Then
                xFr2300_2330 = True
            Else
                xFr2300_2330 = False
            End If

            If cbFr48.Checked = True Then
                xFr2330_2400 = True
            Else
                xFr2330_2400 = False
            End If

            ' Saturday's boxes are reloaded from the fields on each Next from Friday.
            If xSa0000_0030 = True Then
                cbSa1.Checked = True
            Else
                cbSa1.Checked = False
            End If

            ' Saturday's first four boxes, cbSa1 to cbSa4, cover 00:00 to 02:00, since box 4
            ' starts at 3 × 30 = 90 minutes, which is 01:30. They hold the after-midnight part of
            ' a Friday shift from 22:00 to 02:00.
            If xSa0030_0100 = True Then
                cbSa2.Checked = True
            Else
                cbSa2.Checked = False
            End If

            If xSa0100_0130 = True Then
                cbSa3.Checked = True
            Else
                cbSa3.Checked = False
            End If

            If xSa0130_0200 = True Then
                cbSa4.Checked = True
            Else
                cbSa4.Checked = False
            End If

            If xSa0200_0230 = True Then
                cbSa5.Checked = True
            Else
                cbSa5.Checked = False
            End If

            If xSa0230_0300 = True Then
                cbSa6.Checked = True
            Else
                cbSa6.Checked = False
            End If

            If xSa0300_0330 = True Then
                cbSa7.Checked = True
            Else
                cbSa7.Checked = False
            End If

            If xSa0330_0400 = True Then
                cbSa8.Checked = True
            Else
                cbSa8.Checked = False
            End If

            If xSa0400_0430 = True Then
                cbSa9.Checked = True
            Else
                cbSa9.Checked = False
            End If

            If xSa0430_0500 = True Then
                cbSa10.Checked = True
            Else
                cbSa10.Checked = False
            End If

            If xSa0500_0530 = True Then
                cbSa11.Checked = True
            Else
                cbSa11.Checked = False
            End If

            If xSa0530_0600 = True Then
                cbSa12.Checked = True
            Else
                cbSa12.Checked = False
            End If

            If xSa0600_0630 = True Then
                cbSa13.Checked = True
            Else
                cbSa13.Checked = False
            End If

            If xSa0630_0700 = True Then
                cbSa14.Checked = True
            Else
                cbSa14.Checked = False
            End If

            If xSa0700_0730 = True Then
                cbSa15.Checked = True
            Else
                cbSa15.Checked = False
            End If

            If xSa0730_0800 = True Then
                cbSa16.Checked = True
            Else
                cbSa16.Checked = False
            End If

            If xSa0800_0830 = True Then
                cbSa17.Checked = True
            Else
                cbSa17.Checked = False
            End If

            If xSa0830_0900 = True Then
                cbSa18.Checked = True
            Else
                cbSa18.Checked = False
            End If

            If xSa0900_0930 = True Then
                cbSa19.Checked = True
            Else
                cbSa19.Checked = False
            End If

            ' cbSa20 starts 19 × 30 = 570 minutes after midnight, which is 09:30, matching
            ' xSa0930_1000.
            If xSa0930_1000 = True Then
                cbSa20.Checked = True
            Else
                cbSa20.Checked = False
            End If

            If xSa1000_1030 = True Then
                cbSa21.Checked = True
            Else
                cbSa21.Checked = False
            End If

            If xSa1030_1100 = True Then
                cbSa22.Checked = True
            Else
                cbSa22.Checked = False
            End If

            If xSa1100_1130 = True Then
                cbSa23.Checked = True
            Else
                cbSa23.Checked = False
            End If

            If xSa1130_1200 = True Then
                cbSa24.Checked = True
            Else
                cbSa24.Checked = False
            End If

            ' A weekend half-day from 08:00 to 12:00 is boxes 17 to 24. Box 25, loaded here,
            ' begins the afternoon at 12:00.
            If xSa1200_1230 = True Then
                cbSa25.Checked = True
            Else
                cbSa25.Checked = False
            End If

            If xSa1230_1300 = True Then
                cbSa26.Checked = True
            Else
                cbSa26.Checked = False
            End If

            If xSa1300_1330 = True Then
                cbSa27.Checked = True
            Else
                cbSa27.Checked = False
            End If

            If xSa1330_1400 = True Then
                cbSa28.Checked = True
            Else
                cbSa28.Checked = False
            End If

            If xSa1400_1430 = True Then
                cbSa29.Checked = True
            Else
                cbSa29.Checked = False
            End If

            If xSa1430_1500 = True Then
                cbSa30.Checked = True
            Else
                cbSa30.Checked = False
            End If

            If xSa1500_1530 = True Then
                cbSa31.Checked = True
            Else
                cbSa31.Checked = False
            End If

            If xSa1530_1600 = True Then
                cbSa32.Checked = True
            Else
                cbSa32.Checked = False
            End If

            If xSa1600_1630 = True Then
                cbSa33.Checked = True
            Else
                cbSa33.Checked = False
            End If

            If xSa1630_1700 = True Then
                cbSa34.Checked = True
            Else
                cbSa34.Checked = False
            End If

            If xSa1700_1730 = True Then
                cbSa35.Checked = True
            Else
                cbSa35.Checked = False
            End If

            If xSa1730_1800 = True Then
                cbSa36.Checked = True
            Else
                cbSa36.Checked = False
            End If

            If xSa1800_1830 = True Then
                cbSa37.Checked = True
            Else
                cbSa37.Checked = False
            End If

            If xSa1830_1900 = True Then
                cbSa38.Checked = True
            Else
                cbSa38.Checked = False
            End If

            If xSa1900_1930 = True Then
                cbSa39.Checked = True
            Else
                cbSa39.Checked = False
            End If

            If xSa1930_2000 = True Then
                cbSa40.Checked = True
            Else
                cbSa40.Checked = False
            End If

            If xSa2000_2030 = True Then
                cbSa41.Checked = True
            Else
                cbSa41.Checked = False
            End If

            If xSa2030_2100 = True Then
                cbSa42.Checked = True
            Else
                cbSa42.Checked = False
            End If

            If xSa2100_2130 = True Then
                cbSa43.Checked = True
            Else
                cbSa43.Checked = False
            End If

            If xSa2130_2200 = True Then
                cbSa44.Checked = True
            Else
                cbSa44.Checked = False
            End If

            If xSa2200_2230 = True Then
                cbSa45.Checked = True
            Else
                cbSa45.Checked = False
            End If

            If xSa2230_2300 = True Then
                cbSa46.Checked = True
            Else
                cbSa46.Checked = False
            End If

            If xSa2300_2330 = True Then
                cbSa47.Checked = True
            Else
                cbSa47.Checked = False
            End If

            If xSa2330_2400 = True Then
                cbSa48.Checked = True
            Else
                cbSa48.Checked = False
            End If

            ' R2 locks Saturday after loading, keeping the stored slots on the page and in the
            ' next save.
            If xAccountType = "R2" Then
                ' Saturday is locked for R2 accounts exactly like the weekdays. No branch in this
                ' handler treats weekend days differently.
                cbSa1.Enabled = False
                cbSa2.Enabled = False
                cbSa3.Enabled = False
                cbSa4.Enabled = False
                cbSa5.Enabled = False
                cbSa6.Enabled = False
                cbSa7.Enabled = False
                cbSa8.Enabled = False
                cbSa9.Enabled = False
                cbSa10.Enabled = False
                cbSa11.Enabled = False
                cbSa12.Enabled = False
                cbSa13.Enabled = False
                cbSa14.Enabled = False
                cbSa15.Enabled = False
                cbSa16.Enabled = False
                cbSa17.Enabled = False
                cbSa18.Enabled = False
                cbSa19.Enabled = False
                cbSa20.Enabled = False
                cbSa21.Enabled = False
                cbSa22.Enabled = False
                cbSa23.Enabled = False
                cbSa24.Enabled = False
                cbSa25.Enabled = False
                cbSa26.Enabled = False
                cbSa27.Enabled = False
                cbSa28.Enabled = False
                cbSa29.Enabled = False
                cbSa30.Enabled = False
                cbSa31.Enabled = False
                cbSa32.Enabled = False
                cbSa33.Enabled = False
                cbSa34.Enabled = False
                cbSa35.Enabled = False
                cbSa36.Enabled = False
                cbSa37.Enabled = False
                cbSa38.Enabled = False
                cbSa39.Enabled = False
                cbSa40.Enabled = False
                cbSa41.Enabled = False
                cbSa42.Enabled = False
                cbSa43.Enabled = False
                cbSa44.Enabled = False
                cbSa45.Enabled = False
                cbSa46.Enabled = False
                cbSa47.Enabled = False
                cbSa48.Enabled = False
                lblR2Saturday.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = Saturday.PageIndex Then
            ' Saturday always leads to Sunday. Sunday is the last day page in the chain.
            args.Cancel = True
            ' Sunday is entered only from Saturday, and it is the last day page this handler moves
            ' to.
            WizardEditScreen.CurrentPageIndex = Sunday.PageIndex

            ' Saturday's boxes are stored with an explicit True or False each, like every other
            ' day.
            If cbSa1.Checked = True Then
                xSa0000_0030 = True
            Else
                xSa0000_0030 = False
            End If

            ' In the midnight example, Saturday boxes 1 to 4 ticked save True into xSa0000_0030
            ' through xSa0130_0200. This completes the Friday 22:00 to Saturday 02:00 shift across
            ' the two days' fields.
            If cbSa2.Checked = True Then
                xSa0030_0100 = True
            Else
                xSa0030_0100 = False
            End If

            If cbSa3.Checked = True Then
                xSa0100_0130 = True
            Else
                xSa0100_0130 = False
            End If

            If cbSa4.Checked = True Then
                xSa0130_0200 = True
            Else
                xSa0130_0200 = False
            End If

            If cbSa5.Checked = True Then
                xSa0200_0230 = True
            Else
                xSa0200_0230 = False
            End If

            If cbSa6.Checked = True Then
                xSa0230_0300 = True
            Else
                xSa0230_0300 = False
            End If

            If cbSa7.Checked = True Then
                xSa0300_0330 = True
            Else
                xSa0300_0330 = False
            End If

            If cbSa8.Checked = True Then
                xSa0330_0400 = True
            Else
                xSa0330_0400 = False
            End If

            If cbSa9.Checked = True Then
                xSa0400_0430 = True
            Else
                xSa0400_0430 = False
            End If

            If cbSa10.Checked = True Then
                xSa0430_0500 = True
            Else
                xSa0430_0500 = False
            End If

            If cbSa11.Checked = True Then
                xSa0500_0530 = True
            Else
                xSa0500_0530 = False
            End If

            If cbSa12.Checked = True Then
                xSa0530_0600 = True
            Else
                xSa0530_0600 = False
            End If

            If cbSa13.Checked = True Then
                xSa0600_0630 = True
            Else
                xSa0600_0630 = False
            End If

            If cbSa14.Checked = True Then
                xSa0630_0700 = True
            Else
                xSa0630_0700 = False
            End If

            If cbSa15.Checked = True Then
                xSa0700_0730 = True
            Else
                xSa0700_0730 = False
            End If

            If cbSa16.Checked = True Then
                xSa0730_0800 = True
            Else
                xSa0730_0800 = False
            End If

            If cbSa17.Checked = True Then
                xSa0800_0830 = True
            Else
                xSa0800_0830 = False
            End If

            If cbSa18.Checked = True Then
                xSa0830_0900 = True
            Else
                xSa0830_0900 = False
            End If

            If cbSa19.Checked = True Then
                xSa0900_0930 = True
            Else
                xSa0900_0930 = False
            End If

            If cbSa20.Checked = True Then
                xSa0930_1000 = True
            Else
                xSa0930_1000 = False
            End If

            If cbSa21.Checked = True Then
                xSa1000_1030 = True
            Else
                xSa1000_1030 = False
            End If

            If cbSa22.Checked = True Then
                xSa1030_1100 = True
            Else
                xSa1030_1100 = False
            End If

            If cbSa23.Checked = True Then
                xSa1100_1130 = True
            Else
                xSa1100_1130 = False
            End If

            If cbSa24.Checked = True Then
                xSa1130_1200 = True
            Else
                xSa1130_1200 = False
            End If

            If cbSa25.Checked = True Then
                xSa1200_1230 = True
            Else
                xSa1200_1230 = False
            End If

            If cbSa26.Checked = True Then
                xSa1230_1300 = True
            Else
                xSa1230_1300 = False
            End If

            If cbSa27.Checked = True Then
                xSa1300_1330 = True
            Else
                xSa1300_1330 = False
            End If

            If cbSa28.Checked = True Then
                xSa1330_1400 = True
            Else
                xSa1330_1400 = False
            End If

            If cbSa29.Checked = True Then
                xSa1400_1430 = True
            Else
                xSa1400_1430 = False
            End If

            If cbSa30.Checked = True Then
                xSa1430_1500 = True
            Else
                xSa1430_1500 = False
            End If

            If cbSa31.Checked = True Then
                xSa1500_1530 = True
            Else
                xSa1500_1530 = False
            End If

            If cbSa32.Checked = True Then
                xSa1530_1600 = True
            Else
                xSa1530_1600 = False
            End If

            If cbSa33.Checked = True Then
                xSa1600_1630 = True
            Else
                xSa1600_1630 = False
            End If

            If cbSa34.Checked = True Then
                xSa1630_1700 = True
            Else
                xSa1630_1700 = False
            End If

            If cbSa35.Checked = True Then
                xSa1700_1730 = True
            Else
                xSa1700_1730 = False
            End If

            If cbSa36.Checked = True Then
                xSa1730_1800 = True
            Else
                xSa1730_1800 = False
            End If

            If cbSa37.Checked = True Then
                xSa1800_1830 = True
            Else
                xSa1800_1830 = False
            End If

            If cbSa38.Checked = True Then
                xSa1830_1900 = True
            Else
                xSa1830_1900 = False
            End If

            If cbSa39.Checked = True Then
                xSa1900_1930 = True
            Else
                xSa1900_1930 = False
            End If

            If cbSa40.Checked = True Then
                xSa1930_2000 = True
            Else
                xSa1930_2000 = False
            End If

            If cbSa41.Checked = True Then
                xSa2000_2030 = True
            Else
                xSa2000_2030 = False
            End If

            If cbSa42.Checked = True Then
                xSa2030_2100 = True
            Else
                xSa2030_2100 = False
            End If

            If cbSa43.Checked = True Then
                xSa2100_2130 = True
            Else
                xSa2100_2130 = False
            End If

            If cbSa44.Checked = True Then
                xSa2130_2200 = True
            Else
                xSa2130_2200 = False
            End If

            If cbSa45.Checked = True Then
                xSa2200_2230 = True
            Else
                xSa2200_2230 = False
            End If

            If cbSa46.Checked = True Then
                xSa2230_2300 = True
            Else
                xSa2230_2300 = False
            End If

            If cbSa47.Checked = True Then
                xSa2300_2330 = True
            Else
                xSa2300_2330 = False
            End If

            If cbSa48.Checked = True Then
                xSa2330_2400 = True
            Else
                xSa2330_2400 = False
            End If

            ' Sunday's boxes are loaded here. This is the last slot page that this handler fills.
            If xSu0000_0030 = True Then
                cbSu1.Checked = True
            Else
                cbSu1.Checked = False
            End If

            ' Nothing in this handler links Sunday's box 48 to Monday's box 1. Each page covers
            ' only its own day, from box 1 to box 48.
            If xSu0030_0100 = True Then
                cbSu2.Checked = True
            Else
                cbSu2.Checked = False
            End If

            If xSu0100_0130 = True Then
                cbSu3.Checked = True
            Else
                cbSu3.Checked = False
            End If

            If xSu0130_0200 = True Then
                cbSu4.Checked = True
            Else
                cbSu4.Checked = False
            End If

            If xSu0200_0230 = True Then
                cbSu5.Checked = True
            Else
                cbSu5.Checked = False
            End If

            If xSu0230_0300 = True Then
                cbSu6.Checked = True
            Else
                cbSu6.Checked = False
            End If

            If xSu0300_0330 = True Then
                cbSu7.Checked = True
            Else
                cbSu7.Checked = False
            End If

            If xSu0330_0400 = True Then
                cbSu8.Checked = True
            Else
                cbSu8.Checked = False
            End If

            If xSu0400_0430 = True Then
                cbSu9.Checked = True
            Else
                cbSu9.Checked = False
            End If

            If xSu0430_0500 = True Then
                cbSu10.Checked = True
            Else
                cbSu10.Checked = False
            End If

            If xSu0500_0530 = True Then
                cbSu11.Checked = True
            Else
                cbSu11.Checked = False
            End If

            If xSu0530_0600 = True Then
                cbSu12.Checked = True
            Else
                cbSu12.Checked = False
            End If

            If xSu0600_0630 = True Then
                cbSu13.Checked = True
            Else
                cbSu13.Checked = False
            End If

            If xSu0630_0700 = True Then
                cbSu14.Checked = True
            Else
                cbSu14.Checked = False
            End If

            If xSu0700_0730 = True Then
                cbSu15.Checked = True
            Else
                cbSu15.Checked = False
            End If

            If xSu0730_0800 = True Then
                cbSu16.Checked = True
            Else
                cbSu16.Checked = False
            End If

            If xSu0800_0830 = True Then
                cbSu17.Checked = True
            Else
                cbSu17.Checked = False
            End If

            If xSu0830_0900 = True Then
                cbSu18.Checked = True
            Else
                cbSu18.Checked = False
            End If

            If xSu0900_0930 = True Then
                cbSu19.Checked = True
            Else
                cbSu19.Checked = False
            End If

            If xSu0930_1000 = True Then
                cbSu20.Checked = True
            Else
                cbSu20.Checked = False
            End If

            If xSu1000_1030 = True Then
                cbSu21.Checked = True
            Else
                cbSu21.Checked = False
            End If

            If xSu1030_1100 = True Then
                cbSu22.Checked = True
            Else
                cbSu22.Checked = False
            End If

            If xSu1100_1130 = True Then
                cbSu23.Checked = True
            Else
                cbSu23.Checked = False
            End If

            If xSu1130_1200 = True Then
                cbSu24.Checked = True
            Else
                cbSu24.Checked = False
            End If

            ' Sunday keeps the same numbering: 12:00 is box 2 × 12 + 1 = 25.
            If xSu1200_1230 = True Then
                cbSu25.Checked = True
            Else
                cbSu25.Checked = False
            End If

            If xSu1230_1300 = True Then
                cbSu26.Checked = True
            Else
                cbSu26.Checked = False
            End If

            If xSu1300_1330 = True Then
                cbSu27.Checked = True
            Else
                cbSu27.Checked = False
            End If

            If xSu1330_1400 = True Then
                cbSu28.Checked = True
            Else
                cbSu28.Checked = False
            End If

            If xSu1400_1430 = True Then
                cbSu29.Checked = True
            Else
                cbSu29.Checked = False
            End If

            If xSu1430_1500 = True Then
                cbSu30.Checked = True
            Else
                cbSu30.Checked = False
            End If

            If xSu1500_1530 = True Then
                cbSu31.Checked = True
            Else
                cbSu31.Checked = False
            End If

            If xSu1530_1600 = True Then
                cbSu32.Checked = True
            Else
                cbSu32.Checked = False
            End If

            If xSu1600_1630 = True Then
                cbSu33.Checked = True
            Else
                cbSu33.Checked = False
            End If

            If xSu1630_1700 = True Then
                cbSu34.Checked = True
            Else
                cbSu34.Checked = False
            End If

            If xSu1700_1730 = True Then
                cbSu35.Checked = True
            Else
                cbSu35.Checked = False
            End If

            If xSu1730_1800 = True Then
                cbSu36.Checked = True
            Else
                cbSu36.Checked = False
            End If

            If xSu1800_1830 = True Then
                cbSu37.Checked = True
            Else
                cbSu37.Checked = False
            End If

            If xSu1830_1900 = True Then
                cbSu38.Checked = True
            Else
                cbSu38.Checked = False
            End If

            If xSu1900_1930 = True Then
                cbSu39.Checked = True
            Else
                cbSu39.Checked = False
            End If

            If xSu1930_2000 = True Then
                cbSu40.Checked = True
            Else
                cbSu40.Checked = False
            End If

            If xSu2000_2030 = True Then
                cbSu41.Checked = True
            Else
                cbSu41.Checked = False
            End If

            If xSu2030_2100 = True Then
                cbSu42.Checked = True
            Else
                cbSu42.Checked = False
            End If

            If xSu2100_2130 = True Then
                cbSu43.Checked = True
            Else
                cbSu43.Checked = False
            End If

            ' cbSu44 starts 43 × 30 = 1,290 minutes after midnight, which is 21:30, matching
            ' xSu2130_2200.
            If xSu2130_2200 = True Then
                cbSu44.Checked = True
            Else
                cbSu44.Checked = False
            End If

            If xSu2200_2230 = True Then
                cbSu45.Checked = True
            Else
                cbSu45.Checked = False
            End If

            If xSu2230_2300 = True Then
                cbSu46.Checked = True
            Else
                cbSu46.Checked = False
            End If

            If xSu2300_2330 = True Then
                cbSu47.Checked = True
            Else
                cbSu47.Checked = False
            End If

            If xSu2330_2400 = True Then
                cbSu48.Checked = True
            Else
                cbSu48.Checked = False
            End If

            ' R2 locks Sunday after loading, so the Sunday save on the next click writes the
            ' loaded values back.
            If xAccountType = "R2" Then
                ' This is the last R2 lock. By the time Sunday is shown, an R2 account that came
                ' by Next has had the clock radios, the seven working-day boxes and all seven
                ' days' slot boxes disabled.
                cbSu1.Enabled = False
                cbSu2.Enabled = False
                cbSu3.Enabled = False
                cbSu4.Enabled = False
                cbSu5.Enabled = False
                cbSu6.Enabled = False
                cbSu7.Enabled = False
                cbSu8.Enabled = False
                cbSu9.Enabled = False
                cbSu10.Enabled = False
                cbSu11.Enabled = False
                cbSu12.Enabled = False
                cbSu13.Enabled = False
                cbSu14.Enabled = False
                cbSu15.Enabled = False
                cbSu16.Enabled = False
                cbSu17.Enabled = False
                cbSu18.Enabled = False
                cbSu19.Enabled = False
                cbSu20.Enabled = False
                cbSu21.Enabled = False
                cbSu22.Enabled = False
                cbSu23.Enabled = False
                cbSu24.Enabled = False
                cbSu25.Enabled = False
                cbSu26.Enabled = False
                cbSu27.Enabled = False
                cbSu28.Enabled = False
                cbSu29.Enabled = False
                cbSu30.Enabled = False
                cbSu31.Enabled = False
                cbSu32.Enabled = False
                cbSu33.Enabled = False
                cbSu34.Enabled = False
                cbSu35.Enabled = False
                cbSu36.Enabled = False
                cbSu37.Enabled = False
                cbSu38.Enabled = False
                cbSu39.Enabled = False
                cbSu40.Enabled = False
                cbSu41.Enabled = False
                cbSu42.Enabled = False
                cbSu43.Enabled = False
                cbSu44.Enabled = False
                cbSu45.Enabled = False
                cbSu46.Enabled = False
                cbSu47.Enabled = False
                cbSu48.Enabled = False
                lblR2Sunday.Visible = True
            End If

        ElseIf WizardEditScreen.CurrentPageIndex = Sunday.PageIndex Then
            ' Sunday leads to WizFinish. This handler loads nothing into WizFinish; the branch
            ' only stores Sunday's boxes.
            args.Cancel = True
            ' WizFinish is the only page this handler moves to without filling any of its
            ' controls.
            WizardEditScreen.CurrentPageIndex = WizFinish.PageIndex

            ' This is the last save in the chain. Once every day page has been left by Next, all
            ' 336 slot fields (7 days × 48 half hours) match the boxes as they were last shown.
            If cbSu1.Checked = True Then
                xSu0000_0030 = True
            Else
                xSu0000_0030 = False
            End If

            If cbSu2.Checked = True Then
                xSu0030_0100 = True
            Else
                xSu0030_0100 = False
            End If

            If cbSu3.Checked = True Then
                xSu0100_0130 = True
            Else
                xSu0100_0130 = False
            End If

            If cbSu4.Checked = True Then
                xSu0130_0200 = True
            Else
                xSu0130_0200 = False
            End If

            If cbSu5.Checked = True Then
                xSu0200_0230 = True
            Else
                xSu0200_0230 = False
            End If

            If cbSu6.Checked = True Then
                xSu0230_0300 = True
            Else
                xSu0230_0300 = False
            End If

            If cbSu7.Checked = True Then
                xSu0300_0330 = True
            Else
                xSu0300_0330 = False
            End If

            If cbSu8.Checked = True Then
                xSu0330_0400 = True
            Else
                xSu0330_0400 = False
            End If

            If cbSu9.Checked = True Then
                xSu0400_0430 = True
            Else
                xSu0400_0430 = False
            End If

            If cbSu10.Checked = True Then
                xSu0430_0500 = True
            Else
                xSu0430_0500 = False
            End If

            If cbSu11.Checked = True Then
                xSu0500_0530 = True
            Else
                xSu0500_0530 = False
            End If

            If cbSu12.Checked = True Then
                xSu0530_0600 = True
            Else
                xSu0530_0600 = False
            End If

            ' Ticking Sunday boxes 13 to 24 stores True for 06:00 to 12:00 in xSu0600_0630 through
            ' xSu1130_1200, twelve fields, or six hours.
            If cbSu13.Checked = True Then
                xSu0600_0630 = True
            Else
                xSu0600_0630 = False
            End If

            If cbSu14.Checked = True Then
                xSu0630_0700 = True
            Else
                xSu0630_0700 = False
            End If

            If cbSu15.Checked = True Then
                xSu0700_0730 = True
            Else
                xSu0700_0730 = False
            End If

            If cbSu16.Checked = True Then
                xSu0730_0800 = True
            Else
                xSu0730_0800 = False
            End If

            If cbSu17.Checked = True Then
                xSu0800_0830 = True
            Else
                xSu0800_0830 = False
            End If

            If cbSu18.Checked = True Then
                xSu0830_0900 = True
            Else
                xSu0830_0900 = False
            End If

            If cbSu19.Checked = True Then
                xSu0900_0930 = True
            Else
                xSu0900_0930 = False
            End If

            If cbSu20.Checked = True Then
                xSu0930_1000 = True
            Else
                xSu0930_1000 = False
            End If

            If cbSu21.Checked = True Then
                xSu1000_1030 = True
            Else
                xSu1000_1030 = False
            End If

            If cbSu22.Checked = True Then
                xSu1030_1100 = True
            Else
                xSu1030_1100 = False
            End If

            If cbSu23.Checked = True Then
                xSu1100_1130 = True
            Else
                xSu1100_1130 = False
            End If

            If cbSu24.Checked = True Then
                xSu1130_1200 = True
            Else
                xSu1130_1200 = False
            End If

            If cbSu25.Checked = True Then
                xSu1200_1230 = True
            Else
                xSu1200_1230 = False
            End If

            If cbSu26.Checked = True Then
                xSu1230_1300 = True
            Else
                xSu1230_1300 = False
            End If

            If cbSu27.Checked = True Then
                xSu1300_1330 = True
            Else
                xSu1300_1330 = False
            End If

            If cbSu28.Checked = True Then
                xSu1330_1400 = True
            Else
                xSu1330_1400 = False
            End If

            If cbSu29.Checked = True Then
                xSu1400_1430 = True
            Else
                xSu1400_1430 = False
            End If

            If cbSu30.Checked = True Then
                xSu1430_1500 = True
            Else
                xSu1430_1500 = False
            End If

            If cbSu31.Checked = True Then
                xSu1500_1530 = True
            Else
                xSu1500_1530 = False
            End If

            If cbSu32.Checked = True Then
                xSu1530_1600 = True
            Else
                xSu1530_1600 = False
            End If

            If cbSu33.Checked = True Then
                xSu1600_1630 = True
            Else
                xSu1600_1630 = False
            End If

            If cbSu34.Checked = True Then
                xSu1630_1700 = True
            Else
                xSu1630_1700 = False
            End If

            If cbSu35.Checked = True Then
                xSu1700_1730 = True
            Else
                xSu1700_1730 = False
            End If

            If cbSu36.Checked = True Then
                xSu1730_1800 = True
            Else
                xSu1730_1800 = False
            End If

            If cbSu37.Checked = True Then
                xSu1800_1830 = True
            Else
                xSu1800_1830 = False
            End If

            If cbSu38.Checked = True Then
                xSu1830_1900 = True
            Else
                xSu1830_1900 = False
            End If

            ' 19:00 is box 2 × 19 + 1 = 39. With only boxes 39 to 42 ticked, Sunday's stored time
            ' is 19:00 to 21:00, since 21:00 would begin box 43.
            If cbSu39.Checked = True Then
                xSu1900_1930 = True
            Else
                xSu1900_1930 = False
            End If

            If cbSu40.Checked = True Then
                xSu1930_2000 = True
            Else
                xSu1930_2000 = False
            End If

            If cbSu41.Checked = True Then
                xSu2000_2030 = True
            Else
                xSu2000_2030 = False
            End If

            If cbSu42.Checked = True Then
                xSu2030_2100 = True
            Else
                xSu2030_2100 = False
            End If

            If cbSu43.Checked = True Then
                xSu2100_2130 = True
            Else
                xSu2100_2130 = False
            End If

            If cbSu44.Checked = True Then
                xSu2130_2200 = True
            Else
                xSu2130_2200 = False
            End If

            If cbSu45.Checked = True Then
                xSu2200_2230 = True
            Else
                xSu2200_2230 = False
            End If

            If cbSu46.Checked = True Then
                xSu2230_2300 = True
            Else
                xSu2230_2300 = False
            End If

            ' Boxes 47 and 48 are the last hour of the day, 23:00 to 24:00, since 2 × 23 + 1 = 47.
            If cbSu47.Checked = True Then
                xSu2300_2330 = True
            Else
                xSu2300_2330 = False
            End If

            ' The final Sunday slot, 23:30 to 24:00, is box 48, since (48 − 1) × 30 = 1,410
            ' minutes after midnight.
            If cbSu48.Checked = True Then
                xSu2330_2400 = True
            Else
                xSu2330_2400 = False
            End If

        End If
    End Sub

End Class
