<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddToPlaylist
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
        Me.DsCampaignDataSet = New ixsaVex.dsCampaignDataSet
        Me.CampaignBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CampaignTableAdapter = New ixsaVex.dsCampaignDataSetTableAdapters.CampaignTableAdapter
        Me.lblContent = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.lblDuration = New System.Windows.Forms.Label
        Me.lblPlayListNumber = New System.Windows.Forms.Label
        Me.cbContent = New System.Windows.Forms.ComboBox
        Me.cbLocation = New System.Windows.Forms.ComboBox
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.nudDuration = New System.Windows.Forms.NumericUpDown
        Me.nudPlayListNumber = New System.Windows.Forms.NumericUpDown
        Me.gbDays = New System.Windows.Forms.GroupBox
        Me.flpDays = New System.Windows.Forms.FlowLayoutPanel
        Me.gbTimeSlots = New System.Windows.Forms.GroupBox
        Me.flpTimeSlots = New System.Windows.Forms.FlowLayoutPanel
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.epValidation = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.DsCampaignDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CampaignBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPlayListNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epValidation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDays.SuspendLayout()
        Me.gbTimeSlots.SuspendLayout()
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
        'lblContent
        '
        Me.lblContent.AutoSize = True
        Me.lblContent.Location = New System.Drawing.Point(15, 18)
        Me.lblContent.Name = "lblContent"
        Me.lblContent.TabIndex = 20
        Me.lblContent.Text = "Content"
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(15, 48)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.TabIndex = 21
        Me.lblLocation.Text = "Screen"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(15, 78)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.TabIndex = 22
        Me.lblStartDate.Text = "Start Date"
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(300, 78)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.TabIndex = 23
        Me.lblEndDate.Text = "End Date"
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.Location = New System.Drawing.Point(15, 108)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.TabIndex = 24
        Me.lblDuration.Text = "Duration (sec.)"
        '
        'lblPlayListNumber
        '
        Me.lblPlayListNumber.AutoSize = True
        Me.lblPlayListNumber.Location = New System.Drawing.Point(300, 108)
        Me.lblPlayListNumber.Name = "lblPlayListNumber"
        Me.lblPlayListNumber.TabIndex = 25
        Me.lblPlayListNumber.Text = "Playlist #"
        '
        'cbContent
        '
        Me.cbContent.DataSource = Me.CampaignBindingSource
        Me.cbContent.DisplayMember = "AdName"
        Me.cbContent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbContent.Location = New System.Drawing.Point(130, 15)
        Me.cbContent.Name = "cbContent"
        Me.cbContent.Size = New System.Drawing.Size(430, 21)
        Me.cbContent.TabIndex = 0
        Me.cbContent.ValueMember = "CampaignID"
        '
        'cbLocation
        '
        Me.cbLocation.DisplayMember = "Screen"
        Me.cbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocation.Location = New System.Drawing.Point(130, 45)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(430, 21)
        Me.cbLocation.TabIndex = 1
        Me.cbLocation.ValueMember = "LocationID"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(130, 75)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpStartDate.TabIndex = 2
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(410, 75)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpEndDate.TabIndex = 3
        '
        'nudDuration
        '
        Me.nudDuration.Location = New System.Drawing.Point(130, 105)
        Me.nudDuration.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.nudDuration.Name = "nudDuration"
        Me.nudDuration.Size = New System.Drawing.Size(80, 20)
        Me.nudDuration.TabIndex = 4
        '
        'nudPlayListNumber
        '
        Me.nudPlayListNumber.Location = New System.Drawing.Point(410, 105)
        Me.nudPlayListNumber.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudPlayListNumber.Name = "nudPlayListNumber"
        Me.nudPlayListNumber.Size = New System.Drawing.Size(80, 20)
        Me.nudPlayListNumber.TabIndex = 5
        Me.nudPlayListNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gbDays
        '
        Me.gbDays.Controls.Add(Me.flpDays)
        Me.gbDays.Location = New System.Drawing.Point(15, 135)
        Me.gbDays.Name = "gbDays"
        Me.gbDays.Size = New System.Drawing.Size(545, 55)
        Me.gbDays.TabIndex = 6
        Me.gbDays.TabStop = False
        Me.gbDays.Text = "Days"
        '
        'flpDays
        '
        Me.flpDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpDays.Name = "flpDays"
        Me.flpDays.TabIndex = 0
        '
        'gbTimeSlots
        '
        Me.gbTimeSlots.Controls.Add(Me.flpTimeSlots)
        Me.gbTimeSlots.Location = New System.Drawing.Point(15, 195)
        Me.gbTimeSlots.Name = "gbTimeSlots"
        Me.gbTimeSlots.Size = New System.Drawing.Size(545, 130)
        Me.gbTimeSlots.TabIndex = 7
        Me.gbTimeSlots.TabStop = False
        Me.gbTimeSlots.Text = "Hours"
        '
        'flpTimeSlots
        '
        Me.flpTimeSlots.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpTimeSlots.Name = "flpTimeSlots"
        Me.flpTimeSlots.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(385, 340)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(175, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(130, 340)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(175, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'epValidation
        '
        Me.epValidation.ContainerControl = Me
        '
        'AddToPlaylist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(580, 380)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbTimeSlots)
        Me.Controls.Add(Me.gbDays)
        Me.Controls.Add(Me.nudPlayListNumber)
        Me.Controls.Add(Me.nudDuration)
        Me.Controls.Add(Me.dtpEndDate)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.cbLocation)
        Me.Controls.Add(Me.cbContent)
        Me.Controls.Add(Me.lblContent)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lblPlayListNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddToPlaylist"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Content to Playlist"
        CType(Me.DsCampaignDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CampaignBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPlayListNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epValidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDays.ResumeLayout(False)
        Me.gbTimeSlots.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsCampaignDataSet As ixsaVex.dsCampaignDataSet
    Friend WithEvents CampaignBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CampaignTableAdapter As ixsaVex.dsCampaignDataSetTableAdapters.CampaignTableAdapter
    Friend WithEvents lblContent As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblPlayListNumber As System.Windows.Forms.Label
    Friend WithEvents cbContent As System.Windows.Forms.ComboBox
    Friend WithEvents cbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents nudDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPlayListNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbDays As System.Windows.Forms.GroupBox
    Friend WithEvents flpDays As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents gbTimeSlots As System.Windows.Forms.GroupBox
    Friend WithEvents flpTimeSlots As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents epValidation As System.Windows.Forms.ErrorProvider
End Class
