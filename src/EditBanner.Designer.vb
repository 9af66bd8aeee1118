<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBanner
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BannerFeedBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsBannerFeedBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsBannerFeed = New ixsaVex.dsBannerFeed
        Me.BannerFeedTableAdapter = New ixsaVex.dsBannerFeedTableAdapters.BannerFeedTableAdapter
        Me.DsLocationDataSet = New ixsaVex.dsLocationDataSet
        Me.LocationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LocationTableAdapter = New ixsaVex.dsLocationDataSetTableAdapters.LocationTableAdapter
        Me.lblBannerID = New System.Windows.Forms.Label
        Me.BannerSplitContainer = New System.Windows.Forms.SplitContainer
        Me.BannerDataGridView = New System.Windows.Forms.DataGridView
        Me.btnAddBanner = New System.Windows.Forms.Button
        Me.BannerIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IsCustom = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.IsRSSFeed = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DateAddedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TitleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EditBannerID = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DeleteBannerID = New System.Windows.Forms.DataGridViewButtonColumn
        CType(Me.BannerFeedBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsBannerFeedBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsBannerFeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsLocationDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BannerSplitContainer.Panel1.SuspendLayout()
        Me.BannerSplitContainer.Panel2.SuspendLayout()
        Me.BannerSplitContainer.SuspendLayout()
        CType(Me.BannerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BannerFeedBindingSource
        '
        Me.BannerFeedBindingSource.DataMember = "BannerFeed"
        Me.BannerFeedBindingSource.DataSource = Me.DsBannerFeed
        '
        'DsBannerFeedBindingSource
        '
        Me.DsBannerFeedBindingSource.DataSource = Me.DsBannerFeed
        Me.DsBannerFeedBindingSource.Position = 0
        '
        'DsBannerFeed
        '
        Me.DsBannerFeed.DataSetName = "dsBannerFeed"
        Me.DsBannerFeed.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BannerFeedTableAdapter
        '
        Me.BannerFeedTableAdapter.ClearBeforeFill = True
        '
        'DsLocationDataSet
        '
        Me.DsLocationDataSet.DataSetName = "dsLocationDataSet"
        Me.DsLocationDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LocationBindingSource
        '
        Me.LocationBindingSource.DataMember = "Location"
        Me.LocationBindingSource.DataSource = Me.DsLocationDataSet
        '
        'LocationTableAdapter
        '
        Me.LocationTableAdapter.ClearBeforeFill = True
        '
        'lblBannerID
        '
        Me.lblBannerID.AutoSize = True
        Me.lblBannerID.Location = New System.Drawing.Point(5, 5)
        Me.lblBannerID.Name = "lblBannerID"
        Me.lblBannerID.Size = New System.Drawing.Size(0, 13)
        Me.lblBannerID.TabIndex = 3
        '
        'BannerSplitContainer
        '
        Me.BannerSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BannerSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.BannerSplitContainer.Name = "BannerSplitContainer"
        Me.BannerSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'BannerSplitContainer.Panel1
        '
        Me.BannerSplitContainer.Panel1.Controls.Add(Me.btnAddBanner)
        Me.BannerSplitContainer.Panel1MinSize = 40
        '
        'BannerSplitContainer.Panel2
        '
        Me.BannerSplitContainer.Panel2.Controls.Add(Me.BannerDataGridView)
        Me.BannerSplitContainer.Size = New System.Drawing.Size(934, 589)
        Me.BannerSplitContainer.SplitterDistance = 40
        Me.BannerSplitContainer.TabIndex = 4
        '
        'BannerDataGridView
        '
        Me.BannerDataGridView.AllowUserToAddRows = False
        Me.BannerDataGridView.AllowUserToDeleteRows = False
        Me.BannerDataGridView.AllowUserToOrderColumns = True
        Me.BannerDataGridView.AutoGenerateColumns = False
        Me.BannerDataGridView.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BannerDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.BannerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BannerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BannerIDDataGridViewTextBoxColumn, Me.IsCustom, Me.IsRSSFeed, Me.DateAddedDataGridViewTextBoxColumn, Me.TitleDataGridViewTextBoxColumn, Me.EditBannerID, Me.DeleteBannerID})
        Me.BannerDataGridView.DataSource = Me.BannerFeedBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BannerDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.BannerDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BannerDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.BannerDataGridView.Name = "BannerDataGridView"
        Me.BannerDataGridView.ReadOnly = True
        Me.BannerDataGridView.Size = New System.Drawing.Size(934, 545)
        Me.BannerDataGridView.TabIndex = 1
        '
        'btnAddBanner
        '
        Me.btnAddBanner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddBanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddBanner.ForeColor = System.Drawing.Color.Navy
        Me.btnAddBanner.Location = New System.Drawing.Point(0, 0)
        Me.btnAddBanner.Name = "btnAddBanner"
        Me.btnAddBanner.Size = New System.Drawing.Size(934, 40)
        Me.btnAddBanner.TabIndex = 1
        Me.btnAddBanner.Text = "Click Here To Add New Banner Content"
        Me.btnAddBanner.UseVisualStyleBackColor = True
        '
        'BannerIDDataGridViewTextBoxColumn
        '
        Me.BannerIDDataGridViewTextBoxColumn.DataPropertyName = "BannerID"
        Me.BannerIDDataGridViewTextBoxColumn.HeaderText = "BannerID"
        Me.BannerIDDataGridViewTextBoxColumn.Name = "BannerIDDataGridViewTextBoxColumn"
        Me.BannerIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.BannerIDDataGridViewTextBoxColumn.Visible = False
        '
        'IsCustom
        '
        Me.IsCustom.DataPropertyName = "IsCustom"
        Me.IsCustom.HeaderText = ""
        Me.IsCustom.Name = "IsCustom"
        Me.IsCustom.ReadOnly = True
        Me.IsCustom.Visible = False
        '
        'IsRSSFeed
        '
        Me.IsRSSFeed.DataPropertyName = "IsRSSFeed"
        Me.IsRSSFeed.HeaderText = ""
        Me.IsRSSFeed.Name = "IsRSSFeed"
        Me.IsRSSFeed.ReadOnly = True
        Me.IsRSSFeed.Visible = False
        '
        'DateAddedDataGridViewTextBoxColumn
        '
        Me.DateAddedDataGridViewTextBoxColumn.DataPropertyName = "DateAdded"
        Me.DateAddedDataGridViewTextBoxColumn.HeaderText = "Date Added"
        Me.DateAddedDataGridViewTextBoxColumn.Name = "DateAddedDataGridViewTextBoxColumn"
        Me.DateAddedDataGridViewTextBoxColumn.ReadOnly = True
        Me.DateAddedDataGridViewTextBoxColumn.Width = 150
        '
        'TitleDataGridViewTextBoxColumn
        '
        Me.TitleDataGridViewTextBoxColumn.DataPropertyName = "Title"
        Me.TitleDataGridViewTextBoxColumn.FillWeight = 400.0!
        Me.TitleDataGridViewTextBoxColumn.HeaderText = "Title"
        Me.TitleDataGridViewTextBoxColumn.Name = "TitleDataGridViewTextBoxColumn"
        Me.TitleDataGridViewTextBoxColumn.ReadOnly = True
        Me.TitleDataGridViewTextBoxColumn.Width = 400
        '
        'EditBannerID
        '
        Me.EditBannerID.DataPropertyName = "BannerID"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.ForestGreen
        Me.EditBannerID.DefaultCellStyle = DataGridViewCellStyle3
        Me.EditBannerID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EditBannerID.HeaderText = ""
        Me.EditBannerID.Name = "EditBannerID"
        Me.EditBannerID.ReadOnly = True
        Me.EditBannerID.Text = "Edit"
        Me.EditBannerID.UseColumnTextForButtonValue = True
        '
        'DeleteBannerID
        '
        Me.DeleteBannerID.DataPropertyName = "BannerID"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Firebrick
        Me.DeleteBannerID.DefaultCellStyle = DataGridViewCellStyle4
        Me.DeleteBannerID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DeleteBannerID.HeaderText = ""
        Me.DeleteBannerID.Name = "DeleteBannerID"
        Me.DeleteBannerID.ReadOnly = True
        Me.DeleteBannerID.Text = "Delete"
        Me.DeleteBannerID.UseColumnTextForButtonValue = True
        '
        'EditBanner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.Controls.Add(Me.BannerSplitContainer)
        Me.Controls.Add(Me.lblBannerID)
        Me.Name = "EditBanner"
        Me.ShowIcon = False
        Me.Text = "Scrolling Banner"
        CType(Me.BannerFeedBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsBannerFeedBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsBannerFeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsLocationDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BannerSplitContainer.Panel1.ResumeLayout(False)
        Me.BannerSplitContainer.Panel2.ResumeLayout(False)
        Me.BannerSplitContainer.ResumeLayout(False)
        CType(Me.BannerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsBannerFeedBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsBannerFeed As ixsaVex.dsBannerFeed
    Friend WithEvents BannerFeedBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BannerFeedTableAdapter As ixsaVex.dsBannerFeedTableAdapters.BannerFeedTableAdapter
    Friend WithEvents DsLocationDataSet As ixsaVex.dsLocationDataSet
    Friend WithEvents LocationBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LocationTableAdapter As ixsaVex.dsLocationDataSetTableAdapters.LocationTableAdapter
    Friend WithEvents lblBannerID As System.Windows.Forms.Label
    Friend WithEvents BannerSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents BannerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddBanner As System.Windows.Forms.Button
    Friend WithEvents BannerIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsCustom As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IsRSSFeed As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DateAddedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TitleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditBannerID As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DeleteBannerID As System.Windows.Forms.DataGridViewButtonColumn
End Class
