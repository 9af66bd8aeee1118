<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class TemplateAddNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TemplateAddNew))
        Me.WizardAddTemplate = New KellermanSoftware.ThemedWizard.Wizard()
        Me.WizWelcomePage = New KellermanSoftware.ThemedWizard.WelcomePage()
        Me.WizAddZip = New KellermanSoftware.ThemedWizard.InteriorPage()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.btnAddZip = New System.Windows.Forms.Button()
        Me.WizFinish = New KellermanSoftware.ThemedWizard.CompletionPage()
        Me.TemplateCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTemplateCategoryDataSet = New ixsaVex.dsTemplateCategoryDataSet()
        Me.TemplateCategoryTableAdapter = New ixsaVex.dsTemplateCategoryDataSetTableAdapters.TemplateCategoryTableAdapter()
        Me.WizAddZip.SuspendLayout()
        CType(Me.TemplateCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTemplateCategoryDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardAddTemplate
        '
        Me.WizardAddTemplate.FinishButtonEnabled = True
        Me.WizardAddTemplate.Location = New System.Drawing.Point(0, 0)
        Me.WizardAddTemplate.Name = "WizardAddTemplate"
        Me.WizardAddTemplate.NextButtonEnabled = False
        Me.WizardAddTemplate.SeparateFinishButton = True
        Me.WizardAddTemplate.Size = New System.Drawing.Size(560, 424)
        Me.WizardAddTemplate.WizardPages.Add(Me.WizWelcomePage)
        Me.WizardAddTemplate.WizardPages.Add(Me.WizAddZip)
        Me.WizardAddTemplate.WizardPages.Add(Me.WizFinish)
        '
        'WizWelcomePage
        '
        Me.WizWelcomePage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WizWelcomePage.Icon = CType(resources.GetObject("WizWelcomePage.Icon"), System.Drawing.Image)
        Me.WizWelcomePage.LeftPanelBackgroundImage = CType(resources.GetObject("WizWelcomePage.LeftPanelBackgroundImage"), System.Drawing.Image)
        Me.WizWelcomePage.Name = "WizWelcomePage"
        Me.WizWelcomePage.Subtitle = "Add a new Template that can be used for creating Content"
        Me.WizWelcomePage.Title = "Welcome to the Add New Template Wizard."
        Me.WizWelcomePage.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'WizAddZip
        '
        Me.WizAddZip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WizAddZip.Controls.Add(Me.lblFileName)
        Me.WizAddZip.Controls.Add(Me.btnAddZip)
        Me.WizAddZip.HeaderPanelBackgroundImage = CType(resources.GetObject("WizAddZip.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.WizAddZip.Icon = CType(resources.GetObject("WizAddZip.Icon"), System.Drawing.Image)
        Me.WizAddZip.Name = "WizAddZip"
        Me.WizAddZip.Subtitle = "Provide information that will be used to identify the Template"
        Me.WizAddZip.Title = "Template Information"
        Me.WizAddZip.WizardColor = System.Drawing.Color.Black
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.Location = New System.Drawing.Point(180, 180)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(119, 15)
        Me.lblFileName.TabIndex = 2
        Me.lblFileName.Text = "Select Template File"
        '
        'btnAddZip
        '
        Me.btnAddZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddZip.Location = New System.Drawing.Point(180, 210)
        Me.btnAddZip.Name = "btnAddZip"
        Me.btnAddZip.Size = New System.Drawing.Size(200, 23)
        Me.btnAddZip.TabIndex = 1
        Me.btnAddZip.Text = "Add New Templates"
        Me.btnAddZip.UseVisualStyleBackColor = True
        '
        'WizFinish
        '
        Me.WizFinish.BackgroundImage = CType(resources.GetObject("WizFinish.BackgroundImage"), System.Drawing.Image)
        Me.WizFinish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WizFinish.Name = "WizFinish"
        Me.WizFinish.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'TemplateCategoryBindingSource
        '
        Me.TemplateCategoryBindingSource.DataMember = "TemplateCategory"
        Me.TemplateCategoryBindingSource.DataSource = Me.DsTemplateCategoryDataSet
        '
        'DsTemplateCategoryDataSet
        '
        Me.DsTemplateCategoryDataSet.DataSetName = "dsTemplateCategoryDataSet"
        Me.DsTemplateCategoryDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TemplateCategoryTableAdapter
        '
        Me.TemplateCategoryTableAdapter.ClearBeforeFill = True
        '
        'TemplateAddNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 424)
        Me.Controls.Add(Me.WizardAddTemplate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(576, 460)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(576, 460)
        Me.Name = "TemplateAddNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New Template"
        Me.TopMost = True
        Me.WizAddZip.ResumeLayout(False)
        Me.WizAddZip.PerformLayout()
        CType(Me.TemplateCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTemplateCategoryDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardAddTemplate As KellermanSoftware.ThemedWizard.Wizard
    Friend WithEvents WizWelcomePage As KellermanSoftware.ThemedWizard.WelcomePage
    Friend WithEvents WizAddZip As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents WizFinish As KellermanSoftware.ThemedWizard.CompletionPage
    Friend WithEvents DsTemplateCategoryDataSet As ixsaVex.dsTemplateCategoryDataSet
    Friend WithEvents TemplateCategoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplateCategoryTableAdapter As ixsaVex.dsTemplateCategoryDataSetTableAdapters.TemplateCategoryTableAdapter
    Friend WithEvents btnAddZip As System.Windows.Forms.Button
    Friend WithEvents lblFileName As System.Windows.Forms.Label
End Class
