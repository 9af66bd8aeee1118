Imports System.Windows.Forms
Imports KellermanSoftware.ThemedWizard

Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Back jumps straight to the page shown before the current one, because which pages were
    ''' visited depends on content type, panel count, template item count, images and audio. The
    ''' ElseIf chain stops at the first match, so the order of the branches is part of the routing.
    ''' Each matching branch sets args.Cancel before moving, so the wizard does not also apply its
    ''' own step back. When nothing matches, args is left alone and the wizard's default Back runs.
    ''' </summary>
    Private Sub WizAddContent_BackButtonClick(ByVal sender As KellermanSoftware.ThemedWizard.Wizard, ByVal args As KellermanSoftware.ThemedWizard.WizardClickEventArgs) Handles WizAddContent.BackButtonClick
        ' With more than one panel, Finish is reached through ProceedToNextPanel for Template,
        ' Custom and URL alike. Here "<> 1" also takes 0. An ad type other than these three falls
        ' through to the wizard's default.
        If WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels <> 1 AndAlso xPresentAdType = "Template" Then
            ' Template with several panels: Finish returns to ProceedToNextPanel instead of the
            ' last item or audio page, and the ProceedToNextPanel branches further down then
            ' choose between AddAudio and AddInfoN. The routing reads xNumberOfPanels,
            ' xPresentAdType, xTemplateItems, xAudioAvailable and xHasImages as they stand when
            ' Back is pressed, so these fields must still hold the values that chose the forward
            ' path.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels <> 1 AndAlso xPresentAdType = "Custom" Then
            ' Custom with several panels takes the same step as Template above. Only the ad type
            ' string differs.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xPresentAdType = "Custom" Then
            ' For Custom, ProceedToNextPanel leads back to UploadCustomContent whatever the panel
            ' count. This branch has to stay above the generic ProceedToNextPanel branches, which
            ' test no ad type. Otherwise a Custom ad with xAudioAvailable set would be sent to
            ' AddAudio.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadCustomContent.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xPresentAdType = "Custom" Then
            ' A single Custom panel is routed straight from Finish to the upload page, so
            ' ProceedToNextPanel is never part of its Back path.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadCustomContent.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadCustomContent.PageIndex Then
            ' UploadCustomContent has no condition. Back from it always returns to
            ' SelectContentType, the same page that AddURL and SelectTemplate1 return to.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = SelectContentType.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels <> 1 AndAlso xPresentAdType = "URL" Then
            ' URL follows the Custom routing: with several panels, Finish goes back to
            ' ProceedToNextPanel first.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xPresentAdType = "URL" Then
            ' As with Custom, this URL test must come before the generic ProceedToNextPanel
            ' branches, which ignore the ad type and would otherwise pick AddAudio or an AddInfo
            ' page.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddURL.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xPresentAdType = "URL" Then
            ' With one URL panel, Finish returns directly to AddURL.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddURL.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddURL.PageIndex Then
            ' Like UploadCustomContent, AddURL goes back to SelectContentType with no further
            ' test.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = SelectContentType.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable Then
            ' For a single-panel Template at Finish, audio takes priority over the item count.
            ' With xAudioAvailable True, the count is not consulted and Back lands on AddAudio.
            ' The AddAudio branches further down then step to the right AddInfoN.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddAudio.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 10 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            ' Without audio, Finish returns to the item page numbered by xTemplateItems, with one
            ' branch for each count from 10 down to 1. For example, xTemplateItems = 4 fails the
            ' branches for 10 to 5 and matches the one that sets AddInfo4.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 9 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 8 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            ' Only exact counts are matched here, unlike the threshold tests on the item pages
            ' further down.
            WizAddContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 7 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 6 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 5 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 4 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 3 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 2 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 1 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable = False Then
            args.Cancel = True
            ' 1 is the smallest count handled. With xTemplateItems at 0, negative or above 10,
            ' none of these Finish branches match and the wizard's default Back runs from Finish.
            WizAddContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xAudioAvailable = True Then
            ' These are the generic ProceedToNextPanel branches. Custom and URL were taken above,
            ' so only other ad type values reach them, and no ad type is tested. With one panel,
            ' audio again wins over the item count.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddAudio.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 10 AndAlso xAudioAvailable = False Then
            ' With audio off, Back goes to the last item page, picked by exact match on
            ' xTemplateItems; for example, 10 selects AddInfo10.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 9 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 8 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 7 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 6 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 5 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 4 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 3 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 2 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 1 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xAudioAvailable = True Then
            ' The xNumberOfPanels > 1 set repeats the single-panel set with identical targets, so
            ' together they cover every positive panel count. A count of 0 or below matches
            ' neither set, and Back from ProceedToNextPanel is then left to the wizard for these
            ' ad types.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddAudio.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 10 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 9 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 8 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 7 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 6 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 5 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 4 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 3 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 2 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 1 AndAlso xAudioAvailable = False Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 10 Then
            ' From AddAudio, Back goes to the last item page by exact xTemplateItems, with no
            ' panel or ad type test. For example, xTemplateItems = 7 passes the branches for 10, 9
            ' and 8 and lands on AddInfo7. A count outside 1 to 10 matches no branch, and the
            ' default Back applies.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 9 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 8 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 7 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 6 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 5 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 4 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 3 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 2 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 1 Then
            ' For a one-item template with audio, the path back is AddAudio, then AddInfo1, then
            ' the first item page's own branch below.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo10.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 9 Then
            ' Back walks down through the item pages. With xHasImages True, each AddInfoN is
            ' preceded by UploadImageN, and each UploadImageN by AddInfo(N-1). With xHasImages
            ' False, AddInfoN steps straight to AddInfo(N-1). For 3 items with images, Back from
            ' AddInfo3 visits UploadImage3, AddInfo2, UploadImage2, AddInfo1, UploadImage1 and
            ' then SelectTemplate3.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage10.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo10.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 8 Then
            ' The guards are thresholds, not exact counts. Down to page 2, the image branch for
            ' page N needs xTemplateItems > N-1, while the no-image branch and the UploadImageN
            ' branch need > N-2.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage10.PageIndex AndAlso xTemplateItems > 8 Then
            ' Back from AddInfo10 reaches UploadImage10, so the upload page sits before its item
            ' page. Back from UploadImage10 therefore moves to the previous item, AddInfo9.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo9.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 8 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage9.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo9.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 7 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage9.PageIndex AndAlso xTemplateItems > 7 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo8.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 7 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage8.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo8.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 6 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage8.PageIndex AndAlso xTemplateItems > 6 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo7.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 6 Then
            args.Cancel = True
            ' Page 7 follows the same pattern: with images, AddInfo7 needs more than 6 items to
            ' step back to UploadImage7.
            WizAddContent.CurrentPageIndex = UploadImage7.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo7.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 5 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage7.PageIndex AndAlso xTemplateItems > 5 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo6.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 5 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage6.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo6.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 4 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage6.PageIndex AndAlso xTemplateItems > 4 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo5.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 4 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage5.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo5.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 3 Then
            ' Example without images and xTemplateItems = 5: Back from AddInfo5 passes the > 3
            ' test and moves to AddInfo4, then on through AddInfo3, AddInfo2 and AddInfo1, and
            ' finally to SelectTemplate3.
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage5.PageIndex AndAlso xTemplateItems > 3 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo4.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 3 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage4.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo4.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 2 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage4.PageIndex AndAlso xTemplateItems > 2 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo3.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 2 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo3.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 1 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage3.PageIndex AndAlso xTemplateItems > 1 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo2.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 1 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = UploadImage2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo2.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            ' AddInfo2 without images uses > 0 as its guard, so any positive count lets it return
            ' to AddInfo1.
            WizAddContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage2.PageIndex AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo1.PageIndex AndAlso xHasImages = True AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            ' AddInfo1 and UploadImage1 both need a positive item count. With images on, the first
            ' upload page comes before the first item page.
            WizAddContent.CurrentPageIndex = UploadImage1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = AddInfo1.PageIndex AndAlso xHasImages = False AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            ' Without images, the first item page returns to SelectTemplate3, the last of the
            ' three SelectTemplate pages.
            WizAddContent.CurrentPageIndex = SelectTemplate3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = UploadImage1.PageIndex AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            ' UploadImage1 ends the image route at the same SelectTemplate3 page.
            WizAddContent.CurrentPageIndex = SelectTemplate3.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SelectTemplate3.PageIndex Then
            args.Cancel = True
            ' SelectTemplate3, 2 and 1 are walked back in order with no conditions.
            ' SelectTemplate1 then returns to SelectContentType, as the Custom and URL entry pages
            ' do.
            WizAddContent.CurrentPageIndex = SelectTemplate2.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SelectTemplate2.PageIndex Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = SelectTemplate1.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SelectTemplate1.PageIndex Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = SelectContentType.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SelectContentType.PageIndex AndAlso xNumberOfPanels = 1 Then
            args.Cancel = True
            ' Back from SelectContentType depends on the panel count. With one panel,
            ' SelectPanelToSetup is skipped and SetBorder is shown. With xNumberOfPanels at 0 or
            ' below, neither branch matches and the wizard default applies.
            WizAddContent.CurrentPageIndex = SetBorder.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SelectContentType.PageIndex AndAlso xNumberOfPanels > 1 Then
            args.Cancel = True
            ' With several panels, SelectPanelToSetup sits between SetBorder and
            ' SelectContentType, and its own branch below returns to SetBorder.
            WizAddContent.CurrentPageIndex = SelectPanelToSetup.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SelectPanelToSetup.PageIndex Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = SetBorder.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SetBorder.PageIndex Then
            args.Cancel = True
            ' SetBorder returns to SelectLayout whatever the panel count, so the one-panel and
            ' several-panel routes join again here.
            WizAddContent.CurrentPageIndex = SelectLayout.PageIndex
        ElseIf WizAddContent.CurrentPageIndex = SelectLayout.PageIndex Then
            args.Cancel = True
            ' SelectLayout returns to ContentTitle, which ends the chain. ContentTitle has no
            ' branch of its own, so Back from it is handled by the wizard.
            WizAddContent.CurrentPageIndex = ContentTitle.PageIndex
        End If
    End Sub

End Class
