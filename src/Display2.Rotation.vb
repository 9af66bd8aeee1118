''' <summary>
''' The screen-2 player without transitions (Location row 2): the play loop, its own banner and clock and
''' the free-demo cut-off. The screen-1 twin is Display.
''' </summary>
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes "2" as the screen number to the shared log writer. ShowPicture, ShowVideo and
    ''' ShowPanel's fallback call it only for panel 1, so each item is logged once.
    ''' </summary>
    Private Sub EnterDisplayLog(ByVal campaignName As String, ByVal duration As Integer)
        DisplayShared.WriteDisplayLog(Me, xLocationName, "2", campaignName, duration)
    End Sub

    ''' <summary>
    ''' Shows the next scheduled item: its AdSpread row is marked displayed, its Campaign's panels are laid
    ''' out and each panel's renderer is called; DisplayTimer brings the next item after its duration. With
    ''' nothing scheduled, lblNoContent shows and the schedule is read again after xDuration.
    ''' </summary>
    Private Sub ShowDisplay()
        ' Both arrays run in panel order A to D, so element n-1 lines up with ShowPanel's
        ' Choose(n, ...) for panel n.
        Dim outer() As Panel = {DisplayPanelA_BG, DisplayPanelB_BG, DisplayPanelC_BG, DisplayPanelD_BG}
        Dim inner() As Panel = {DisplayPanelA, DisplayPanelB, DisplayPanelC, DisplayPanelD}
        ' The banner strip is taken off the bottom. For example, a 1920x1080 client area with a
        ' visible 108-pixel banner leaves 1920x972, and a hidden banner leaves the full height.
        Dim area As New Rectangle(0, 0, ClientSize.Width, ClientSize.Height - If(BannerPanel.Visible, BannerPanel.Height, 0))
        Try
            ' The previous item's content is hidden before the schedule is read, so the screen
            ' stays cleared even if a later step throws.
            DisplayShared.HideContent(inner)
            Dim row As DataRow = Nothing
            ' row stays Nothing when NextAdSpread returns False. That case, and a Nothing from
            ' CampaignRow, both take the no-content branch below.
            If DisplayShared.NextAdSpread(xLocUniqueID, xAdSpreadID, xCampaignID, xDuration) Then row = DisplayShared.CampaignRow(xCampaignID)
            ' The timer is armed before the no-content check so that an empty schedule is retried.
            ' For example, an xDuration of 10 gives 11000 ms. If anything above this throws, the
            ' timer stays off, because DisplayTimer_Tick disabled it.
            DisplayTimer.Interval = (xDuration + 1) * 1000
            DisplayTimer.Enabled = True
            If row Is Nothing Then
                DisplayShared.LayoutPanels("1AH", area, 0, "#000000", outer, inner, {"#000000", "", "", ""})
                DisplayShared.ShowNoContent(lblNoContent)
                Exit Sub
            End If
            ' The row is marked only once a campaign row exists, and before rendering, so a
            ' renderer that fails still leaves it marked.
            DisplayShared.MarkAdSpread(xAdSpreadID, xLocUniqueID, "DSP")
            DisplayShared.ItemStarts(Me)
            DisplayShared.ReadItem(row, xCampaignName, xLayout, xLayoutBGColor, xLayoutBorderThick, xAdType, xAdType2, xAdType3, xAdType4,
                xMediaType, xMediaType2, xMediaType3, xMediaType4, xAdFileName, xAdFileName2, xAdFileName3, xAdFileName4,
                xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor)
            xShowPanels = DisplayShared.LayoutPanels(xLayout, area, xLayoutBorderThick, xLayoutBGColor, outer, inner,
                {xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor})
            ' A single-panel layout sets xDisplayFill, and the picture and video renderers then
            ' dock to Fill instead of using the sizes copied below.
            xDisplayFill = (xShowPanels = 1)
            ' The sizes are copied after LayoutPanels so that the renderers get this layout's
            ' panel sizes, not the previous item's.
            xDisplayPanelA_W = DisplayPanelA.Width : xDisplayPanelA_H = DisplayPanelA.Height
            xDisplayPanelB_W = DisplayPanelB.Width : xDisplayPanelB_H = DisplayPanelB.Height
            xDisplayPanelC_W = DisplayPanelC.Width : xDisplayPanelC_H = DisplayPanelC.Height
            xDisplayPanelD_W = DisplayPanelD.Width : xDisplayPanelD_H = DisplayPanelD.Height
            ' The panels are drawn from the last one down to 1, so panel 1's renderer, which logs
            ' and re-arms DisplayTimer, runs last.
            For n As Integer = xShowPanels To 1 Step -1
                ShowPanel(n, row)
            Next
            ' The overlays are raised after the renderers, because the renderers Show their own
            ' controls on top.
            lblTime.BringToFront()
            pbDPLogo.BringToFront()
            pbDPText.BringToFront()
        Catch ex As Exception
            Main.UpdateStatusLog("DSP_ShowDisplay", "Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Panel n's renderer by its AdType (a Custom file by its kind); the rest go to DisplayShared.</summary>
    Private Sub ShowPanel(ByVal n As Integer, ByVal row As DataRow)
        Dim adType As String = Choose(n, xAdType, xAdType2, xAdType3, xAdType4)
        ' A Custom item is keyed by CustomKind's result for that panel's file name, so it reaches
        ' the Picture, Video or SWF cases when that result matches one of those names.
        If adType = "Custom" Then adType = DisplayShared.CustomKind(Choose(n, xAdFileName, xAdFileName2, xAdFileName3, xAdFileName4))
        ' The key joins the type and the panel number. For example, "Picture" on panel 2 gives
        ' "Picture2" and ShowPicture2. Pairs with no case here, such as "News1" or "URL2", go to
        ' Case Else.
        Select Case adType & n
            Case "Template1" : ShowFlash()
            Case "Template2" : ShowFlash2()
            Case "Template3" : ShowFlash3()
            Case "Template4" : ShowFlash4()
            Case "News3" : ShowNews3()
            Case "News4" : ShowNews4()
            Case "Weather1" : ShowWeather1()
            Case "Weather2" : ShowWeather2()
            Case "Weather3" : ShowWeather3()
            Case "Weather4" : ShowWeather4()
            Case "Horoscope1" : ShowHoroscope1()
            Case "Horoscope2" : ShowHoroscope2()
            Case "Horoscope3" : ShowHoroscope3()
            Case "Horoscope4" : ShowHoroscope4()
            Case "Picture1" : ShowPicture()
            Case "Picture2" : ShowPicture2()
            Case "Picture3" : ShowPicture3()
            Case "Picture4" : ShowPicture4()
            Case "Video1" : ShowVideo()
            Case "Video2" : ShowVideo2()
            Case "Video3" : ShowVideo3()
            Case "Video4" : ShowVideo4()
            Case "SWF1" : ShowSWFVideo()
            Case "SWF2" : ShowSWFVideo2()
            Case "SWF3" : ShowSWFVideo3()
            Case "SWF4" : ShowSWFVideo4()
            Case "URL1" : ShowWebPage()
            Case Else
                ' The original AdType is passed here, not the Custom-resolved kind, together with
                ' panel n's controls.
                DisplayShared.ShowItem(Choose(n, xAdType, xAdType2, xAdType3, xAdType4), n, row,
                    Choose(n, AxShockwaveFlash1, AxShockwaveFlash2, AxShockwaveFlash3, AxShockwaveFlash4),
                    Choose(n, pbShowPlaylistPicture, pbShowPlaylistPicture2, pbShowPlaylistPicture3, pbShowPlaylistPicture4),
                    Choose(n, AxWindowsMediaPlayer1, AxWindowsMediaPlayer2, AxWindowsMediaPlayer3, AxWindowsMediaPlayer4),
                    Choose(n, DisplayBrowser1, DisplayBrowser2, DisplayBrowser3, DisplayBrowser4), xMapPath)
                If n = 1 Then EnterDisplayLog(xCampaignName, xDuration)
        End Select
    End Sub

    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick
        ' The timer is turned off first, and ShowDisplay re-arms it with the next item's duration.
        DisplayTimer.Enabled = False
        ShowDisplay()
    End Sub

    ''' <summary>A free-demo run ends after its 30 minutes.</summary>
    Private Sub FreeDemoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeDemoTimer.Tick
        FreeDemoTimer.Enabled = False
        Me.Close()
    End Sub

    Private Sub TimeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTimer.Tick
        ' Clock updates are skipped while the clock label is hidden.
        If lblTime.Visible Then ShowTime()
    End Sub

    ''' <summary>DisplayBanner2's DisplayBanner on this form's BannerPanel, the bottom tenth of the screen;
    ''' Display_Load has read the Feed settings.</summary>
    Private Sub DisplayBanner()
        xFeedSpeed = DisplayShared.FeedStep(xFeedSpeed)
        ShowBanner()
        If ShowBannerNow Then
            xBannerPanelW = xScreenWidth
            ' The banner is a tenth of the screen height. For example, a 1080-pixel screen gives
            ' 108.
            xBannerPanelH = xScreenHeight * 0.1
            BannerPanel.Dock = DockStyle.Bottom
            BannerPanel.Size = New Size(xBannerPanelW, xBannerPanelH)
            BannerPanel.BackColor = ColorTranslator.FromHtml(xFeedBGColor)
            ' The text starts just past the right edge and is centred vertically. For example, a
            ' 108-pixel panel with 40-pixel text gives y = 34.
            lblText.Location = New Point(xBannerPanelW, (xBannerPanelH - xBannerHeight) / 2)
            ' At 50 ms the text moves about 20 times a second, xFeedSpeed pixels each time.
            BannerScrollTimer.Interval = 50
            BannerScrollTimer.Enabled = True
            BannerPanel.Show()
        Else
            BannerPanel.Hide()
        End If
    End Sub

    Private Sub ShowBanner()
        xBannerDisplay = DisplayShared.BannerText("2")
        xBannerSize = DisplayShared.DressBanner(lblText, xBannerDisplay, xFeedFontType, xFeedFontStyle, xFeedFontSize, xFeedTextColor, xScreenHeight)
        xBannerWidth = xBannerSize.Width
        xBannerHeight = xBannerSize.Height
        ' Banner text of 10 characters or fewer counts as no banner.
        ShowBannerNow = Len(xBannerDisplay) > 10
    End Sub

    Private Sub BannerScrollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerScrollTimer.Tick
        ' Once the whole label has scrolled past the left edge, it wraps to the screen width. The
        ' text is read again on each wrap, so banner changes show on the next pass.
        If lblText.Left < -xBannerWidth Then
            lblText.Left = xScreenWidth
            ShowBanner()
        Else
            lblText.Left -= xFeedSpeed
        End If
    End Sub

End Class
