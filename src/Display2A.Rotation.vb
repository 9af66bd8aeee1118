''' <summary>
''' The screen-2 player with transitions (Location row 2, TransitionType 1 or 2), the first of the pair it
''' plays with Display2B: each form shows an item, fades in over the other and, a second before the item
''' ends (MoveNext), has the other show the next one; then it fades out. The banner and the clock are the
''' DisplayBanner2 and Time2 forms. The screen-1 twin is Display1A.
''' </summary>
Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    Private Sub EnterDisplayLog(ByVal campaignName As String, ByVal duration As Integer)
        DisplayShared.WriteDisplayLog(Me, xLocationName, "2", campaignName, duration)
    End Sub

    Private Sub ResetAdSpread()
        DisplayShared.MarkAdSpread(xAdSpreadID, xLocUniqueID, "DSP2A")
    End Sub

    Private Sub MoveNext()
        'Note: the display of the next ad is set up for a 1 second overlap to ensure that the screen is covered
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True
        DisplayTimer2.Interval = (xDuration * 1000)
        DisplayTimer2.Enabled = True
    End Sub

    Private Sub FadeIn()
        DisplayShared.Fade(Me, xTransitionType, True)
    End Sub

    Private Sub FadeOut()
        DisplayShared.Fade(Me, xTransitionType, False)
    End Sub

    ''' <summary>Display2B hands the next item over.</summary>
    Friend Sub PlayNext()
        ShowDisplay()
    End Sub

    ''' <summary>
    ''' Shows the next scheduled item in this form: lays its Campaign's panels out and calls each panel's
    ''' renderer, panel A last, whose end (ResetAdSpread, MoveNext, FadeIn) marks the item displayed and
    ''' arms the timers. With nothing scheduled, lblNoContent shows and the pair looks again after xDuration.
    ''' </summary>
    Private Sub ShowDisplay()
        Dim outer() As Panel = {DisplayPanelA_BG, DisplayPanelB_BG, DisplayPanelC_BG, DisplayPanelD_BG}
        Dim inner() As Panel = {DisplayPanelA, DisplayPanelB, DisplayPanelC, DisplayPanelD}
        CurrDateTime = Now
        Try
            DisplayShared.HideContent(inner)
            lblNoContent.Visible = False
            Me.BringToFront()
            Dim row As DataRow = Nothing
            If DisplayShared.NextAdSpread(xLocUniqueID, xAdSpreadID, xCampaignID, xDuration) Then row = DisplayShared.CampaignRow(xCampaignID)
            If row Is Nothing Then
                For Each p As Panel In outer
                    p.Visible = False
                Next
                DisplayShared.ShowNoContent(lblNoContent)
                MoveNext()
                FadeIn()
            Else
                DisplayShared.ItemStarts(Me)
                DisplayShared.ReadItem(row, xCampaignName, xLayout, xLayoutBGColor, xLayoutBorderThick, xAdType, xAdType2, xAdType3, xAdType4,
                    xMediaType, xMediaType2, xMediaType3, xMediaType4, xAdFileName, xAdFileName2, xAdFileName3, xAdFileName4,
                    xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor)
                xShowPanels = DisplayShared.LayoutPanels(xLayout, ClientRectangle, xLayoutBorderThick, xLayoutBGColor, outer, inner,
                    {xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor})
                xDisplayFill = (xShowPanels = 1)
                xDisplayPanelA_W = DisplayPanelA.Width : xDisplayPanelA_H = DisplayPanelA.Height
                xDisplayPanelB_W = DisplayPanelB.Width : xDisplayPanelB_H = DisplayPanelB.Height
                xDisplayPanelC_W = DisplayPanelC.Width : xDisplayPanelC_H = DisplayPanelC.Height
                xDisplayPanelD_W = DisplayPanelD.Width : xDisplayPanelD_H = DisplayPanelD.Height
                For n As Integer = xShowPanels To 1 Step -1
                    ShowPanel(n, row)
                Next
            End If
            pbDPLogo.BringToFront()
            pbDPText.BringToFront()
            DisplayShared.RaiseOverlays("Time2", "DisplayBanner2")
        Catch ex As Exception
            Main.UpdateStatusLog("DSP2A_ShowDisplay", "Error: " & ex.Message)
            MoveNext()
        End Try
    End Sub

    ''' <summary>Panel n's renderer by its AdType; the types this form has none for go to DisplayShared.</summary>
    Private Sub ShowPanel(ByVal n As Integer, ByVal row As DataRow)
        Dim adType As String = Choose(n, xAdType, xAdType2, xAdType3, xAdType4)
        Select Case adType & n
            Case "Template1" : ShowFlash()
            Case "Template3" : ShowFlash3()
            Case "Template4" : ShowFlash4()
            Case "News1" : ShowNews1()
            Case "News2" : ShowNews2()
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
                If n = 1 Then
                    EnterDisplayLog(xCampaignName, xDuration)
                    ResetAdSpread()
                    MoveNext()
                    FadeIn()
                End If
        End Select
    End Sub

    ''' <summary>The first tick after Load shows the first item here; later ones hand the next item to
    ''' Display2B a second before this one ends.</summary>
    Private Sub DisplayTimer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer2.Tick
        DisplayTimer2.Enabled = False
        If xJustLoaded Then
            xJustLoaded = False
            Display2B.Show()
            If (xAccountType = "R3" Or xAccountType = "MP") And xShowTime Then Time2.Show()
            ShowDisplay()
        Else
            Display2B.PlayNext()
        End If
    End Sub

    ''' <summary>The item has ended and Display2B covers the screen.</summary>
    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick
        DisplayTimer.Enabled = False
        FadeOut()
    End Sub

    ''' <summary>A free-demo run ends after its 30 minutes.</summary>
    Private Sub FreeDemoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeDemoTimer.Tick
        FreeDemoTimer.Enabled = False
        Me.Close()
    End Sub

    Private Sub ShowixsaVexLogo()
        DPLogoTimer.Enabled = True
        DPLogoPositionTimer.Enabled = True
        xpbDPLogoHeight = xScreenHeight / 12
        xDPLogoPosition = DisplayShared.PlaceLogo(pbDPLogo, pbDPText, xScreenWidth, xScreenHeight)
        xDPTextisA = True
    End Sub

    Private Sub ShowBanner()
        xBannerDisplay = DisplayShared.BannerText("2")
        ShowBannerNow = Len(xBannerDisplay) > 10
    End Sub

End Class
