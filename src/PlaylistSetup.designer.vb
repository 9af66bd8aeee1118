<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlaylistSetup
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer_Playlist = New System.Windows.Forms.SplitContainer
        Me.btnAddToPlaylist = New System.Windows.Forms.Button
        Me.lblPlaylistCampaignID = New System.Windows.Forms.Label
        Me.AdSpreadDataGridView = New System.Windows.Forms.DataGridView
        Me.CampaignID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocationID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EditAdSpreadID = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ViewAdSpreadID = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DeleteAdSpreadID = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdSpreadBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsAdSpreadDataSet = New ixsaVex.dsAdSpreadDataSet
        Me.AdSpreadTableAdapter = New ixsaVex.dsAdSpreadDataSetTableAdapters.AdSpreadTableAdapter
        Me.SplitContainer_Playlist.Panel1.SuspendLayout()
        Me.SplitContainer_Playlist.Panel2.SuspendLayout()
        Me.SplitContainer_Playlist.SuspendLayout()
        CType(Me.AdSpreadDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdSpreadBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsAdSpreadDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer_Playlist
        '
        Me.SplitContainer_Playlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_Playlist.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_Playlist.Name = "SplitContainer_Playlist"
        Me.SplitContainer_Playlist.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_Playlist.Panel1
        '
        Me.SplitContainer_Playlist.Panel1.Controls.Add(Me.btnAddToPlaylist)
        Me.SplitContainer_Playlist.Panel1MinSize = 40
        '
        'SplitContainer_Playlist.Panel2
        '
        Me.SplitContainer_Playlist.Panel2.Controls.Add(Me.lblPlaylistCampaignID)
        Me.SplitContainer_Playlist.Panel2.Controls.Add(Me.AdSpreadDataGridView)
        Me.SplitContainer_Playlist.Size = New System.Drawing.Size(934, 589)
        Me.SplitContainer_Playlist.SplitterDistance = 40
        Me.SplitContainer_Playlist.TabIndex = 0
        '
        'btnAddToPlaylist
        '
        Me.btnAddToPlaylist.AutoSize = True
        Me.btnAddToPlaylist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddToPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddToPlaylist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAddToPlaylist.Location = New System.Drawing.Point(0, 0)
        Me.btnAddToPlaylist.Name = "btnAddToPlaylist"
        Me.btnAddToPlaylist.Size = New System.Drawing.Size(934, 40)
        Me.btnAddToPlaylist.TabIndex = 0
        Me.btnAddToPlaylist.Text = "Click Here To Add Content to Playlist"
        Me.btnAddToPlaylist.UseVisualStyleBackColor = True
        '
        'lblPlaylistCampaignID
        '
        Me.lblPlaylistCampaignID.AutoSize = True
        Me.lblPlaylistCampaignID.Location = New System.Drawing.Point(5, 5)
        Me.lblPlaylistCampaignID.Name = "lblPlaylistCampaignID"
        Me.lblPlaylistCampaignID.Size = New System.Drawing.Size(0, 13)
        Me.lblPlaylistCampaignID.TabIndex = 3
        Me.lblPlaylistCampaignID.Visible = False
        '
        'AdSpreadDataGridView
        '
        Me.AdSpreadDataGridView.AllowUserToAddRows = False
        Me.AdSpreadDataGridView.AllowUserToDeleteRows = False
        Me.AdSpreadDataGridView.AllowUserToOrderColumns = True
        Me.AdSpreadDataGridView.AutoGenerateColumns = False
        Me.AdSpreadDataGridView.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AdSpreadDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.AdSpreadDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.CampaignID, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn13, Me.LocationID, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.EditAdSpreadID, Me.ViewAdSpreadID, Me.DeleteAdSpreadID})
        Me.AdSpreadDataGridView.DataSource = Me.AdSpreadBindingSource
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AdSpreadDataGridView.DefaultCellStyle = DataGridViewCellStyle13
        Me.AdSpreadDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdSpreadDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.AdSpreadDataGridView.Name = "AdSpreadDataGridView"
        Me.AdSpreadDataGridView.ReadOnly = True
        Me.AdSpreadDataGridView.Size = New System.Drawing.Size(934, 545)
        Me.AdSpreadDataGridView.TabIndex = 0
        '
        'CampaignID
        '
        Me.CampaignID.DataPropertyName = "CampaignID"
        Me.CampaignID.HeaderText = "CampaignID"
        Me.CampaignID.Name = "CampaignID"
        Me.CampaignID.ReadOnly = True
        Me.CampaignID.Visible = False
        '
        'LocationID
        '
        Me.LocationID.DataPropertyName = "LocationID"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LocationID.DefaultCellStyle = DataGridViewCellStyle18
        Me.LocationID.HeaderText = "Location"
        Me.LocationID.MaxInputLength = 3
        Me.LocationID.Name = "LocationID"
        Me.LocationID.ReadOnly = True
        Me.LocationID.Width = 60
        '
        'EditAdSpreadID
        '
        Me.EditAdSpreadID.DataPropertyName = "AdSpreadID"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.ForestGreen
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        Me.EditAdSpreadID.DefaultCellStyle = DataGridViewCellStyle20
        Me.EditAdSpreadID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EditAdSpreadID.HeaderText = ""
        Me.EditAdSpreadID.Name = "EditAdSpreadID"
        Me.EditAdSpreadID.ReadOnly = True
        Me.EditAdSpreadID.Text = "Edit"
        Me.EditAdSpreadID.UseColumnTextForButtonValue = True
        Me.EditAdSpreadID.Width = 80
        '
        'ViewAdSpreadID
        '
        Me.ViewAdSpreadID.DataPropertyName = "AdSpreadID"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        Me.ViewAdSpreadID.DefaultCellStyle = DataGridViewCellStyle21
        Me.ViewAdSpreadID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ViewAdSpreadID.HeaderText = ""
        Me.ViewAdSpreadID.Name = "ViewAdSpreadID"
        Me.ViewAdSpreadID.ReadOnly = True
        Me.ViewAdSpreadID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ViewAdSpreadID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ViewAdSpreadID.Text = "View"
        Me.ViewAdSpreadID.UseColumnTextForButtonValue = True
        Me.ViewAdSpreadID.Width = 80
        '
        'DeleteAdSpreadID
        '
        Me.DeleteAdSpreadID.DataPropertyName = "AdSpreadID"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Firebrick
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        Me.DeleteAdSpreadID.DefaultCellStyle = DataGridViewCellStyle11
        Me.DeleteAdSpreadID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DeleteAdSpreadID.HeaderText = ""
        Me.DeleteAdSpreadID.Name = "DeleteAdSpreadID"
        Me.DeleteAdSpreadID.ReadOnly = True
        Me.DeleteAdSpreadID.Text = "Delete"
        Me.DeleteAdSpreadID.UseColumnTextForButtonValue = True
        Me.DeleteAdSpreadID.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "AdSpreadID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "AdSpreadID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "PlayListNumber"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn20.HeaderText = "Playlist #"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 75
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CampaignName"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Campaign Name"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 350
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 175
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Duration"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn13.HeaderText = "Duration"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 250
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 60
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "StartDate"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Format = "D"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn17.HeaderText = "Start Date"
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 250
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 175
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "EndDate"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Format = "D"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn18.HeaderText = "End Date"
        Me.DataGridViewTextBoxColumn18.MaxInputLength = 250
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 175
        '
        'AdSpreadBindingSource
        '
        Me.AdSpreadBindingSource.DataMember = "AdSpread"
        Me.AdSpreadBindingSource.DataSource = Me.DsAdSpreadDataSet
        '
        'DsAdSpreadDataSet
        '
        Me.DsAdSpreadDataSet.DataSetName = "dsAdSpreadDataSet"
        Me.DsAdSpreadDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AdSpreadTableAdapter
        '
        Me.AdSpreadTableAdapter.ClearBeforeFill = True
        '
        'PlaylistSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.Controls.Add(Me.SplitContainer_Playlist)
        Me.Name = "PlaylistSetup"
        Me.ShowIcon = False
        Me.Text = "Playlist Setup"
        Me.SplitContainer_Playlist.Panel1.ResumeLayout(False)
        Me.SplitContainer_Playlist.Panel1.PerformLayout()
        Me.SplitContainer_Playlist.Panel2.ResumeLayout(False)
        Me.SplitContainer_Playlist.Panel2.PerformLayout()
        Me.SplitContainer_Playlist.ResumeLayout(False)
        CType(Me.AdSpreadDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdSpreadBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsAdSpreadDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer_Playlist As System.Windows.Forms.SplitContainer
    Friend WithEvents btnAddToPlaylist As System.Windows.Forms.Button
    Friend WithEvents DsAdSpreadDataSet As ixsaVex.dsAdSpreadDataSet
    Friend WithEvents AdSpreadBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AdSpreadTableAdapter As ixsaVex.dsAdSpreadDataSetTableAdapters.AdSpreadTableAdapter
    Friend WithEvents AdSpreadDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents lblPlaylistCampaignID As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CampaignID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditAdSpreadID As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ViewAdSpreadID As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DeleteAdSpreadID As System.Windows.Forms.DataGridViewButtonColumn
End Class
