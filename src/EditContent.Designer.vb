<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditContent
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DsCampaignDataSet = New ixsaVex.dsCampaignDataSet
        Me.CampaignBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CampaignTableAdapter = New ixsaVex.dsCampaignDataSetTableAdapters.CampaignTableAdapter
        Me.lblEditContentCampiagnID = New System.Windows.Forms.Label
        Me.Content_SplitContainer = New System.Windows.Forms.SplitContainer
        Me.btnAddContent = New System.Windows.Forms.Button
        Me.lblCampaignRowID = New System.Windows.Forms.Label
        Me.CampaignDataGridView = New System.Windows.Forms.DataGridView
        Me.CampaignID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EditCampaignID = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ViewCampaignID = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DeleteCampaignID = New System.Windows.Forms.DataGridViewButtonColumn
        CType(Me.DsCampaignDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CampaignBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Content_SplitContainer.Panel1.SuspendLayout()
        Me.Content_SplitContainer.Panel2.SuspendLayout()
        Me.Content_SplitContainer.SuspendLayout()
        CType(Me.CampaignDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsCampaignDataSet
        '
        Me.DsCampaignDataSet.DataSetName = "dsCampaignDataSet"
        Me.DsCampaignDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CampaignBindingSource
        '
        Me.CampaignBindingSource.DataMember = "Campaign"
        Me.CampaignBindingSource.DataSource = Me.DsCampaignDataSet
        '
        'CampaignTableAdapter
        '
        Me.CampaignTableAdapter.ClearBeforeFill = True
        '
        'lblEditContentCampiagnID
        '
        Me.lblEditContentCampiagnID.AutoSize = True
        Me.lblEditContentCampiagnID.Location = New System.Drawing.Point(5, 5)
        Me.lblEditContentCampiagnID.Name = "lblEditContentCampiagnID"
        Me.lblEditContentCampiagnID.Size = New System.Drawing.Size(0, 13)
        Me.lblEditContentCampiagnID.TabIndex = 2
        Me.lblEditContentCampiagnID.Visible = False
        '
        'Content_SplitContainer
        '
        Me.Content_SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Content_SplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.Content_SplitContainer.Name = "Content_SplitContainer"
        Me.Content_SplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Content_SplitContainer.Panel1
        '
        Me.Content_SplitContainer.Panel1.Controls.Add(Me.btnAddContent)
        Me.Content_SplitContainer.Panel1MinSize = 40
        '
        'Content_SplitContainer.Panel2
        '
        Me.Content_SplitContainer.Panel2.Controls.Add(Me.lblCampaignRowID)
        Me.Content_SplitContainer.Panel2.Controls.Add(Me.CampaignDataGridView)
        Me.Content_SplitContainer.Panel2.Controls.Add(Me.lblEditContentCampiagnID)
        Me.Content_SplitContainer.Size = New System.Drawing.Size(934, 589)
        Me.Content_SplitContainer.SplitterDistance = 40
        Me.Content_SplitContainer.TabIndex = 3
        '
        'btnAddContent
        '
        Me.btnAddContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddContent.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddContent.ForeColor = System.Drawing.Color.Crimson
        Me.btnAddContent.Location = New System.Drawing.Point(0, 0)
        Me.btnAddContent.Name = "btnAddContent"
        Me.btnAddContent.Size = New System.Drawing.Size(934, 40)
        Me.btnAddContent.TabIndex = 0
        Me.btnAddContent.Text = "Click Here To Add New Content"
        Me.btnAddContent.UseVisualStyleBackColor = True
        '
        'lblCampaignRowID
        '
        Me.lblCampaignRowID.AutoSize = True
        Me.lblCampaignRowID.Location = New System.Drawing.Point(5, 5)
        Me.lblCampaignRowID.Name = "lblCampaignRowID"
        Me.lblCampaignRowID.Size = New System.Drawing.Size(0, 13)
        Me.lblCampaignRowID.TabIndex = 3
        Me.lblCampaignRowID.Visible = False
        '
        'CampaignDataGridView
        '
        Me.CampaignDataGridView.AllowUserToAddRows = False
        Me.CampaignDataGridView.AllowUserToDeleteRows = False
        Me.CampaignDataGridView.AllowUserToOrderColumns = True
        Me.CampaignDataGridView.AutoGenerateColumns = False
        Me.CampaignDataGridView.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CampaignDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.CampaignDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CampaignID, Me.Status, Me.AdType, Me.AdName, Me.EditCampaignID, Me.ViewCampaignID, Me.DeleteCampaignID})
        Me.CampaignDataGridView.DataSource = Me.CampaignBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CampaignDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.CampaignDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CampaignDataGridView.GridColor = System.Drawing.Color.LightSteelBlue
        Me.CampaignDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.CampaignDataGridView.Name = "CampaignDataGridView"
        Me.CampaignDataGridView.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CampaignDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.CampaignDataGridView.Size = New System.Drawing.Size(934, 545)
        Me.CampaignDataGridView.TabIndex = 2
        '
        'CampaignID
        '
        Me.CampaignID.DataPropertyName = "CampaignID"
        Me.CampaignID.HeaderText = "CampaignID"
        Me.CampaignID.Name = "CampaignID"
        Me.CampaignID.ReadOnly = True
        Me.CampaignID.Visible = False
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.Status.DefaultCellStyle = DataGridViewCellStyle8
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        '
        'AdType
        '
        Me.AdType.DataPropertyName = "AdType"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.AdType.DefaultCellStyle = DataGridViewCellStyle6
        Me.AdType.FillWeight = 125.0!
        Me.AdType.HeaderText = "Type"
        Me.AdType.Name = "AdType"
        Me.AdType.ReadOnly = True
        '
        'AdName
        '
        Me.AdName.DataPropertyName = "AdName"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.AdName.DefaultCellStyle = DataGridViewCellStyle9
        Me.AdName.HeaderText = "Name"
        Me.AdName.Name = "AdName"
        Me.AdName.ReadOnly = True
        Me.AdName.Width = 300
        '
        'EditCampaignID
        '
        Me.EditCampaignID.DataPropertyName = "CampaignID"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.ForestGreen
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.EditCampaignID.DefaultCellStyle = DataGridViewCellStyle3
        Me.EditCampaignID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EditCampaignID.HeaderText = ""
        Me.EditCampaignID.Name = "EditCampaignID"
        Me.EditCampaignID.ReadOnly = True
        Me.EditCampaignID.Text = "Edit"
        Me.EditCampaignID.UseColumnTextForButtonValue = True
        Me.EditCampaignID.Width = 80
        '
        'ViewCampaignID
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.ViewCampaignID.DefaultCellStyle = DataGridViewCellStyle4
        Me.ViewCampaignID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ViewCampaignID.HeaderText = ""
        Me.ViewCampaignID.Name = "ViewCampaignID"
        Me.ViewCampaignID.ReadOnly = True
        Me.ViewCampaignID.Text = "View"
        Me.ViewCampaignID.UseColumnTextForButtonValue = True
        Me.ViewCampaignID.Width = 80
        '
        'DeleteCampaignID
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Firebrick
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        Me.DeleteCampaignID.DefaultCellStyle = DataGridViewCellStyle7
        Me.DeleteCampaignID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DeleteCampaignID.HeaderText = ""
        Me.DeleteCampaignID.Name = "DeleteCampaignID"
        Me.DeleteCampaignID.ReadOnly = True
        Me.DeleteCampaignID.Text = "Delete"
        Me.DeleteCampaignID.UseColumnTextForButtonValue = True
        Me.DeleteCampaignID.Width = 80
        '
        'EditContent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.Controls.Add(Me.Content_SplitContainer)
        Me.Name = "EditContent"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Content Setup"
        CType(Me.DsCampaignDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CampaignBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Content_SplitContainer.Panel1.ResumeLayout(False)
        Me.Content_SplitContainer.Panel2.ResumeLayout(False)
        Me.Content_SplitContainer.Panel2.PerformLayout()
        Me.Content_SplitContainer.ResumeLayout(False)
        CType(Me.CampaignDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsCampaignDataSet As ixsaVex.dsCampaignDataSet
    Friend WithEvents CampaignBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CampaignTableAdapter As ixsaVex.dsCampaignDataSetTableAdapters.CampaignTableAdapter
    Friend WithEvents lblEditContentCampiagnID As System.Windows.Forms.Label
    Friend WithEvents Content_SplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents btnAddContent As System.Windows.Forms.Button
    Friend WithEvents CampaignDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents lblCampaignRowID As System.Windows.Forms.Label
    Friend WithEvents CampaignID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditCampaignID As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ViewCampaignID As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DeleteCampaignID As System.Windows.Forms.DataGridViewButtonColumn
End Class
