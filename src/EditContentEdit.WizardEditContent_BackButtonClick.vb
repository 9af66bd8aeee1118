' Handles the Back button of the content-editing wizard by choosing the previous page itself
' instead of letting the wizard step back on its own. The choice depends on the current page and
' on form state that this handler reads but never sets. That state is the ad type string
' xPresentAdType, the panel count xNumberOfPanels, the item count xTemplateItems, and the flags
' xAudioAvailable and xHasImages. The ElseIf chain is tested from top to bottom and the first
' match wins, so the order of the branches is part of the routing. Each matching branch cancels
' the click and then sets CurrentPageIndex; when no branch matches, the event is left exactly as
' it arrived.
Imports System
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports ixsaVex.CommonModule
Imports ixsaVex.UserAdmin
Imports Microsoft.Win32
Imports AxShockwaveFlashObjects

Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control user nagivation thru the content wizard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="args"></param>
    ''' <remarks></remarks>
    Private Sub WizardEditContent_BackButtonClick(ByVal sender As KellermanSoftware.ThemedWizard.Wizard, ByVal args As KellermanSoftware.ThemedWizard.WizardClickEventArgs) Handles WizardEditContent.BackButtonClick

        ' The branches run roughly from the last wizard page toward the first. A template ad with
        ' a panel count other than exactly one leaves the finish page for the panel hand-off page,
        ' not for its own last item page. From that hand-off page, the multiple-panel branches
        ' further down carry the route back into the template's audio or item pages.
        If WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels <> 1 AndAlso xPresentAdType = "Template" Then
            ' Every branch cancels before it changes the page, so the wizard's built-in back step
            ' does not also run. The assignment on the next line is then the only navigation that
            ' happens for this click.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex

            'Custom Ad
            '////////////////////////////////////////////////////////////////////////////
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels <> 1 AndAlso xPresentAdType = "Custom" Then
            ' A custom ad spread over several panels takes the same step as the template case
            ' above: from the finish page back to the panel hand-off page. Only the type string
            ' differs between the two branches.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xPresentAdType = "Custom" Then
            ' This branch must stay above the later branches that also start at
            ' ProceedToNextPanel. The single-panel ones among them do not test xPresentAdType, so
            ' if this branch moved below them, a one-panel custom ad could be sent to an audio or
            ' item page.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadCustomContent.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xPresentAdType = "Custom" Then
            ' A one-panel custom ad never uses the panel hand-off page, so back from the finish
            ' page goes straight to the custom upload page.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadCustomContent.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadCustomContent.PageIndex Then
            ' This branch makes no type or panel test. Back from the upload page always returns to
            ' the content type choice, because every earlier branch requires a different current
            ' page.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SelectContentType.PageIndex

            'Url Ad
            '////////////////////////////////////////////////////////////////////////////
            'This IF statement is done for a URL Add only. It retains user info it the selectpannel click forces them to select
            'a new ad type
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels <> 1 AndAlso xPresentAdType = "URL" Then
            ' A multi-panel URL ad mirrors the custom case: from the finish page back to the panel
            ' hand-off page.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xPresentAdType = "URL" Then
            ' Like the custom branch above, this must come before the type-blind single-panel
            ' branches at ProceedToNextPanel. Otherwise a one-panel URL ad would be routed into
            ' template audio or item pages.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddURL.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xPresentAdType = "URL" Then
            ' A one-panel URL ad skips the panel hand-off page, so back from the finish page goes
            ' straight to the URL entry page.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddURL.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddURL.PageIndex Then
            ' This branch has no type or panel test. The URL page always steps back to the content
            ' type choice, the same target the custom upload page uses.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SelectContentType.PageIndex

            'Template Ad
            '////////////////////////////////////////////////////////////////////////////
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xPresentAdType = "Template" AndAlso xAudioAvailable Then
            ' For a one-panel template with audio on, the audio page is the last page before
            ' finish, so it takes precedence over the item pages. This branch is tested before the
            ' per-count branches, so xTemplateItems is not consulted in this case.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddAudio.PageIndex

        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 10 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            ' Without audio, the finish page returns to the info page whose number equals
            ' xTemplateItems; for example, 4 items land on AddInfo4. The ten branches cover counts
            ' 1 to 10 only, so any other count matches none of them and the click is not
            ' cancelled.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 9 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 8 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 7 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 6 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 5 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 4 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 3 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 2 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = WizFinish.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 1 AndAlso xPresentAdType = "Template" AndAlso Not xAudioAvailable Then
            args.Cancel = True
            ' A count of 1 lands on AddInfo1, and from there the item chain below continues
            ' backward.
            WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex

            'This IF statement is done for a single panel template only
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xAudioAvailable Then
            ' These single-panel branches at the hand-off page do not test xPresentAdType. They
            ' are reached only when the custom and URL branches at ProceedToNextPanel above did
            ' not match. Audio is again chosen before the item count is looked at.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddAudio.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 10 AndAlso Not xAudioAvailable Then
            ' When there is no audio, the target is the info page numbered by xTemplateItems. For
            ' example, a one-panel template with 10 items goes back to AddInfo10.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 9 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 8 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 7 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 6 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 5 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 4 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 3 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 2 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels = 1 AndAlso xTemplateItems = 1 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex

            'This IF statement is done for a multiple panel template only
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xAudioAvailable Then
            ' The multiple-panel group has the same targets as the single-panel group and differs
            ' only in testing xNumberOfPanels > 1 instead of = 1. As a result, a panel count of
            ' zero or less matches neither group at the hand-off page.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddAudio.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 10 AndAlso Not xAudioAvailable Then
            ' For example, a three-panel template with 10 items and no audio goes from the
            ' hand-off page back to AddInfo10.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 9 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 8 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 7 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 6 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 5 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 4 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 3 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 2 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = ProceedToNextPanel.PageIndex AndAlso xNumberOfPanels > 1 AndAlso xTemplateItems = 1 AndAlso Not xAudioAvailable Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex

        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 10 Then
            ' Back from the audio page goes to the last item page, chosen by xTemplateItems in the
            ' same way as above; for example, 7 items give AddInfo7. A count outside 1 to 10
            ' leaves the click uncancelled here.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo10.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 9 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 8 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 7 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 6 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 5 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 4 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 3 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 2 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddAudio.PageIndex AndAlso xTemplateItems = 1 Then
            args.Cancel = True
            ' Here the single item's info page, AddInfo1, is the page that sat just before audio.
            WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex

        ElseIf WizardEditContent.CurrentPageIndex = AddInfo10.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 9 Then
            ' The item chain walks backward one item at a time. When xHasImages is set, info page
            ' N steps back to image page N, and image page N steps back to info page N-1. Without
            ' images, the image pages are skipped and info page N goes straight to info page N-1.
            ' Example with 3 items and images: AddInfo3, UploadImage3, AddInfo2, UploadImage2,
            ' AddInfo1, UploadImage1, then SelectTemplate3.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage10.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo10.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 8 Then
            ' Without images, the count guard is one lower than with images: AddInfo10 needs more
            ' than 8 items here but more than 9 above. If a guard fails, no later branch names
            ' this page, so the click is left uncancelled.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage10.PageIndex AndAlso xTemplateItems > 8 Then
            ' Image page 10 returns to info page 9 under the same guard as the no-image step from
            ' AddInfo10, so both paths out of item 10 meet at AddInfo9.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 8 Then
            ' The same pattern repeats for items 9 down to 2. The with-images guard uses the
            ' item's own number minus one, and the no-image guard and the image-page guard use one
            ' less than that.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage9.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo9.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 7 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage9.PageIndex AndAlso xTemplateItems > 7 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 7 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage8.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo8.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 6 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage8.PageIndex AndAlso xTemplateItems > 6 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 6 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage7.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo7.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 5 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage7.PageIndex AndAlso xTemplateItems > 5 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 5 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage6.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo6.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 4 Then
            args.Cancel = True
            ' For example, with 6 items and no images, back from AddInfo6 passes the guard because
            ' 6 > 4, and the user lands on AddInfo5.
            WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage6.PageIndex AndAlso xTemplateItems > 4 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 4 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage5.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo5.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 3 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage5.PageIndex AndAlso xTemplateItems > 3 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 3 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage4.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo4.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 2 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage4.PageIndex AndAlso xTemplateItems > 2 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 2 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo3.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 1 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage3.PageIndex AndAlso xTemplateItems > 1 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 1 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = UploadImage2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo2.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 0 Then
            ' At item 2, both the no-image step and the image-page step use the guard > 0. Any
            ' positive count therefore lets the user reach AddInfo1.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage2.PageIndex AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex AndAlso xHasImages AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            ' With images on, the first item's image page sits before its info page, just like
            ' every later item.
            WizardEditContent.CurrentPageIndex = UploadImage1.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = AddInfo1.PageIndex AndAlso Not xHasImages AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            ' With no images, the first info page leaves the item chain for the last template
            ' selection page.
            WizardEditContent.CurrentPageIndex = SelectTemplate3.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = UploadImage1.PageIndex AndAlso xTemplateItems > 0 Then
            args.Cancel = True
            ' The first image page also exits to SelectTemplate3, so both paths out of item 1
            ' rejoin there before the template choice pages.
            WizardEditContent.CurrentPageIndex = SelectTemplate3.PageIndex

        ElseIf WizardEditContent.CurrentPageIndex = SelectTemplate3.PageIndex Then
            ' The three template selection pages are walked backward with no conditions: 3 to 2,
            ' then 2 to 1.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SelectTemplate2.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = SelectTemplate2.PageIndex Then
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SelectTemplate1.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = SelectTemplate1.PageIndex Then
            ' The first template page leaves the template path for the content type choice. The
            ' custom and URL paths return to the same page.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SelectContentType.PageIndex

        ElseIf WizardEditContent.CurrentPageIndex = SelectContentType.PageIndex AndAlso xNumberOfPanels = 1 Then
            ' From the content type page, the route splits on panel count. A single panel goes
            ' back to the border page, while several panels go back to the panel selection page
            ' first.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SetBorder.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = SelectContentType.PageIndex AndAlso xNumberOfPanels > 1 Then
            ' A panel count of zero or less matches neither split, so back from the content type
            ' page is left uncancelled in that case.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SelectPanelToSetup.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = SelectPanelToSetup.PageIndex Then
            ' Panel selection returns to the border page, so the single-panel and multiple-panel
            ' routes rejoin there.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SetBorder.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = SetBorder.PageIndex Then
            ' The border page steps back to the layout page with no conditions.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = SelectLayout.PageIndex
        ElseIf WizardEditContent.CurrentPageIndex = SelectLayout.PageIndex Then
            ' The title page is the earliest target in this chain. No branch starts from it, so a
            ' back click on the title page is not cancelled.
            args.Cancel = True
            WizardEditContent.CurrentPageIndex = ContentTitle.PageIndex

        End If

    End Sub

End Class
