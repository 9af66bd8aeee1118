Imports KellermanSoftware.ThemedWizard

Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Next mirrors the Back chain (AddContent.WizAddContent_BackButtonClick.vb): it keeps what the page on show set, then
    ''' moves to the page that chain steps back from. A page with no branch steps on by one.
    ''' </summary>
    Private Sub WizAddContent_NextButtonClick(ByVal sender As Wizard, ByVal args As WizardNextButtonClickEventArgs) Handles WizAddContent.NextButtonClick
        Dim current As Integer = WizAddContent.CurrentPageIndex
        Dim item As Integer = Array.IndexOf(InfoPages(), WizAddContent.WizardPages(current)) + 1
        Dim target As WizardPage = Nothing
        Dim adType As String = "", adFile As String = ""

        If current = ContentTitle.PageIndex Then
            ' The title rule of tbTitle_Validating (4 to 45 characters) keeps the wizard here.
            tbTitle_Validating(tbTitle, New System.ComponentModel.CancelEventArgs)
            If epValidation.GetError(tbTitle).Length > 0 Then target = ContentTitle
        ElseIf current = SelectLayout.PageIndex Then
            For Each rb As RadioButton In LayoutRadios()
                If rb.Checked Then xLayout = rb.Name.Substring(8)
            Next
            SetLayoutParameters()
            ShowPanelChoices()
            target = SetBorder
        ElseIf current = SetBorder.PageIndex Then
            If xNumberOfPanels > 1 Then target = SelectPanelToSetup Else target = EnterContentType()
        ElseIf current = SelectPanelToSetup.PageIndex Then
            For Each rb As RadioButton In New RadioButton() {rbSetupSectionA, rbSetupSectionB, rbSetupSectionC, rbSetupSectionD}
                If rb.Checked Then xPresentSection = Microsoft.VisualBasic.Right(rb.Name, 1)
            Next
            target = EnterContentType()
        ElseIf current = SelectContentType.PageIndex Then
            xPresentAdType = If(rbURL.Checked, "URL", If(rbCustom.Checked, "Custom", "Template"))
            GetSectionAd(adType, adFile)
            If xPresentAdType = "URL" Then
                tbURL.Text = If(adType = "URL", adFile, "")
                target = AddURL
            ElseIf xPresentAdType = "Custom" Then
                target = UploadCustomContent
            Else
                target = SelectTemplate1
            End If
        ElseIf current = SelectTemplate1.PageIndex Then
            ' lbTemplate has no data source of its own: it lists the chosen category's templates.
            target = SelectTemplate1
            If lbTemplateCategory.SelectedValue IsNot Nothing Then
                Dim dv As New DataView(DsTemplatesDataSet.Templates, "TemplateCategoryID = " & CInt(lbTemplateCategory.SelectedValue), "Description", DataViewRowState.CurrentRows)
                lblNoTemplatesAvailableH.Visible = (dv.Count = 0)
                If dv.Count > 0 Then
                    lbTemplate.DataSource = Nothing
                    lbTemplate.DisplayMember = "Description"
                    lbTemplate.ValueMember = "TemplateName"
                    lbTemplate.DataSource = dv
                    GetSectionAd(adType, adFile)
                    If adType = "Template" Then lbTemplate.SelectedValue = adFile
                    target = SelectTemplate2
                End If
            End If
        ElseIf current = SelectTemplate2.PageIndex Then
            target = SelectTemplate2
            If lbTemplate.SelectedItem IsNot Nothing Then
                UseTemplate(CType(lbTemplate.SelectedItem, DataRowView).Row)
                TemplateDesc3.Text = xTemplateDesc
                AutosizeImage(IO.Path.GetFullPath(xMapPath & "\Manager\Flash\" & xTemplateImage), pbTemplate)
                target = SelectTemplate3
            End If
        ElseIf current = SelectTemplate3.PageIndex Then
            StartItems()
            target = AfterItem(0)
        ElseIf item > 0 Then
            Dim saves() As Action = {AddressOf AddInfo1Data, AddressOf AddInfo2Data, AddressOf AddInfo3Data, AddressOf AddInfo4Data, AddressOf AddInfo5Data, _
                                     AddressOf AddInfo6Data, AddressOf AddInfo7Data, AddressOf AddInfo8Data, AddressOf AddInfo9Data, AddressOf AddInfo10Data}
            saves(item - 1).Invoke()
            target = AfterItem(item)
        ElseIf current = AddAudio.PageIndex Then
            target = SectionDone()
        ElseIf current = UploadCustomContent.PageIndex Then
            SetSectionAd(Nothing, Nothing)
            target = SectionDone()
        ElseIf current = AddURL.PageIndex Then
            ' The URL is kept as the section's ad file name, which the players navigate to.
            SetSectionAd("URL", tbURL.Text)
            target = SectionDone()
        ElseIf current = ProceedToNextPanel.PageIndex Then
            target = ProceedToNextPanel
            If rbDONE.Checked Then target = WizFinish
            For Each rb As RadioButton In New RadioButton() {rbNextPanelA, rbNextPanelB, rbNextPanelC, rbNextPanelD}
                If rb.Checked AndAlso Not rbDONE.Checked Then xPresentSection = Microsoft.VisualBasic.Right(rb.Name, 1) : target = EnterContentType()
            Next
        End If

        If target IsNot Nothing Then
            args.Cancel = True
            WizAddContent.CurrentPageIndex = target.PageIndex
        End If
    End Sub

    Private Function InfoPages() As WizardPage()
        Return New WizardPage() {AddInfo1, AddInfo2, AddInfo3, AddInfo4, AddInfo5, AddInfo6, AddInfo7, AddInfo8, AddInfo9, AddInfo10}
    End Function

    Private Function LayoutRadios() As RadioButton()
        Return New RadioButton() {rbLayout1AH, rbLayout1AV, rbLayout2AH, rbLayout2BH, rbLayout2CH, rbLayout2DH, rbLayout2EH, rbLayout2FH, rbLayout2AV, _
            rbLayout3AH, rbLayout3BH, rbLayout3CH, rbLayout3DH, rbLayout3EH, rbLayout3FH, rbLayout3GH, rbLayout3HH, rbLayout3IH, rbLayout3JH, rbLayout3KH, rbLayout3LH, _
            rbLayout3AV, rbLayout3BV, rbLayout3CV, rbLayout4AH, rbLayout4BH, rbLayout4AV, rbLayout4BV}
    End Function

    ''' <summary>
    ''' Applies xLayout as EditContentEdit.SetLayoutParameters.vb does: the preview, the section buttons and
    ''' xNumberOfPanels (the code's leading digit); a one-panel layout sets up section A.
    ''' </summary>
    Private Sub SetLayoutParameters()
        xLayoutStyle = xLayout
        xNumberOfPanels = CInt(Microsoft.VisualBasic.Left(xLayout, 1))
        Dim wide As Boolean = xLayout.EndsWith("H")
        pbShowSelectedLayout.Image = CType(My.Resources.ResourceManager.GetObject("Layout" & xLayout), Image)
        pbShowSelectedLayout.Size = If(wide, New Size(125, 70), New Size(70, 125))
        pbShowSelectedLayout.Location = If(wide, New Point(116, 185), New Point(143, 158))
        Dim sections() As RadioButton = {rbSetupSectionA, rbSetupSectionB, rbSetupSectionC, rbSetupSectionD}
        Dim tops() As Integer = {211, 182, 154, 125}
        For i As Integer = 0 To 3
            sections(i).Location = New Point(316, tops(xNumberOfPanels - 1) + 58 * i)
            sections(i).Visible = i < xNumberOfPanels
        Next
        rbSetupSectionA.Checked = True
        If xNumberOfPanels = 1 Then xPresentSection = "A"
    End Sub

    ''' <summary>
    ''' ProceedToNextPanel offers only the layout's sections, under the layout's picture.
    ''' </summary>
    Private Sub ShowPanelChoices()
        pbNextPanel.Image = pbShowSelectedLayout.Image
        pbNextPanel.Size = pbShowSelectedLayout.Size
        pbNextPanel.Location = pbShowSelectedLayout.Location
        Dim choices() As Control = {rbNextPanelA, lblPanelAStatus, rbNextPanelB, lblPanelBStatus, rbNextPanelC, lblPanelCStatus, rbNextPanelD, lblPanelDStatus}
        For i As Integer = 0 To 7
            choices(i).Visible = i \ 2 < xNumberOfPanels
        Next
    End Sub

    ''' <summary>
    ''' Shows the section on every page's "Section" label and its stored content type.
    ''' </summary>
    Private Function EnterContentType() As WizardPage
        Dim adType As String = "", adFile As String = ""
        For Each page As Control In WizAddContent.WizardPages
            For Each c As Control In page.Controls
                If c.Name.EndsWith("Sec") Then c.Text = "Section " & xPresentSection
            Next
        Next
        GetSectionAd(adType, adFile)
        If adType = "Template" Then rbTemplate.Checked = True
        If adType = "Custom" Then rbCustom.Checked = True
        If adType = "URL" Then rbURL.Checked = True
        Return SelectContentType
    End Function

    Private Sub GetSectionAd(ByRef adType As String, ByRef adFile As String)
        Select Case xPresentSection
            Case "B" : adType = xAdType2 : adFile = xAdFileName2
            Case "C" : adType = xAdType3 : adFile = xAdFileName3
            Case "D" : adType = xAdType4 : adFile = xAdFileName4
            Case Else : adType = xAdType : adFile = xAdFileName
        End Select
    End Sub

    ''' <summary>
    ''' Sets the section's ad type to xPresentAdType; with a media type, also its media type and ad
    ''' file name (Nothing keeps them).
    ''' </summary>
    Private Sub SetSectionAd(ByVal mediaType As String, ByVal adFile As String)
        Select Case xPresentSection
            Case "B" : xAdType2 = xPresentAdType : If mediaType IsNot Nothing Then xMediaType2 = mediaType : xAdFileName2 = adFile
            Case "C" : xAdType3 = xPresentAdType : If mediaType IsNot Nothing Then xMediaType3 = mediaType : xAdFileName3 = adFile
            Case "D" : xAdType4 = xPresentAdType : If mediaType IsNot Nothing Then xMediaType4 = mediaType : xAdFileName4 = adFile
            Case Else : xAdType = xPresentAdType : If mediaType IsNot Nothing Then xMediaType = mediaType : xAdFileName = adFile
        End Select
    End Sub

    ''' <summary>
    ''' Takes the sizes, item count and colour of the chosen Templates row. The template is played
    ''' from Manager\Flash as AdFileName with MediaType "ASP", as the players read it.
    ''' </summary>
    Private Sub UseTemplate(ByVal t As DataRow)
        xTemplateName = t("TemplateName").ToString
        xTemplateImage = t("TemplateImage").ToString
        xTemplateDesc = t("Description").ToString
        xBGColor = t("Color").ToString
        xTemplateItems = Val(t("Items").ToString)
        xTemplateHeight = Val(t("Height").ToString)
        xTemplateWidth = Val(t("Width").ToString)
        xLogoHeight = Val(t("LogoHeight").ToString)
        xLogoWidth = Val(t("LogoWidth").ToString)
        xImageHeight = Val(t("ImageHeight").ToString)
        xImageWidth = Val(t("ImageWidth").ToString)
        xHasImages = xImageHeight > 0 AndAlso xImageWidth > 0
        xAudioAvailable = True
        SetSectionAd("ASP", xTemplateName)
    End Sub

    ''' <summary>
    ''' The item pages start empty, with page 1 showing what the section holds; AddInfoNData carries
    ''' each next page.
    ''' </summary>
    Private Sub StartItems()
        For Each page As Control In InfoPages()
            For Each c As Control In page.Controls
                If TypeOf c Is TextBox Then c.Text = ""
            Next
        Next
        Select Case xPresentSection
            Case "B" : tbPageTitle1.Text = xPageTitle2 : tbItem1Line1.Text = xProduct2_1 : tbItem1Line2.Text = xDesc2_1 : tbItem1Line3.Text = xPrice2_1
            Case "C" : tbPageTitle1.Text = xPageTitle3 : tbItem1Line1.Text = xProduct3_1 : tbItem1Line2.Text = xDesc3_1 : tbItem1Line3.Text = xPrice3_1
            Case "D" : tbPageTitle1.Text = xPageTitle4 : tbItem1Line1.Text = xProduct4_1 : tbItem1Line2.Text = xDesc4_1 : tbItem1Line3.Text = xPrice4_1
            Case Else : tbPageTitle1.Text = xPageTitle : tbItem1Line1.Text = xProduct1 : tbItem1Line2.Text = xDesc1 : tbItem1Line3.Text = xPrice1
        End Select
    End Sub

    ''' <summary>
    ''' The page after item n (0: after the template preview): the next item's upload or info page,
    ''' then audio, then the end of the section.
    ''' </summary>
    Private Function AfterItem(ByVal n As Integer) As WizardPage
        If n < xTemplateItems Then
            If xHasImages Then Return WizAddContent.WizardPages(InfoPages()(n).PageIndex - 1)
            Return InfoPages()(n)
        End If
        GetTemplateDataFromForm()
        If xAudioAvailable Then Return AddAudio
        Return SectionDone()
    End Function

    ''' <summary>
    ''' One panel finishes; with more, ProceedToNextPanel marks this section and offers the next.
    ''' </summary>
    Private Function SectionDone() As WizardPage
        If xNumberOfPanels < 2 Then Return WizFinish
        ProceedToNextPanel.Controls("lblPanel" & xPresentSection & "Status").Text = "Setup"
        Return ProceedToNextPanel
    End Function

    Private Sub WizAddContent_HelpButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizAddContent.HelpButtonClick
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "add_content.htm")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The layout buttons sit on several tab pages, so one checked button clears all the others,
    ''' as the handlers in AddContent.Layout2AVTo4BVAndBorderCheckedChanged.vb do for the rest.
    ''' </summary>
    Private Sub rbLayout1and2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout1AH.CheckedChanged, rbLayout1AV.CheckedChanged, _
            rbLayout2AH.CheckedChanged, rbLayout2BH.CheckedChanged, rbLayout2CH.CheckedChanged, rbLayout2DH.CheckedChanged, rbLayout2EH.CheckedChanged, rbLayout2FH.CheckedChanged
        If CType(sender, RadioButton).Checked Then
            For Each rb As RadioButton In LayoutRadios()
                If rb IsNot sender Then rb.Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the file dialog of the upload buttons; returns the chosen path, or Nothing.
    ''' </summary>
    Private Function PickUploadFile(ByVal filter As String) As String
        Dim fileChoose As New OpenFileDialog
        fileChoose.CheckFileExists = True
        fileChoose.Filter = "All Files|*.*|" & filter
        fileChoose.FilterIndex = 2
        If fileChoose.ShowDialog() = DialogResult.OK Then Return fileChoose.FileName
        Return Nothing
    End Function

    ''' <summary>
    ''' Upload slots 7 to 10, as slots 1 to 6 (AddContent.ValidateLoadAndUploadImage1HTo6HClicks.vb): path and name per section.
    ''' </summary>
    Private Sub btnUploadImage7to10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage7.Click, btnUploadImage8.Click, btnUploadImage9.Click, btnUploadImage10.Click
        Dim f As String = PickUploadFile("Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg")
        If f Is Nothing Then Exit Sub
        Dim n As String = New IO.FileInfo(f).Name
        Dim slot As String = CType(sender, Button).Name.Substring(14)
        Select Case slot & xPresentSection
            Case "7A" : xUploadImage7 = f : xUploadImage7n = n
            Case "7B" : xUploadImage7_2 = f : xUploadImage7n_2 = n
            Case "7C" : xUploadImage7_3 = f : xUploadImage7n_3 = n
            Case "7D" : xUploadImage7_4 = f : xUploadImage7n_4 = n
            Case "8A" : xUploadImage8 = f : xUploadImage8n = n
            Case "8B" : xUploadImage8_2 = f : xUploadImage8n_2 = n
            Case "8C" : xUploadImage8_3 = f : xUploadImage8n_3 = n
            Case "8D" : xUploadImage8_4 = f : xUploadImage8n_4 = n
            Case "9A" : xUploadImage9 = f : xUploadImage9n = n
            Case "9B" : xUploadImage9_2 = f : xUploadImage9n_2 = n
            Case "9C" : xUploadImage9_3 = f : xUploadImage9n_3 = n
            Case "9D" : xUploadImage9_4 = f : xUploadImage9n_4 = n
            Case "10A" : xUploadImage10 = f : xUploadImage10n = n
            Case "10B" : xUploadImage10_2 = f : xUploadImage10n_2 = n
            Case "10C" : xUploadImage10_3 = f : xUploadImage10n_3 = n
            Case "10D" : xUploadImage10_4 = f : xUploadImage10n_4 = n
            Case Else : Exit Sub
        End Select
        AutosizeImage(f, CType(CType(sender, Control).Parent.Controls("pbUploadImage" & slot), PictureBox))
    End Sub

    ''' <summary>
    ''' The section's audio file, copied to Manager\Audio by Finish.
    ''' </summary>
    Private Sub btnAddAudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAudio.Click
        Dim f As String = PickUploadFile("Audio Files (*)|*.mp3;*.wav;*.wma")
        If f Is Nothing Then Exit Sub
        Dim n As String = New IO.FileInfo(f).Name
        Select Case xPresentSection
            Case "A" : xUploadedAudio = f : xUploadedAudioN = n
            Case "B" : xUploadedAudio_2 = f : xUploadedAudioN_2 = n
            Case "C" : xUploadedAudio_3 = f : xUploadedAudioN_3 = n
            Case "D" : xUploadedAudio_4 = f : xUploadedAudioN_4 = n
        End Select
    End Sub

    ''' <summary>
    ''' The section's custom content, copied to Manager\CustomAds by Finish; its media type is the
    ''' file's extension (e.g. "JPG", "SWF", "WMV"), by which the players pick a picture, Flash or
    ''' video.
    ''' </summary>
    Private Sub btnUploadCustomContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadCustomContent.Click
        Dim f As String = PickUploadFile("Content Files (*)|*.swf;*.wmv;*.avi;*.mpg;*.mpeg;*.gif;*.jpg;*.png;*.bmp;*.jpeg")
        If f Is Nothing Then Exit Sub
        Dim n As String = New IO.FileInfo(f).Name
        Dim m As String = UCase(Mid(IO.Path.GetExtension(n), 2))
        Select Case xPresentSection
            Case "A" : xUploadCustomContent = f : xUploadCustomContentn = n : xMediaType = m
            Case "B" : xUploadCustomContent_2 = f : xUploadCustomContentn_2 = n : xMediaType2 = m
            Case "C" : xUploadCustomContent_3 = f : xUploadCustomContentn_3 = n : xMediaType3 = m
            Case "D" : xUploadCustomContent_4 = f : xUploadCustomContentn_4 = n : xMediaType4 = m
        End Select
    End Sub

End Class
