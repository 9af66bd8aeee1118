<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Templates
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DsTemplatesDataSet = New ixsaVex.dsTemplatesDataSet
        Me.TemplatesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TemplatesTableAdapter = New ixsaVex.dsTemplatesDataSetTableAdapters.TemplatesTableAdapter
        Me.DsTemplateCategoryDataSet = New ixsaVex.dsTemplateCategoryDataSet
        Me.TemplateCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TemplateCategoryTableAdapter = New ixsaVex.dsTemplateCategoryDataSetTableAdapters.TemplateCategoryTableAdapter
        Me.lblTemplateRowID = New System.Windows.Forms.Label
        Me.TemplatesSplitContainer = New System.Windows.Forms.SplitContainer
        Me.btnAddTemplate = New System.Windows.Forms.Button
        Me.cbTemplateCategory = New System.Windows.Forms.ComboBox
        Me.pbTemplateImage = New System.Windows.Forms.PictureBox
        Me.TemplatesDataGridView = New System.Windows.Forms.DataGridView
        Me.RowIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CategoryDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DurationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ViewTemplateRowID = New System.Windows.Forms.DataGridViewButtonColumn
        CType(Me.DsTemplatesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplatesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTemplateCategoryDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TemplatesSplitContainer.Panel1.SuspendLayout()
        Me.TemplatesSplitContainer.Panel2.SuspendLayout()
        Me.TemplatesSplitContainer.SuspendLayout()
        CType(Me.pbTemplateImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplatesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsTemplatesDataSet
        '
        Me.DsTemplatesDataSet.DataSetName = "dsTemplatesDataSet"
        Me.DsTemplatesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TemplatesBindingSource
        '
        Me.TemplatesBindingSource.DataMember = "Templates"
        Me.TemplatesBindingSource.DataSource = Me.DsTemplatesDataSet
        '
        'TemplatesTableAdapter
        '
        Me.TemplatesTableAdapter.ClearBeforeFill = True
        '
        'DsTemplateCategoryDataSet
        '
        Me.DsTemplateCategoryDataSet.DataSetName = "dsTemplateCategoryDataSet"
        Me.DsTemplateCategoryDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TemplateCategoryBindingSource
        '
        Me.TemplateCategoryBindingSource.DataMember = "TemplateCategory"
        Me.TemplateCategoryBindingSource.DataSource = Me.DsTemplateCategoryDataSet
        '
        'TemplateCategoryTableAdapter
        '
        Me.TemplateCategoryTableAdapter.ClearBeforeFill = True
        '
        'lblTemplateRowID
        '
        Me.lblTemplateRowID.AutoSize = True
        Me.lblTemplateRowID.Location = New System.Drawing.Point(5, 5)
        Me.lblTemplateRowID.Name = "lblTemplateRowID"
        Me.lblTemplateRowID.Size = New System.Drawing.Size(0, 13)
        Me.lblTemplateRowID.TabIndex = 3
        Me.lblTemplateRowID.Visible = False
        '
        'TemplatesSplitContainer
        '
        Me.TemplatesSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplatesSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.TemplatesSplitContainer.Name = "TemplatesSplitContainer"
        Me.TemplatesSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'TemplatesSplitContainer.Panel1
        '
        Me.TemplatesSplitContainer.Panel1.Controls.Add(Me.btnAddTemplate)
        Me.TemplatesSplitContainer.Panel1MinSize = 40
        '
        'TemplatesSplitContainer.Panel2
        '
        Me.TemplatesSplitContainer.Panel2.Controls.Add(Me.TemplatesDataGridView)
        Me.TemplatesSplitContainer.Panel2.Controls.Add(Me.pbTemplateImage)
        Me.TemplatesSplitContainer.Panel2.Controls.Add(Me.cbTemplateCategory)
        Me.TemplatesSplitContainer.Panel2.Controls.Add(Me.lblTemplateRowID)
        Me.TemplatesSplitContainer.Size = New System.Drawing.Size(934, 589)
        Me.TemplatesSplitContainer.SplitterDistance = 40
        Me.TemplatesSplitContainer.TabIndex = 4
        '
        'btnAddTemplate
        '
        Me.btnAddTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTemplate.ForeColor = System.Drawing.Color.Navy
        Me.btnAddTemplate.Location = New System.Drawing.Point(0, 0)
        Me.btnAddTemplate.Name = "btnAddTemplate"
        Me.btnAddTemplate.Size = New System.Drawing.Size(934, 40)
        Me.btnAddTemplate.TabIndex = 1
        Me.btnAddTemplate.Text = "Click Here To Add New Templates"
        Me.btnAddTemplate.UseVisualStyleBackColor = True
        '
        'cbTemplateCategory
        '
        Me.cbTemplateCategory.DataSource = Me.TemplateCategoryBindingSource
        Me.cbTemplateCategory.DisplayMember = "CategoryName"
        Me.cbTemplateCategory.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbTemplateCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTemplateCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTemplateCategory.Name = "cbTemplateCategory"
        Me.cbTemplateCategory.TabIndex = 0
        Me.cbTemplateCategory.ValueMember = "TemplateCategoryID"
        '
        'pbTemplateImage
        '
        Me.pbTemplateImage.BackColor = System.Drawing.Color.White
        Me.pbTemplateImage.Dock = System.Windows.Forms.DockStyle.Right
        Me.pbTemplateImage.Name = "pbTemplateImage"
        Me.pbTemplateImage.Size = New System.Drawing.Size(320, 520)
        Me.pbTemplateImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbTemplateImage.TabIndex = 2
        Me.pbTemplateImage.TabStop = False
        '
        'TemplatesDataGridView
        '
        Me.TemplatesDataGridView.AllowUserToAddRows = False
        Me.TemplatesDataGridView.AllowUserToDeleteRows = False
        Me.TemplatesDataGridView.AutoGenerateColumns = False
        Me.TemplatesDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.TemplatesDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TemplatesDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RowIDDataGridViewTextBoxColumn, Me.CategoryDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.ItemsDataGridViewTextBoxColumn, Me.DurationDataGridViewTextBoxColumn, Me.ViewTemplateRowID})
        Me.TemplatesDataGridView.DataSource = Me.TemplatesBindingSource
        Me.TemplatesDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplatesDataGridView.MultiSelect = False
        Me.TemplatesDataGridView.Name = "TemplatesDataGridView"
        Me.TemplatesDataGridView.ReadOnly = True
        Me.TemplatesDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TemplatesDataGridView.TabIndex = 1
        '
        'RowIDDataGridViewTextBoxColumn
        '
        Me.RowIDDataGridViewTextBoxColumn.DataPropertyName = "RowID"
        Me.RowIDDataGridViewTextBoxColumn.HeaderText = "RowID"
        Me.RowIDDataGridViewTextBoxColumn.Name = "RowIDDataGridViewTextBoxColumn"
        Me.RowIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.RowIDDataGridViewTextBoxColumn.Visible = False
        '
        'CategoryDataGridViewTextBoxColumn
        '
        Me.CategoryDataGridViewTextBoxColumn.DataPropertyName = "Category"
        Me.CategoryDataGridViewTextBoxColumn.HeaderText = "Category"
        Me.CategoryDataGridViewTextBoxColumn.Name = "CategoryDataGridViewTextBoxColumn"
        Me.CategoryDataGridViewTextBoxColumn.ReadOnly = True
        Me.CategoryDataGridViewTextBoxColumn.Width = 150
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriptionDataGridViewTextBoxColumn.Width = 300
        '
        'ItemsDataGridViewTextBoxColumn
        '
        Me.ItemsDataGridViewTextBoxColumn.DataPropertyName = "Items"
        Me.ItemsDataGridViewTextBoxColumn.HeaderText = "Items"
        Me.ItemsDataGridViewTextBoxColumn.Name = "ItemsDataGridViewTextBoxColumn"
        Me.ItemsDataGridViewTextBoxColumn.ReadOnly = True
        Me.ItemsDataGridViewTextBoxColumn.Width = 60
        '
        'DurationDataGridViewTextBoxColumn
        '
        Me.DurationDataGridViewTextBoxColumn.DataPropertyName = "Duration"
        Me.DurationDataGridViewTextBoxColumn.HeaderText = "Duration"
        Me.DurationDataGridViewTextBoxColumn.Name = "DurationDataGridViewTextBoxColumn"
        Me.DurationDataGridViewTextBoxColumn.ReadOnly = True
        Me.DurationDataGridViewTextBoxColumn.Width = 70
        '
        'ViewTemplateRowID
        '
        Me.ViewTemplateRowID.DataPropertyName = "RowID"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.ViewTemplateRowID.DefaultCellStyle = DataGridViewCellStyle1
        Me.ViewTemplateRowID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ViewTemplateRowID.HeaderText = ""
        Me.ViewTemplateRowID.Name = "ViewTemplateRowID"
        Me.ViewTemplateRowID.ReadOnly = True
        Me.ViewTemplateRowID.Text = "View"
        Me.ViewTemplateRowID.UseColumnTextForButtonValue = True
        Me.ViewTemplateRowID.Width = 80
        '
        'Templates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.Controls.Add(Me.TemplatesSplitContainer)
        Me.Name = "Templates"
        Me.ShowIcon = False
        Me.Text = "Templates"
        CType(Me.DsTemplatesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTemplateCategoryDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TemplatesSplitContainer.Panel1.ResumeLayout(False)
        Me.TemplatesSplitContainer.Panel2.ResumeLayout(False)
        Me.TemplatesSplitContainer.Panel2.PerformLayout()
        Me.TemplatesSplitContainer.ResumeLayout(False)
        CType(Me.pbTemplateImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplatesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsTemplatesDataSet As ixsaVex.dsTemplatesDataSet
    Friend WithEvents TemplatesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplatesTableAdapter As ixsaVex.dsTemplatesDataSetTableAdapters.TemplatesTableAdapter
    Friend WithEvents DsTemplateCategoryDataSet As ixsaVex.dsTemplateCategoryDataSet
    Friend WithEvents TemplateCategoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplateCategoryTableAdapter As ixsaVex.dsTemplateCategoryDataSetTableAdapters.TemplateCategoryTableAdapter
    Friend WithEvents lblTemplateRowID As System.Windows.Forms.Label
    Friend WithEvents TemplatesSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents btnAddTemplate As System.Windows.Forms.Button
    Friend WithEvents cbTemplateCategory As System.Windows.Forms.ComboBox
    Friend WithEvents pbTemplateImage As System.Windows.Forms.PictureBox
    Friend WithEvents TemplatesDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents RowIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoryDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DurationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ViewTemplateRowID As System.Windows.Forms.DataGridViewButtonColumn
End Class
