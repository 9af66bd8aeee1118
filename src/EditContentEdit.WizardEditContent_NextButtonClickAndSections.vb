Imports KellermanSoftware.ThemedWizard

Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Next mirrors the Back chain (EditContentEdit.WizardEditContent_BackButtonClick.vb): it keeps what the page on show set, then
    ''' moves to the page that chain steps back from. A page with no branch steps on by one.
    ''' </summary>
    Private Sub WizardEditContent_NextButtonClick(ByVal sender As Wizard, ByVal args As WizardNextButtonClickEventArgs) Handles WizardEditContent.NextButtonClick
        Dim current As Integer = WizardEditContent.CurrentPageIndex
        Dim item As Integer = Array.IndexOf(InfoPages(), WizardEditContent.WizardPages(current)) + 1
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
            ' lbTemplate has no data source of its own: it lists the chosen category's templates,
            ' with the section's stored template selected.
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
            WizardEditContent.CurrentPageIndex = target.PageIndex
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
    ''' Shows the stored layout, border and border colour on their pages (Load), so that Next keeps
    ''' them.
    ''' </summary>
    Private Sub ShowStoredLayout()
        For Each rb As RadioButton In LayoutRadios()
            If rb.Name = "rbLayout" & xLayout Then rb.Checked = True
        Next
        For Each rb As RadioButton In New RadioButton() {rbBorder0, rbBorder5, rbBorder10, rbBorder20, rbBorder40}
            If rb.Name = "rbBorder" & xLayoutBorderThick Then rb.Checked = True
        Next
        If Len(xLayoutBGColor) > 0 Then pnlBorderColor.BackColor = ColorTranslator.FromHtml(xLayoutBGColor)
        ShowPanelChoices()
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
        For Each page As Control In WizardEditContent.WizardPages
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
        ' As AddContent's GetTemplateDataFromForm: the section's panel takes the template's colour.
        If Len(xBGColor) > 0 Then
            Select Case xPresentSection
                Case "B" : xPanelB_BGColor = "#" & xBGColor
                Case "C" : xPanelC_BGColor = "#" & xBGColor
                Case "D" : xPanelD_BGColor = "#" & xBGColor
                Case Else : xPanelA_BGColor = "#" & xBGColor
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The item pages start empty, with page 1 showing what the section holds; AddInfoNData carries
    ''' each next page. The upload pages show the section's stored logo, picture and images (under
    ''' Manager\Images); a slot with none shows an empty box.
    ''' </summary>
    Private Sub StartItems()
        Dim stored() As String
        For Each page As Control In InfoPages()
            For Each c As Control In page.Controls
                If TypeOf c Is TextBox Then c.Text = ""
            Next
        Next
        Select Case xPresentSection
            Case "B" : tbPageTitle1.Text = xPageTitle2 : tbItem1Line1.Text = xProduct2_1 : tbItem1Line2.Text = xDesc2_1 : tbItem1Line3.Text = xPrice2_1
                stored = New String() {xLogo2, xGraphic2, xImage2_1, xImage2_2, xImage2_3, xImage2_4, xImage2_5, xImage2_6, xImage2_7, xImage2_8, xImage2_9, xImage2_10}
            Case "C" : tbPageTitle1.Text = xPageTitle3 : tbItem1Line1.Text = xProduct3_1 : tbItem1Line2.Text = xDesc3_1 : tbItem1Line3.Text = xPrice3_1
                stored = New String() {xLogo3, xGraphic3, xImage3_1, xImage3_2, xImage3_3, xImage3_4, xImage3_5, xImage3_6, xImage3_7, xImage3_8, xImage3_9, xImage3_10}
            Case "D" : tbPageTitle1.Text = xPageTitle4 : tbItem1Line1.Text = xProduct4_1 : tbItem1Line2.Text = xDesc4_1 : tbItem1Line3.Text = xPrice4_1
                stored = New String() {xLogo4, xGraphic4, xImage4_1, xImage4_2, xImage4_3, xImage4_4, xImage4_5, xImage4_6, xImage4_7, xImage4_8, xImage4_9, xImage4_10}
            Case Else : tbPageTitle1.Text = xPageTitle : tbItem1Line1.Text = xProduct1 : tbItem1Line2.Text = xDesc1 : tbItem1Line3.Text = xPrice1
                stored = New String() {xLogo, xGraphic, xImage1, xImage2, xImage3, xImage4, xImage5, xImage6, xImage7, xImage8, xImage9, xImage10}
        End Select
        Dim boxes() As PictureBox = {pbGenLogo, pbGenPicture, pbUploadImage1, pbUploadImage2, pbUploadImage3, pbUploadImage4, pbUploadImage5, _
                                     pbUploadImage6, pbUploadImage7, pbUploadImage8, pbUploadImage9, pbUploadImage10}
        For i As Integer = 0 To 11
            AutosizeOldImage(IO.Path.GetFullPath(xMapPath & "\Manager\Images\" & stored(i)), boxes(i))
        Next
    End Sub

    ''' <summary>
    ''' The page after item n (0: after the template preview): the next item's upload or info page,
    ''' then audio, then the end of the section.
    ''' </summary>
    Private Function AfterItem(ByVal n As Integer) As WizardPage
        If n < xTemplateItems Then
            If xHasImages Then Return WizardEditContent.WizardPages(InfoPages()(n).PageIndex - 1)
            Return InfoPages()(n)
        End If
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

    ''' <summary>
    ''' As in AddContent.tbTitle_Validating.vb: marks a title outside 4 to 45 characters.
    ''' </summary>
    Private Sub tbTitle_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTitle.Validating
        If Me.tbTitle.Text.Length = 0 Then
            Me.epValidation.SetError(Me.tbTitle, "Enter Title")
        ElseIf Me.tbTitle.Text.Length < 4 Or Me.tbTitle.Text.Length > 45 Then
            Me.epValidation.SetError(Me.tbTitle, "Title must contain between 4 and 45 characters")
        Else
            Me.epValidation.SetError(Me.tbTitle, "")
        End If
    End Sub

    ''' <summary>
    ''' As in AddContent.Layout2AVTo4BVAndBorderCheckedChanged.vb: the border colour, kept as HTML colour text.
    ''' </summary>
    Private Sub btnBorderColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorderColor.Click
        dlgColor.Color = pnlBorderColor.BackColor
        If dlgColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            pnlBorderColor.BackColor = dlgColor.Color
            xLayoutBGColor = ColorTranslator.ToHtml(dlgColor.Color)
        End If
    End Sub

    ''' <summary>
    ''' As in AddContent.Layout2AVTo4BVAndBorderCheckedChanged.vb: the thickness from the button's name, and the preview inset at 2/5 of
    ''' it inside the 550 x 315 area.
    ''' </summary>
    Private Sub rbBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBorder0.CheckedChanged, rbBorder5.CheckedChanged, rbBorder10.CheckedChanged, rbBorder20.CheckedChanged, rbBorder40.CheckedChanged
        Dim rb As RadioButton = CType(sender, RadioButton)
        If Not rb.Checked Then Exit Sub
        xLayoutBorderThick = CInt(rb.Name.Substring(8))
        Dim inset As Integer = xLayoutBorderThick * 2 \ 5
        pnlWhite.Location = New Point(inset, inset)
        pnlWhite.Size = New Size(550 - 2 * inset, 315 - 2 * inset)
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
    Private Sub btnUploadCustomContentH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadCustomContentH.Click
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
