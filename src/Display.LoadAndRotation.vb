Imports System.Threading

''' <summary>
''' The screen-1 player without transitions (Location row 1): start, the play loop, its own banner and
''' clock, the free-demo cut-off and close. The screen-2 twin is Display2.
''' </summary>
Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the Location row "1" settings into fields, clears this location's ad spread and places
    ''' the form on its screen. It then stops unless the location is licensed or in free demo, sets
    ''' up the banner, clock and logo, and starts the play loop with the first ShowDisplay.
    ''' </summary>
    Private Sub Display_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        curCulture = Thread.CurrentThread.CurrentCulture
        xMapPath = Application.StartupPath
        Dim row As DataRow = DisplayShared.LocationRow("1")
        xLocationName = DisplayShared.Field(row, "LocationName", "Screen A")
        xLocUniqueID = DisplayShared.Field(row, "LocUniqueID")
        xAccountType = DisplayShared.Field(row, "AccountType")
        xDisplayScreen = DisplayShared.Field(row, "DisplayScreen", 0)
        xLicensed = DisplayShared.Field(row, "Licensed", False)
        xFreeDemo = DisplayShared.Field(row, "FreeDemo", False)
        xShowRunAlert = DisplayShared.Field(row, "ShowRunAlert", True)
        xShowTime = DisplayShared.Field(row, "ShowTime", False)
        xFeedBGColor = DisplayShared.Field(row, "FeedBGColor", "#000000")
        xFeedTextColor = DisplayShared.Field(row, "FeedTextColor", "#FFFFFF")
        xFeedFontType = DisplayShared.Field(row, "FeedFontType", "Arial Narrow")
        xFeedFontStyle = DisplayShared.Field(row, "FeedFontStyle", "Bold")
        xFeedFontSize = DisplayShared.Field(row, "FeedFontSize", "M")
        xFeedSpeed = DisplayShared.Field(row, "FeedSpeed", 30)
        xTimeStyle = DisplayShared.Field(row, "TimeStyle", "12H")
        xTimeSize = DisplayShared.Field(row, "TimeSize", "M")
        xTimePosition = DisplayShared.Field(row, "TimePosition", "TR")
        xTimeFont = DisplayShared.Field(row, "TimeFont", "Arial")
        xTimeBackColor = DisplayShared.Field(row, "TimeBackColor", "#000000")
        xTimeTextColor = DisplayShared.Field(row, "TimeTextColor", "#FFFFFF")
        DisplayShared.ClearAdSpread(xLocUniqueID, "DSP_Display_U")
        ' The screen size captured here feeds the banner height, the logo height and the clock
        ' placement below, so this must run before DisplayBanner, ShowTime and ShowixsaVexLogo.
        Dim b As Rectangle = DisplayShared.PlaceOnScreen(Me, xDisplayScreen)
        xScreenWidth = b.Width
        xScreenHeight = b.Height

        ' The demo timer is started before the license check, so an unlicensed free demo passes
        ' that check and is then closed by FreeDemoTimer_Tick after 1800000 ms, which is 30
        ' minutes.
        If xFreeDemo Then
            FreeDemoTimer.Interval = 1800000    '30 minutes
            FreeDemoTimer.Enabled = True
            DemoDisplayMessage.Show()
        End If
        ' With neither Licensed nor FreeDemo set, the sub returns before MonitorOn, the banner,
        ' the clock and ShowDisplay, so no play loop starts.
        If Not xLicensed And Not xFreeDemo Then Main.ShowApplicationClosing() : Exit Sub
        DisplayShared.MonitorOn("1")

        'banner and clock by their settings and the account type, logo by account type, as Display2
        xShowBanner = DisplayShared.Field(row, "ShowBanner", False) And (xAccountType = "R3" Or xAccountType = "R2" Or xAccountType = "MP")
        ' The banner appears only when the ShowBanner setting is on and the account type is R3, R2
        ' or MP; any other account type never gets it.
        If xShowBanner Then DisplayBanner() Else BannerPanel.Hide()
        ' R2 can get the banner but never the clock; only R3 and MP with ShowTime set run
        ' TimeTimer.
        TimeTimer.Enabled = (xAccountType = "R3" Or xAccountType = "MP") And xShowTime
        ' ShowTime is called at once so the clock is drawn before TimeTimer's first tick.
        If TimeTimer.Enabled Then ShowTime() Else lblTime.Visible = False
        If xAccountType = "R2" Then
            ShowixsaVexLogo()
        Else
            DPLogoTimer.Enabled = False
            DPLogoPositionTimer.Enabled = False
            pbDPLogo.Visible = False
            pbDPText.Visible = False
        End If
        ShowDisplay()
    End Sub

    ''' <summary>
    ''' Hands control back to Main: its cursor timer restarts at 100 ms, CloseAll runs, the run
    ''' button greys out and the cursor reappears. Reached on every close, including the free-demo
    ''' cut-off.
    ''' </summary>
    Private Sub Display_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True
        Main.CloseAll()
        Main.TSB_RunDisplay.ForeColor = Color.DimGray
        Cursor.Show()
    End Sub

    ''' <summary>Disposes the designer's components with the form, so its timers stop once it has closed.</summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub EnterDisplayLog(ByVal campaignName As String, ByVal duration As Integer)
        DisplayShared.WriteDisplayLog(Me, xLocationName, "1", campaignName, duration)
    End Sub

    ''' <summary>
    ''' Shows the next scheduled item: its AdSpread row is marked displayed, its Campaign's panels are laid
    ''' out and each panel's renderer is called; DisplayTimer brings the next item after its duration. With
    ''' nothing scheduled, lblNoContent shows and the schedule is read again after xDuration.
    ''' </summary>
    Private Sub ShowDisplay()
        Dim outer() As Panel = {DisplayPanelA_BG, DisplayPanelB_BG, DisplayPanelC_BG, DisplayPanelD_BG}
        Dim inner() As Panel = {DisplayPanelA, DisplayPanelB, DisplayPanelC, DisplayPanelD}
        ' The banner's height is taken off the bottom when it is visible, e.g. a 1080-high client
        ' area with a 108-high banner leaves 972 for the panels.
        Dim area As New Rectangle(0, 0, ClientSize.Width, ClientSize.Height - If(BannerPanel.Visible, BannerPanel.Height, 0))
        Try
            DisplayShared.HideContent(inner)
            Dim row As DataRow = Nothing
            ' row stays Nothing when NextAdSpread returns False or CampaignRow gives Nothing; both
            ' lead to the no-content branch.
            If DisplayShared.NextAdSpread(xLocUniqueID, xAdSpreadID, xCampaignID, xDuration) Then row = DisplayShared.CampaignRow(xCampaignID)
            ' The interval is set before the row check so both branches re-arm the loop, one
            ' second past the item's duration, e.g. xDuration 10 gives 11000 ms. The loop
            ' continues only if execution reaches these two lines.
            DisplayTimer.Interval = (xDuration + 1) * 1000
            DisplayTimer.Enabled = True
            If row Is Nothing Then
                ' With nothing to show, a single black "1AH" layout fills the area behind
                ' lblNoContent.
                DisplayShared.LayoutPanels("1AH", area, 0, "#000000", outer, inner, {"#000000", "", "", ""})
                DisplayShared.ShowNoContent(lblNoContent)
                Exit Sub
            End If
            ' The row is marked before any panel renders, so a renderer that throws does not stop
            ' it counting as displayed.
            DisplayShared.MarkAdSpread(xAdSpreadID, xLocUniqueID, "DSP")
            DisplayShared.ItemStarts(Me)
            DisplayShared.ReadItem(row, xCampaignName, xLayout, xLayoutBGColor, xLayoutBorderThick, xAdType, xAdType2, xAdType3, xAdType4,
                xMediaType, xMediaType2, xMediaType3, xMediaType4, xAdFileName, xAdFileName2, xAdFileName3, xAdFileName4,
                xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor)
            xShowPanels = DisplayShared.LayoutPanels(xLayout, area, xLayoutBorderThick, xLayoutBGColor, outer, inner,
                {xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor})
            ' xDisplayFill is True only for single-panel layouts.
            xDisplayFill = (xShowPanels = 1)
            ' Panel sizes are read after LayoutPanels so the renderers see this item's layout, not
            ' the previous one.
            xDisplayPanelA_W = DisplayPanelA.Width : xDisplayPanelA_H = DisplayPanelA.Height
            xDisplayPanelB_W = DisplayPanelB.Width : xDisplayPanelB_H = DisplayPanelB.Height
            xDisplayPanelC_W = DisplayPanelC.Width : xDisplayPanelC_H = DisplayPanelC.Height
            xDisplayPanelD_W = DisplayPanelD.Width : xDisplayPanelD_H = DisplayPanelD.Height
            ' Panels render from the last down to 1, e.g. xShowPanels 3 renders 3, 2, then 1, so
            ' panel 1 and its display log come last.
            For n As Integer = xShowPanels To 1 Step -1
                ShowPanel(n, row)
            Next
            ' The clock and logo are raised after the panels so new content never covers them.
            lblTime.BringToFront()
            pbDPLogo.BringToFront()
            pbDPText.BringToFront()
        Catch ex As Exception
            ' Errors are logged and swallowed.
            Main.UpdateStatusLog("DSP_ShowDisplay", "Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Panel n's renderer by its AdType; the types this form has none for go to DisplayShared.</summary>
    Private Sub ShowPanel(ByVal n As Integer, ByVal row As DataRow)
        ' Choose picks the AdType for panels 1 to 4, and the Select key joins it with n, e.g.
        ' "News" on panel 3 gives "News3". Combinations without a case here, such as "Template2"
        ' or "News1", fall to DisplayShared.ShowItem.
        Dim adType As String = Choose(n, xAdType, xAdType2, xAdType3, xAdType4)
        Select Case adType & n
            Case "Template1" : ShowFlash()
            Case "Template3" : ShowFlash3()
            Case "Template4" : ShowFlash4()
            Case "News3" : ShowNews3()
            Case "News4" : ShowNews4()
            Case "Horoscope1" : ShowHoroscope1()
            Case "Horoscope2" : ShowHoroscope2()
            Case "Horoscope3" : ShowHoroscope3()
            Case "Horoscope4" : ShowHoroscope4()
            Case Else
                DisplayShared.ShowItem(adType, n, row, Choose(n, AxShockwaveFlash1, AxShockwaveFlash2, AxShockwaveFlash3, AxShockwaveFlash4),
                    Choose(n, pbShowPlaylistPicture, pbShowPlaylistPicture2, pbShowPlaylistPicture3, pbShowPlaylistPicture4),
                    Choose(n, AxWindowsMediaPlayer1, AxWindowsMediaPlayer2, AxWindowsMediaPlayer3, AxWindowsMediaPlayer4),
                    Choose(n, DisplayBrowser1, DisplayBrowser2, DisplayBrowser3, DisplayBrowser4), xMapPath)
                ' Only items rendered through ShowItem on panel 1 are logged here; the Template1
                ' and Horoscope1 cases call no EnterDisplayLog in this method.
                If n = 1 Then EnterDisplayLog(xCampaignName, xDuration)
        End Select
    End Sub

    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick
        ' The timer is stopped first so it cannot tick again during ShowDisplay, which re-enables
        ' it with the new item's interval.
        DisplayTimer.Enabled = False
        ShowDisplay()
    End Sub

    ''' <summary>A free-demo run ends after its 30 minutes.</summary>
    Private Sub FreeDemoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeDemoTimer.Tick
        FreeDemoTimer.Enabled = False
        ' Closing raises Display_FormClosed, which hands control back to Main.
        Me.Close()
    End Sub

    Private Sub TimeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTimer.Tick
        ShowTime()
    End Sub

    Private Sub ShowTime()
        DisplayShared.ShowClock(lblTime, xTimeStyle, xTimeSize, xTimePosition, xTimeFont, xTimeBackColor, xTimeTextColor, xScreenWidth, xScreenHeight)
    End Sub

    Private Sub ShowixsaVexLogo()
        DPLogoTimer.Enabled = True
        DPLogoPositionTimer.Enabled = True
        ' The logo height is a twelfth of the screen height, e.g. 1080 gives 90.
        xpbDPLogoHeight = xScreenHeight / 12
        xDPLogoPosition = DisplayShared.PlaceLogo(pbDPLogo, pbDPText, xScreenWidth, xScreenHeight)
        xDPTextisA = True
    End Sub

    ''' <summary>The scrolling banner in BannerPanel, the bottom tenth of the screen (DisplayBanner1's).</summary>
    Private Sub DisplayBanner()
        ' Only called from Display_Load, so the configured speed is converted once into the step
        ' that BannerScrollTimer_Tick subtracts from lblText.Left every 50 ms.
        xFeedSpeed = DisplayShared.FeedStep(xFeedSpeed)
        ' ShowBanner must run first: it sets ShowBannerNow and the xBannerHeight used below to
        ' centre the text.
        ShowBanner()
        If ShowBannerNow Then
            xBannerPanelW = xScreenWidth
            ' The banner takes a tenth of the screen height. For a 1080-high screen the panel is
            ' 108 high, and a 40-high label starts at the right edge, (108 - 40) / 2 = 34 from its
            ' top.
            xBannerPanelH = xScreenHeight * 0.1
            BannerPanel.Dock = DockStyle.Bottom
            BannerPanel.Size = New Size(xBannerPanelW, xBannerPanelH)
            BannerPanel.BackColor = ColorTranslator.FromHtml(xFeedBGColor)
            lblText.Location = New Point(xBannerPanelW, (xBannerPanelH - xBannerHeight) / 2)
            BannerScrollTimer.Interval = 50
            BannerScrollTimer.Enabled = True
            BannerPanel.Show()
        Else
            BannerPanel.Hide()
        End If
    End Sub

    Private Sub ShowBanner()
        xBannerDisplay = DisplayShared.BannerText("1")
        xBannerSize = DisplayShared.DressBanner(lblText, xBannerDisplay, xFeedFontType, xFeedFontStyle, xFeedFontSize, xFeedTextColor, xScreenHeight)
        xBannerWidth = xBannerSize.Width
        xBannerHeight = xBannerSize.Height
        ' The banner text must be longer than 10 characters; exactly 10 hides the banner. Later
        ' calls from the scroll timer update this flag, but only DisplayBanner reads it.
        ShowBannerNow = Len(xBannerDisplay) > 10
    End Sub

    Private Sub BannerScrollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerScrollTimer.Tick
        ' The label wraps only once it is wholly past the left edge, e.g. an 800-wide text at Left
        ' below -800. The text is then re-read, so new banner text shows from the next pass.
        If lblText.Left < -xBannerWidth Then
            lblText.Left = xScreenWidth
            ShowBanner()
        Else
            lblText.Left -= xFeedSpeed
        End If
    End Sub

End Class
