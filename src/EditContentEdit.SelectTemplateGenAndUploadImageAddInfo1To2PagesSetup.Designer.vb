Partial Class EditContentEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditContentEdit))
        Me.lblSelectTypeTemplateH1.Size = New System.Drawing.Size(294, 15)
        Me.lblSelectTypeTemplateH1.TabIndex = 23
        Me.lblSelectTypeTemplateH1.Text = "Create content using our custom designed templates"
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCustom.Location = New System.Drawing.Point(91, 132)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(126, 19)
        Me.rbCustom.TabIndex = 22
        Me.rbCustom.Text = "Custom Content"
        Me.rbCustom.UseVisualStyleBackColor = True
        Me.rbTemplate.AutoSize = True
        Me.rbTemplate.Checked = True
        Me.rbTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTemplate.Location = New System.Drawing.Point(91, 32)
        Me.rbTemplate.Name = "rbTemplate"
        Me.rbTemplate.Size = New System.Drawing.Size(182, 19)
        Me.rbTemplate.TabIndex = 21
        Me.rbTemplate.TabStop = True
        Me.rbTemplate.Text = "Template Based Content"
        Me.rbTemplate.UseVisualStyleBackColor = True
        Me.SelectTemplate1HFree.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate1HFree.Controls.Add(Me.lblNoTemplatesAvailableHFree)
        Me.SelectTemplate1HFree.Controls.Add(Me.lblCatSelectedHFree)
        Me.SelectTemplate1HFree.Controls.Add(Me.lblTemplateCategorySelectedHFree)
        Me.SelectTemplate1HFree.Controls.Add(Me.lbTemplateCategoryHFree)
        Me.SelectTemplate1HFree.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate1HFree.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate1HFree.Icon = CType(resources.GetObject("SelectTemplate1HFree.Icon"), System.Drawing.Image)
        Me.SelectTemplate1HFree.Name = "SelectTemplate1HFree"
        Me.SelectTemplate1HFree.Subtitle = "Pick a template category for this content"
        Me.SelectTemplate1HFree.Title = "Select Template Category"
        Me.SelectTemplate1HFree.WizardColor = System.Drawing.Color.White
        Me.lblNoTemplatesAvailableHFree.AutoSize = True
        Me.lblNoTemplatesAvailableHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoTemplatesAvailableHFree.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNoTemplatesAvailableHFree.Location = New System.Drawing.Point(44, 100)
        Me.lblNoTemplatesAvailableHFree.Name = "lblNoTemplatesAvailableHFree"
        Me.lblNoTemplatesAvailableHFree.Size = New System.Drawing.Size(472, 15)
        Me.lblNoTemplatesAvailableHFree.TabIndex = 12
        Me.lblNoTemplatesAvailableHFree.Text = "No Templates available in this Category. Please select another Category."
        Me.lblNoTemplatesAvailableHFree.Visible = False
        Me.lblCatSelectedHFree.AutoSize = True
        Me.lblCatSelectedHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatSelectedHFree.Location = New System.Drawing.Point(155, 330)
        Me.lblCatSelectedHFree.Name = "lblCatSelectedHFree"
        Me.lblCatSelectedHFree.Size = New System.Drawing.Size(109, 15)
        Me.lblCatSelectedHFree.TabIndex = 11
        Me.lblCatSelectedHFree.Text = "Category Selected:"
        Me.lblTemplateCategorySelectedHFree.AutoSize = True
        Me.lblTemplateCategorySelectedHFree.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateCategoryBindingSource, "CategoryName", True))
        Me.lblTemplateCategorySelectedHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemplateCategorySelectedHFree.Location = New System.Drawing.Point(260, 330)
        Me.lblTemplateCategorySelectedHFree.Name = "lblTemplateCategorySelectedHFree"
        Me.lblTemplateCategorySelectedHFree.Size = New System.Drawing.Size(51, 15)
        Me.lblTemplateCategorySelectedHFree.TabIndex = 10
        Me.lblTemplateCategorySelectedHFree.Text = "Label1"
        Me.TemplateCategoryBindingSource.DataMember = "TemplateCategory"
        Me.TemplateCategoryBindingSource.DataSource = Me.DsTemplateCategoryDataSet
        Me.DsTemplateCategoryDataSet.DataSetName = "dsTemplateCategoryDataSet"
        Me.DsTemplateCategoryDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.lbTemplateCategoryHFree.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TemplatesBindingSource, "Category", True))
        Me.lbTemplateCategoryHFree.DataSource = Me.TemplateCategoryBindingSource
        Me.lbTemplateCategoryHFree.DisplayMember = "CategoryName"
        Me.lbTemplateCategoryHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemplateCategoryHFree.FormattingEnabled = True
        Me.lbTemplateCategoryHFree.ItemHeight = 15
        Me.lbTemplateCategoryHFree.Location = New System.Drawing.Point(155, 140)
        Me.lbTemplateCategoryHFree.Name = "lbTemplateCategoryHFree"
        Me.lbTemplateCategoryHFree.Size = New System.Drawing.Size(250, 169)
        Me.lbTemplateCategoryHFree.TabIndex = 9
        Me.lbTemplateCategoryHFree.ValueMember = "TemplateCategoryID"
        Me.TemplatesBindingSource.DataMember = "Templates"
        Me.TemplatesBindingSource.DataSource = Me.DsTemplatesDataSet
        Me.DsTemplatesDataSet.DataSetName = "dsTemplatesDataSet"
        Me.DsTemplatesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.SelectTemplate2HFree.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate2HFree.Controls.Add(Me.lbTemplateHFree)
        Me.SelectTemplate2HFree.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate2HFree.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate2HFree.Icon = CType(resources.GetObject("SelectTemplate2HFree.Icon"), System.Drawing.Image)
        Me.SelectTemplate2HFree.Name = "SelectTemplate2HFree"
        Me.SelectTemplate2HFree.Subtitle = "Pick a template for this content"
        Me.SelectTemplate2HFree.Title = "Select Template Style"
        Me.SelectTemplate2HFree.WizardColor = System.Drawing.Color.White
        Me.lbTemplateHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemplateHFree.FormattingEnabled = True
        Me.lbTemplateHFree.ItemHeight = 15
        Me.lbTemplateHFree.Location = New System.Drawing.Point(105, 125)
        Me.lbTemplateHFree.Name = "lbTemplateHFree"
        Me.lbTemplateHFree.Size = New System.Drawing.Size(350, 199)
        Me.lbTemplateHFree.TabIndex = 4
        Me.SelectTemplate1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate1.Controls.Add(Me.lblSelectTemplate1Sec)
        Me.SelectTemplate1.Controls.Add(Me.lblNoTemplatesAvailableH)
        Me.SelectTemplate1.Controls.Add(Me.lblCatSelectedH)
        Me.SelectTemplate1.Controls.Add(Me.lblTemplateCategorySelected)
        Me.SelectTemplate1.Controls.Add(Me.lbTemplateCategory)
        Me.SelectTemplate1.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate1.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate1.Icon = CType(resources.GetObject("SelectTemplate1.Icon"), System.Drawing.Image)
        Me.SelectTemplate1.Name = "SelectTemplate1"
        Me.SelectTemplate1.Subtitle = "Pick a template category for this content"
        Me.SelectTemplate1.Title = "Select Template Category"
        Me.SelectTemplate1.WizardColor = System.Drawing.Color.White
        Me.lblSelectTemplate1Sec.AutoSize = True
        Me.lblSelectTemplate1Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTemplate1Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblSelectTemplate1Sec.Name = "lblSelectTemplate1Sec"
        Me.lblSelectTemplate1Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblSelectTemplate1Sec.TabIndex = 39
        Me.lblSelectTemplate1Sec.Text = "Section A"
        Me.lblNoTemplatesAvailableH.AutoSize = True
        Me.lblNoTemplatesAvailableH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoTemplatesAvailableH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNoTemplatesAvailableH.Location = New System.Drawing.Point(5, 70)
        Me.lblNoTemplatesAvailableH.Name = "lblNoTemplatesAvailableH"
        Me.lblNoTemplatesAvailableH.Size = New System.Drawing.Size(472, 15)
        Me.lblNoTemplatesAvailableH.TabIndex = 38
        Me.lblNoTemplatesAvailableH.Text = "No Templates available in this Category. Please select another Category."
        Me.lblNoTemplatesAvailableH.Visible = False
        Me.lblCatSelectedH.AutoSize = True
        Me.lblCatSelectedH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatSelectedH.Location = New System.Drawing.Point(155, 340)
        Me.lblCatSelectedH.Name = "lblCatSelectedH"
        Me.lblCatSelectedH.Size = New System.Drawing.Size(109, 15)
        Me.lblCatSelectedH.TabIndex = 37
        Me.lblCatSelectedH.Text = "Category Selected:"
        Me.lblTemplateCategorySelected.AutoSize = True
        Me.lblTemplateCategorySelected.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateCategoryBindingSource, "CategoryName", True))
        Me.lblTemplateCategorySelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemplateCategorySelected.Location = New System.Drawing.Point(260, 340)
        Me.lblTemplateCategorySelected.Name = "lblTemplateCategorySelected"
        Me.lblTemplateCategorySelected.Size = New System.Drawing.Size(51, 15)
        Me.lblTemplateCategorySelected.TabIndex = 36
        Me.lblTemplateCategorySelected.Text = "Label1"
        Me.lbTemplateCategory.DataSource = Me.TemplateCategoryBindingSource
        Me.lbTemplateCategory.DisplayMember = "CategoryName"
        Me.lbTemplateCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemplateCategory.FormattingEnabled = True
        Me.lbTemplateCategory.ItemHeight = 15
        Me.lbTemplateCategory.Location = New System.Drawing.Point(135, 110)
        Me.lbTemplateCategory.Name = "lbTemplateCategory"
        Me.lbTemplateCategory.Size = New System.Drawing.Size(290, 214)
        Me.lbTemplateCategory.TabIndex = 35
        Me.lbTemplateCategory.ValueMember = "TemplateCategoryID"
        Me.SelectTemplate2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate2.Controls.Add(Me.lblSelectTemplate2Sec)
        Me.SelectTemplate2.Controls.Add(Me.lbTemplate)
        Me.SelectTemplate2.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate2.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate2.Icon = CType(resources.GetObject("SelectTemplate2.Icon"), System.Drawing.Image)
        Me.SelectTemplate2.Name = "SelectTemplate2"
        Me.SelectTemplate2.Subtitle = "Pick a template for this content"
        Me.SelectTemplate2.Title = "Select Template Style"
        Me.SelectTemplate2.WizardColor = System.Drawing.Color.White
        Me.lblSelectTemplate2Sec.AutoSize = True
        Me.lblSelectTemplate2Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTemplate2Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblSelectTemplate2Sec.Name = "lblSelectTemplate2Sec"
        Me.lblSelectTemplate2Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblSelectTemplate2Sec.TabIndex = 35
        Me.lblSelectTemplate2Sec.Text = "Section A"
        Me.lbTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemplate.FormattingEnabled = True
        Me.lbTemplate.ItemHeight = 15
        Me.lbTemplate.Location = New System.Drawing.Point(105, 125)
        Me.lbTemplate.Name = "lbTemplate"
        Me.lbTemplate.Size = New System.Drawing.Size(350, 199)
        Me.lbTemplate.TabIndex = 3
        Me.SelectTemplate3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate3.Controls.Add(Me.lblSelectTemplate3Sec)
        Me.SelectTemplate3.Controls.Add(Me.TemplateDesc3)
        Me.SelectTemplate3.Controls.Add(Me.pbTemplate)
        Me.SelectTemplate3.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate3.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate3.Icon = CType(resources.GetObject("SelectTemplate3.Icon"), System.Drawing.Image)
        Me.SelectTemplate3.Name = "SelectTemplate3"
        Me.SelectTemplate3.Subtitle = "Sample view of Template"
        Me.SelectTemplate3.Title = "Select Template Style"
        Me.SelectTemplate3.WizardColor = System.Drawing.Color.White
        Me.lblSelectTemplate3Sec.AutoSize = True
        Me.lblSelectTemplate3Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTemplate3Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblSelectTemplate3Sec.Name = "lblSelectTemplate3Sec"
        Me.lblSelectTemplate3Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblSelectTemplate3Sec.TabIndex = 35
        Me.lblSelectTemplate3Sec.Text = "Section A"
        Me.TemplateDesc3.AutoSize = True
        Me.TemplateDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TemplateDesc3.Location = New System.Drawing.Point(105, 75)
        Me.TemplateDesc3.Name = "TemplateDesc3"
        Me.TemplateDesc3.Size = New System.Drawing.Size(51, 15)
        Me.TemplateDesc3.TabIndex = 7
        Me.TemplateDesc3.Text = "Label1"
        Me.TemplateDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.pbTemplate.Location = New System.Drawing.Point(105, 95)
        Me.pbTemplate.Name = "pbTemplate"
        Me.pbTemplate.Size = New System.Drawing.Size(350, 275)
        Me.pbTemplate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbTemplate.TabIndex = 6
        Me.pbTemplate.TabStop = False
        Me.UploadGenLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadGenLogo.Controls.Add(Me.lblUploadGenLogoSec)
        Me.UploadGenLogo.Controls.Add(Me.btnGenHLogo)
        Me.UploadGenLogo.Controls.Add(Me.pbGenLogo)
        Me.UploadGenLogo.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadGenLogo.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadGenLogo.Icon = CType(resources.GetObject("UploadGenLogo.Icon"), System.Drawing.Image)
        Me.UploadGenLogo.Name = "UploadGenLogo"
        Me.UploadGenLogo.Subtitle = "Upload a logo to display in content"
        Me.UploadGenLogo.Title = "Upload Your Logo"
        Me.UploadGenLogo.WizardColor = System.Drawing.Color.White
        Me.lblUploadGenLogoSec.AutoSize = True
        Me.lblUploadGenLogoSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadGenLogoSec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadGenLogoSec.Name = "lblUploadGenLogoSec"
        Me.lblUploadGenLogoSec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadGenLogoSec.TabIndex = 35
        Me.lblUploadGenLogoSec.Text = "Section A"
        Me.btnGenHLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenHLogo.Location = New System.Drawing.Point(168, 85)
        Me.btnGenHLogo.Name = "btnGenHLogo"
        Me.btnGenHLogo.Size = New System.Drawing.Size(225, 23)
        Me.btnGenHLogo.TabIndex = 4
        Me.btnGenHLogo.Text = "Upload Your Logo (Optional)"
        Me.btnGenHLogo.UseVisualStyleBackColor = True
        Me.pbGenLogo.Location = New System.Drawing.Point(120, 125)
        Me.pbGenLogo.Name = "pbGenLogo"
        Me.pbGenLogo.Size = New System.Drawing.Size(320, 230)
        Me.pbGenLogo.TabIndex = 3
        Me.pbGenLogo.TabStop = False
        Me.UploadGenPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadGenPicture.Controls.Add(Me.lblUploadGenPictureSec)
        Me.UploadGenPicture.Controls.Add(Me.btnGenHPicture)
        Me.UploadGenPicture.Controls.Add(Me.pbGenPicture)
        Me.UploadGenPicture.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadGenPicture.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadGenPicture.Icon = CType(resources.GetObject("UploadGenPicture.Icon"), System.Drawing.Image)
        Me.UploadGenPicture.Name = "UploadGenPicture"
        Me.UploadGenPicture.Subtitle = "Upload a picture to display in content"
        Me.UploadGenPicture.Title = "Upload A Picture"
        Me.UploadGenPicture.WizardColor = System.Drawing.Color.White
        Me.lblUploadGenPictureSec.AutoSize = True
        Me.lblUploadGenPictureSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadGenPictureSec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadGenPictureSec.Name = "lblUploadGenPictureSec"
        Me.lblUploadGenPictureSec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadGenPictureSec.TabIndex = 35
        Me.lblUploadGenPictureSec.Text = "Section A"
        Me.btnGenHPicture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenHPicture.Location = New System.Drawing.Point(168, 85)
        Me.btnGenHPicture.Name = "btnGenHPicture"
        Me.btnGenHPicture.Size = New System.Drawing.Size(225, 23)
        Me.btnGenHPicture.TabIndex = 6
        Me.btnGenHPicture.Text = "Upload Picture"
        Me.btnGenHPicture.UseVisualStyleBackColor = True
        Me.pbGenPicture.Location = New System.Drawing.Point(120, 125)
        Me.pbGenPicture.Name = "pbGenPicture"
        Me.pbGenPicture.Size = New System.Drawing.Size(320, 230)
        Me.pbGenPicture.TabIndex = 5
        Me.pbGenPicture.TabStop = False
        Me.GenDescription.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GenDescription.Controls.Add(Me.pnlGenHDescription)
        Me.GenDescription.HeaderPanelBackgroundImage = CType(resources.GetObject("GenDescription.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.GenDescription.Icon = CType(resources.GetObject("GenDescription.Icon"), System.Drawing.Image)
        Me.GenDescription.Name = "GenDescription"
        Me.GenDescription.Subtitle = "Enter Description of product and contact information"
        Me.GenDescription.Title = "Enter Content Details"
        Me.GenDescription.WizardColor = System.Drawing.Color.White
        Me.pnlGenHDescription.Controls.Add(Me.lblGenDescriptionSec)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenWebsite)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenEmail)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenPhone)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenZip)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenState)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenCity)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenAdd2)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenAdd1)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenBizName)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHBizName)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHWebsite)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHEmail)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHPhone)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHZip)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHState)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHCity)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHAdd2)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHAdd1)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHContactInfo)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenDesc3)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenDesc2)
        Me.pnlGenHDescription.Controls.Add(Me.tbGenDesc1)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHDesc3)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHDesc2)
        Me.pnlGenHDescription.Controls.Add(Me.lblGenHDesc1)
        Me.pnlGenHDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGenHDescription.Location = New System.Drawing.Point(0, 60)
        Me.pnlGenHDescription.Name = "pnlGenHDescription"
        Me.pnlGenHDescription.Size = New System.Drawing.Size(0, 0)
        Me.pnlGenHDescription.TabIndex = 2
        Me.lblGenDescriptionSec.AutoSize = True
        Me.lblGenDescriptionSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenDescriptionSec.Location = New System.Drawing.Point(485, 10)
        Me.lblGenDescriptionSec.Name = "lblGenDescriptionSec"
        Me.lblGenDescriptionSec.Size = New System.Drawing.Size(67, 15)
        Me.lblGenDescriptionSec.TabIndex = 34
        Me.lblGenDescriptionSec.Text = "Section A"
        Me.tbGenWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenWebsite.Location = New System.Drawing.Point(355, 295)
        Me.tbGenWebsite.MaxLength = 40
        Me.tbGenWebsite.Name = "tbGenWebsite"
        Me.tbGenWebsite.Size = New System.Drawing.Size(130, 21)
        Me.tbGenWebsite.TabIndex = 14
        Me.tbGenEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenEmail.Location = New System.Drawing.Point(185, 295)
        Me.tbGenEmail.MaxLength = 40
        Me.tbGenEmail.Name = "tbGenEmail"
        Me.tbGenEmail.Size = New System.Drawing.Size(100, 21)
        Me.tbGenEmail.TabIndex = 13
        Me.tbGenPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenPhone.Location = New System.Drawing.Point(185, 265)
        Me.tbGenPhone.MaxLength = 20
        Me.tbGenPhone.Name = "tbGenPhone"
        Me.tbGenPhone.Size = New System.Drawing.Size(130, 21)
        Me.tbGenPhone.TabIndex = 12
        Me.tbGenZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenZip.Location = New System.Drawing.Point(425, 235)
        Me.tbGenZip.MaxLength = 10
        Me.tbGenZip.Name = "tbGenZip"
        Me.tbGenZip.Size = New System.Drawing.Size(60, 21)
        Me.tbGenZip.TabIndex = 10
        Me.tbGenState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenState.Location = New System.Drawing.Point(340, 235)
        Me.tbGenState.MaxLength = 5
        Me.tbGenState.Name = "tbGenState"
        Me.tbGenState.Size = New System.Drawing.Size(30, 21)
        Me.tbGenState.TabIndex = 9
        Me.tbGenCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenCity.Location = New System.Drawing.Point(185, 235)
        Me.tbGenCity.MaxLength = 30
        Me.tbGenCity.Name = "tbGenCity"
        Me.tbGenCity.Size = New System.Drawing.Size(100, 21)
        Me.tbGenCity.TabIndex = 8
        Me.tbGenAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenAdd2.Location = New System.Drawing.Point(185, 205)
        Me.tbGenAdd2.MaxLength = 60
        Me.tbGenAdd2.Name = "tbGenAdd2"
        Me.tbGenAdd2.Size = New System.Drawing.Size(300, 21)
        Me.tbGenAdd2.TabIndex = 7
        Me.tbGenAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenAdd1.Location = New System.Drawing.Point(185, 175)
        Me.tbGenAdd1.MaxLength = 60
        Me.tbGenAdd1.Name = "tbGenAdd1"
        Me.tbGenAdd1.Size = New System.Drawing.Size(300, 21)
        Me.tbGenAdd1.TabIndex = 6
        Me.tbGenBizName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenBizName.Location = New System.Drawing.Point(185, 145)
        Me.tbGenBizName.MaxLength = 60
        Me.tbGenBizName.Name = "tbGenBizName"
        Me.tbGenBizName.Size = New System.Drawing.Size(300, 21)
        Me.tbGenBizName.TabIndex = 5
        Me.lblGenHBizName.AutoSize = True
        Me.lblGenHBizName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHBizName.Location = New System.Drawing.Point(55, 148)
        Me.lblGenHBizName.Name = "lblGenHBizName"
        Me.lblGenHBizName.Size = New System.Drawing.Size(107, 15)
        Me.lblGenHBizName.TabIndex = 5
        Me.lblGenHBizName.Text = "Business Name"
        Me.lblGenHWebsite.AutoSize = True
        Me.lblGenHWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHWebsite.Location = New System.Drawing.Point(295, 298)
        Me.lblGenHWebsite.Name = "lblGenHWebsite"
        Me.lblGenHWebsite.Size = New System.Drawing.Size(58, 15)
        Me.lblGenHWebsite.TabIndex = 14
        Me.lblGenHWebsite.Text = "Website"
        Me.lblGenHEmail.AutoSize = True
        Me.lblGenHEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHEmail.Location = New System.Drawing.Point(55, 298)
        Me.lblGenHEmail.Name = "lblGenHEmail"
        Me.lblGenHEmail.Size = New System.Drawing.Size(44, 15)
        Me.lblGenHEmail.TabIndex = 13
        Me.lblGenHEmail.Text = "Email"
        Me.lblGenHPhone.AutoSize = True
        Me.lblGenHPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHPhone.Location = New System.Drawing.Point(55, 268)
        Me.lblGenHPhone.Name = "lblGenHPhone"
        Me.lblGenHPhone.Size = New System.Drawing.Size(48, 15)
        Me.lblGenHPhone.TabIndex = 12
        Me.lblGenHPhone.Text = "Phone"
        Me.lblGenHZip.AutoSize = True
        Me.lblGenHZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHZip.Location = New System.Drawing.Point(395, 238)
        Me.lblGenHZip.Name = "lblGenHZip"
        Me.lblGenHZip.Size = New System.Drawing.Size(27, 15)
        Me.lblGenHZip.TabIndex = 10
        Me.lblGenHZip.Text = "Zip"
        Me.lblGenHState.AutoSize = True
        Me.lblGenHState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHState.Location = New System.Drawing.Point(295, 238)
        Me.lblGenHState.Name = "lblGenHState"
        Me.lblGenHState.Size = New System.Drawing.Size(40, 15)
        Me.lblGenHState.TabIndex = 9
        Me.lblGenHState.Text = "State"
        Me.lblGenHCity.AutoSize = True
        Me.lblGenHCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHCity.Location = New System.Drawing.Point(55, 238)
        Me.lblGenHCity.Name = "lblGenHCity"
        Me.lblGenHCity.Size = New System.Drawing.Size(30, 15)
        Me.lblGenHCity.TabIndex = 8
        Me.lblGenHCity.Text = "City"
        Me.lblGenHAdd2.AutoSize = True
        Me.lblGenHAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHAdd2.Location = New System.Drawing.Point(55, 208)
        Me.lblGenHAdd2.Name = "lblGenHAdd2"
        Me.lblGenHAdd2.Size = New System.Drawing.Size(102, 15)
        Me.lblGenHAdd2.TabIndex = 7
        Me.lblGenHAdd2.Text = "Address Line 2"
        Me.lblGenHAdd1.AutoSize = True
        Me.lblGenHAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHAdd1.Location = New System.Drawing.Point(55, 178)
        Me.lblGenHAdd1.Name = "lblGenHAdd1"
        Me.lblGenHAdd1.Size = New System.Drawing.Size(102, 15)
        Me.lblGenHAdd1.TabIndex = 6
        Me.lblGenHAdd1.Text = "Address Line 1"
        Me.lblGenHContactInfo.AutoSize = True
        Me.lblGenHContactInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHContactInfo.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGenHContactInfo.Location = New System.Drawing.Point(55, 118)
        Me.lblGenHContactInfo.Name = "lblGenHContactInfo"
        Me.lblGenHContactInfo.Size = New System.Drawing.Size(132, 15)
        Me.lblGenHContactInfo.TabIndex = 4
        Me.lblGenHContactInfo.Text = "Contact Information"
        Me.tbGenDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenDesc3.Location = New System.Drawing.Point(185, 85)
        Me.tbGenDesc3.MaxLength = 75
        Me.tbGenDesc3.Name = "tbGenDesc3"
        Me.tbGenDesc3.Size = New System.Drawing.Size(300, 21)
        Me.tbGenDesc3.TabIndex = 3
        Me.tbGenDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenDesc2.Location = New System.Drawing.Point(185, 55)
        Me.tbGenDesc2.MaxLength = 75
        Me.tbGenDesc2.Name = "tbGenDesc2"
        Me.tbGenDesc2.Size = New System.Drawing.Size(300, 21)
        Me.tbGenDesc2.TabIndex = 2
        Me.tbGenDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGenDesc1.Location = New System.Drawing.Point(185, 25)
        Me.tbGenDesc1.MaxLength = 75
        Me.tbGenDesc1.Name = "tbGenDesc1"
        Me.tbGenDesc1.Size = New System.Drawing.Size(300, 21)
        Me.tbGenDesc1.TabIndex = 1
        Me.lblGenHDesc3.AutoSize = True
        Me.lblGenHDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHDesc3.Location = New System.Drawing.Point(55, 88)
        Me.lblGenHDesc3.Name = "lblGenHDesc3"
        Me.lblGenHDesc3.Size = New System.Drawing.Size(124, 15)
        Me.lblGenHDesc3.TabIndex = 3
        Me.lblGenHDesc3.Text = "Description Line 3"
        Me.lblGenHDesc2.AutoSize = True
        Me.lblGenHDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHDesc2.Location = New System.Drawing.Point(55, 58)
        Me.lblGenHDesc2.Name = "lblGenHDesc2"
        Me.lblGenHDesc2.Size = New System.Drawing.Size(124, 15)
        Me.lblGenHDesc2.TabIndex = 2
        Me.lblGenHDesc2.Text = "Description Line 2"
        Me.lblGenHDesc1.AutoSize = True
        Me.lblGenHDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHDesc1.Location = New System.Drawing.Point(55, 28)
        Me.lblGenHDesc1.Name = "lblGenHDesc1"
        Me.lblGenHDesc1.Size = New System.Drawing.Size(124, 15)
        Me.lblGenHDesc1.TabIndex = 0
        Me.lblGenHDesc1.Text = "Description Line 1"
        Me.UploadImage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage1.Controls.Add(Me.lblUploadImage1Sec)
        Me.UploadImage1.Controls.Add(Me.btnUploadImage1H)
        Me.UploadImage1.Controls.Add(Me.pbUploadImage1)
        Me.UploadImage1.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage1.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage1.Icon = CType(resources.GetObject("UploadImage1.Icon"), System.Drawing.Image)
        Me.UploadImage1.Name = "UploadImage1"
        Me.UploadImage1.Subtitle = "Image to display for Item # 1"
        Me.UploadImage1.Title = "Upload Image For Item # 1"
        Me.UploadImage1.WizardColor = System.Drawing.Color.White
        Me.lblUploadImage1Sec.AutoSize = True
        Me.lblUploadImage1Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage1Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage1Sec.Name = "lblUploadImage1Sec"
        Me.lblUploadImage1Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage1Sec.TabIndex = 35
        Me.lblUploadImage1Sec.Text = "Section A"
        Me.btnUploadImage1H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage1H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage1H.Name = "btnUploadImage1H"
        Me.btnUploadImage1H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage1H.TabIndex = 8
        Me.btnUploadImage1H.Text = "Upload Picture For Item # 1"
        Me.btnUploadImage1H.UseVisualStyleBackColor = True
        Me.pbUploadImage1.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage1.Name = "pbUploadImage1"
        Me.pbUploadImage1.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage1.TabIndex = 7
        Me.pbUploadImage1.TabStop = False
        Me.AddInfo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo1.Controls.Add(Me.lblItem1Line3Chars)
        Me.AddInfo1.Controls.Add(Me.lblItem1Line2Chars)
        Me.AddInfo1.Controls.Add(Me.lblItem1Line1Chars)
        Me.AddInfo1.Controls.Add(Me.lblPageTitleChars1H)
        Me.AddInfo1.Controls.Add(Me.tbPageTitle1)
        Me.AddInfo1.Controls.Add(Me.lblPageTitle1H)
        Me.AddInfo1.Controls.Add(Me.tbItem1Line3)
        Me.AddInfo1.Controls.Add(Me.tbItem1Line2)
        Me.AddInfo1.Controls.Add(Me.tbItem1Line1)
        Me.AddInfo1.Controls.Add(Me.lblItem1Line3)
        Me.AddInfo1.Controls.Add(Me.lblItem1Line2)
        Me.AddInfo1.Controls.Add(Me.lblItem1Line1)
        Me.AddInfo1.Controls.Add(Me.lblAddInfo1Sec)
        Me.AddInfo1.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo1.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo1.Icon = CType(resources.GetObject("AddInfo1.Icon"), System.Drawing.Image)
        Me.AddInfo1.Name = "AddInfo1"
        Me.AddInfo1.Subtitle = "Provide details for Item # 1"
        Me.AddInfo1.Title = "Add Details For Item # 1"
        Me.AddInfo1.WizardColor = System.Drawing.Color.White
        Me.lblItem1Line3Chars.AutoSize = True
        Me.lblItem1Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem1Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem1Line3Chars.Name = "lblItem1Line3Chars"
        Me.lblItem1Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem1Line3Chars.TabIndex = 50
        Me.lblItem1Line3Chars.Text = "Max. 50 characters"
        Me.lblItem1Line2Chars.AutoSize = True
        Me.lblItem1Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem1Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem1Line2Chars.Name = "lblItem1Line2Chars"
        Me.lblItem1Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem1Line2Chars.TabIndex = 49
        Me.lblItem1Line2Chars.Text = "Max. 50 characters"
        Me.lblItem1Line1Chars.AutoSize = True
        Me.lblItem1Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem1Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem1Line1Chars.Name = "lblItem1Line1Chars"
        Me.lblItem1Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem1Line1Chars.TabIndex = 48
        Me.lblItem1Line1Chars.Text = "Max. 50 characters"
        Me.lblPageTitleChars1H.AutoSize = True
        Me.lblPageTitleChars1H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars1H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars1H.Name = "lblPageTitleChars1H"
        Me.lblPageTitleChars1H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars1H.TabIndex = 47
        Me.lblPageTitleChars1H.Text = "Max. 50 characters"
        Me.tbPageTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle1.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle1.MaxLength = 50
        Me.tbPageTitle1.Name = "tbPageTitle1"
        Me.tbPageTitle1.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle1.TabIndex = 39
        Me.lblPageTitle1H.AutoSize = True
        Me.lblPageTitle1H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle1H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle1H.Name = "lblPageTitle1H"
        Me.lblPageTitle1H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle1H.TabIndex = 40
        Me.lblPageTitle1H.Text = "Page Title"
        Me.tbItem1Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem1Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem1Line3.MaxLength = 75
        Me.tbItem1Line3.Name = "tbItem1Line3"
        Me.tbItem1Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem1Line3.TabIndex = 46
        Me.tbItem1Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem1Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem1Line2.MaxLength = 75
        Me.tbItem1Line2.Name = "tbItem1Line2"
        Me.tbItem1Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem1Line2.TabIndex = 44
        Me.tbItem1Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem1Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem1Line1.MaxLength = 75
        Me.tbItem1Line1.Name = "tbItem1Line1"
        Me.tbItem1Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem1Line1.TabIndex = 41
        Me.lblItem1Line3.AutoSize = True
        Me.lblItem1Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem1Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem1Line3.Name = "lblItem1Line3"
        Me.lblItem1Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem1Line3.TabIndex = 45
        Me.lblItem1Line3.Text = "Item 1: Line 3"
        Me.lblItem1Line2.AutoSize = True
        Me.lblItem1Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem1Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem1Line2.Name = "lblItem1Line2"
        Me.lblItem1Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem1Line2.TabIndex = 43
        Me.lblItem1Line2.Text = "Item 1: Line 2"
        Me.lblItem1Line1.AutoSize = True
        Me.lblItem1Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem1Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem1Line1.Name = "lblItem1Line1"
        Me.lblItem1Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem1Line1.TabIndex = 42
        Me.lblItem1Line1.Text = "Item 1: Line 1"
        Me.lblAddInfo1Sec.AutoSize = True
        Me.lblAddInfo1Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo1Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo1Sec.Name = "lblAddInfo1Sec"
        Me.lblAddInfo1Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo1Sec.TabIndex = 35
        Me.lblAddInfo1Sec.Text = "Section A"
        Me.UploadImage2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage2.Controls.Add(Me.lblUploadImage2Sec)
        Me.UploadImage2.Controls.Add(Me.btnUploadImage2H)
        Me.UploadImage2.Controls.Add(Me.pbUploadImage2)
        Me.UploadImage2.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage2.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage2.Icon = CType(resources.GetObject("UploadImage2.Icon"), System.Drawing.Image)
        Me.UploadImage2.Name = "UploadImage2"
        Me.UploadImage2.Subtitle = "Image to display for Item # 2"
        Me.UploadImage2.Title = "Upload Image For Item # 2"
        Me.UploadImage2.WizardColor = System.Drawing.Color.White
        Me.lblUploadImage2Sec.AutoSize = True
        Me.lblUploadImage2Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage2Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage2Sec.Name = "lblUploadImage2Sec"
        Me.lblUploadImage2Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage2Sec.TabIndex = 35
        Me.lblUploadImage2Sec.Text = "Section A"
        Me.btnUploadImage2H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage2H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage2H.Name = "btnUploadImage2H"
        Me.btnUploadImage2H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage2H.TabIndex = 10
        Me.btnUploadImage2H.Text = "Upload Picture For Item # 2"
        Me.btnUploadImage2H.UseVisualStyleBackColor = True
        Me.pbUploadImage2.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage2.Name = "pbUploadImage2"
        Me.pbUploadImage2.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage2.TabIndex = 9
        Me.pbUploadImage2.TabStop = False
        Me.AddInfo2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo2.Controls.Add(Me.lblItem2Line3Chars)
        Me.AddInfo2.Controls.Add(Me.lblItem2Line2Chars)
        Me.AddInfo2.Controls.Add(Me.lblItem2Line1Chars)
        Me.AddInfo2.Controls.Add(Me.lblPageTitleChars2H)
        Me.AddInfo2.Controls.Add(Me.tbPageTitle2)
        Me.AddInfo2.Controls.Add(Me.lblPageTitle2H)
        Me.AddInfo2.Controls.Add(Me.tbItem2Line3)
        Me.AddInfo2.Controls.Add(Me.tbItem2Line2)
        Me.AddInfo2.Controls.Add(Me.tbItem2Line1)
        Me.AddInfo2.Controls.Add(Me.lblItem2Line3)
        Me.AddInfo2.Controls.Add(Me.lblItem2Line2)
        Me.AddInfo2.Controls.Add(Me.lblItem2Line1)
        Me.AddInfo2.Controls.Add(Me.lblAddInfo2Sec)
        Me.AddInfo2.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo2.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo2.Icon = CType(resources.GetObject("AddInfo2.Icon"), System.Drawing.Image)
        Me.AddInfo2.Name = "AddInfo2"
        Me.AddInfo2.Subtitle = "Provide details for Item # 2"
        Me.AddInfo2.Title = "Add Details For Item # 2"
        Me.AddInfo2.WizardColor = System.Drawing.Color.White
        Me.lblItem2Line3Chars.AutoSize = True
        Me.lblItem2Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem2Line3Chars.Location = New System.Drawing.Point(413, 260)
    End Sub
End Class
