''' <summary>
''' The content preview (View in Content Setup and Playlist Setup): the chosen campaign laid out in the
''' 640 x 360 preview area, each panel by its renderer.
''' </summary>
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>Disposes the designer's components with the form, so its timers stop once it has closed.</summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, only the base class runs; the designer components are released
        ' only on an explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub ShowDisplay()
        ' Index 0 to 3 is panel A to D. The colour array passed to LayoutPanels below follows the
        ' same order.
        Dim outer() As Panel = {DisplayPanelA_BG, DisplayPanelB_BG, DisplayPanelC_BG, DisplayPanelD_BG}
        Dim inner() As Panel = {DisplayPanelA, DisplayPanelB, DisplayPanelC, DisplayPanelD}
        ' The startup folder is handed to DisplayShared.ShowItem for the panels it renders.
        xMapPath = Application.StartupPath
        Try
            Dim row As DataRow = DisplayShared.CampaignRow(xCampaignID)
            ' An unknown campaign leaves the preview as it was.
            If row Is Nothing Then Exit Sub
            DisplayShared.ReadItem(row, xCampaignName, xLayout, xLayoutBGColor, xLayoutBorderThick, xAdType, xAdType2, xAdType3, xAdType4,
                xMediaType, xMediaType2, xMediaType3, xMediaType4, xAdFileName, xAdFileName2, xAdFileName3, xAdFileName4,
                xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor)
            ' The count returned bounds the loop below. A count of 1 switches the form to fill
            ' mode.
            xShowPanels = DisplayShared.LayoutPanels(xLayout, DemoSplitContainer.Panel1.ClientRectangle, xLayoutBorderThick, xLayoutBGColor, outer, inner,
                {xPanelA_BGColor, xPanelB_BGColor, xPanelC_BGColor, xPanelD_BGColor})
            xDisplayFill = (xShowPanels = 1)
            ' The sizes are read after the layout, so they hold the arranged dimensions.
            xDisplayPanelA_W = DisplayPanelA.Width : xDisplayPanelA_H = DisplayPanelA.Height
            xDisplayPanelB_W = DisplayPanelB.Width : xDisplayPanelB_H = DisplayPanelB.Height
            xDisplayPanelC_W = DisplayPanelC.Width : xDisplayPanelC_H = DisplayPanelC.Height
            xDisplayPanelD_W = DisplayPanelD.Width : xDisplayPanelD_H = DisplayPanelD.Height
            For n As Integer = 1 To xShowPanels
                ShowPanel(n, row)
            Next
        Catch ex As Exception
            Main.UpdateStatusLog("DemoDisplay_Show", "Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Panel n's renderer by its AdType; the types this form has none for go to DisplayShared.</summary>
    Private Sub ShowPanel(ByVal n As Integer, ByVal row As DataRow)
        ' Choose is 1-based, so n = 3 picks xAdType3.
        Dim adType As String = Choose(n, xAdType, xAdType2, xAdType3, xAdType4)
        ' The key is the type plus the panel number, so "News" in panel 2 is "News2". Templates
        ' have a case only for panels 1, 3 and 4, and News only for 2 to 4, so "Template2" or
        ' "News1" fall to Case Else.
        Select Case adType & n
            Case "Template1" : ShowFlash()
            Case "Template3" : ShowFlash3()
            Case "Template4" : ShowFlash4()
            Case "News2" : ShowNews2()
            Case "News3" : ShowNews3()
            Case "News4" : ShowNews4()
            Case "Horoscope1" : ShowHoroscope1()
            Case "Horoscope2" : ShowHoroscope2()
            Case "Horoscope3" : ShowHoroscope3()
            Case "Horoscope4" : ShowHoroscope4()
            Case Else
                ' Each Choose uses the same n, so the shared renderer gets that panel's own Flash,
                ' picture, media player and browser controls.
                DisplayShared.ShowItem(adType, n, row, Choose(n, AxShockwaveFlash1, AxShockwaveFlash2, AxShockwaveFlash3, AxShockwaveFlash4),
                    Choose(n, pbShowPlaylistPicture, pbShowPlaylistPicture2, pbShowPlaylistPicture3, pbShowPlaylistPicture4),
                    Choose(n, AxWindowsMediaPlayer1, AxWindowsMediaPlayer2, AxWindowsMediaPlayer3, AxWindowsMediaPlayer4),
                    Choose(n, DisplayBrowser1, DisplayBrowser2, DisplayBrowser3, DisplayBrowser4), xMapPath)
        End Select
    End Sub

    Private Sub GetHoroscope_A()
        ' Each loader passes its own name as the log source and its own suffixed set of fields.
        DisplayShared.LoadHoroscope("GetHoroscope_A", xHoroscopeDate_A, xAries_A, xTaurus_A, xGemini_A, xCancer_A, xLeo_A, xVirgo_A,
            xLibra_A, xScorpio_A, xSagittarius_A, xCapricorn_A, xAquarius_A, xPisces_A)
    End Sub

    Private Sub GetHoroscope_B()
        DisplayShared.LoadHoroscope("GetHoroscope_B", xHoroscopeDate_B, xAries_B, xTaurus_B, xGemini_B, xCancer_B, xLeo_B, xVirgo_B,
            xLibra_B, xScorpio_B, xSagittarius_B, xCapricorn_B, xAquarius_B, xPisces_B)
    End Sub

    Private Sub GetHoroscope_C()
        DisplayShared.LoadHoroscope("GetHoroscope_C", xHoroscopeDate_C, xAries_C, xTaurus_C, xGemini_C, xCancer_C, xLeo_C, xVirgo_C,
            xLibra_C, xScorpio_C, xSagittarius_C, xCapricorn_C, xAquarius_C, xPisces_C)
    End Sub

    Private Sub GetHoroscope_D()
        DisplayShared.LoadHoroscope("GetHoroscope_D", xHoroscopeDate_D, xAries_D, xTaurus_D, xGemini_D, xCancer_D, xLeo_D, xVirgo_D,
            xLibra_D, xScorpio_D, xSagittarius_D, xCapricorn_D, xAquarius_D, xPisces_D)
    End Sub

End Class
