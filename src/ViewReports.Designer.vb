<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewReports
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
        Me.DsDisplayLogsDataSet = New ixsaVex.dsDisplayLogsDataSet
        Me.DisplayLogsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DisplayLogsTableAdapter = New ixsaVex.dsDisplayLogsDataSetTableAdapters.DisplayLogsTableAdapter
        Me.DsLogsDataSet = New ixsaVex.dsLogsDataSet
        Me.LogsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LogsTableAdapter = New ixsaVex.dsLogsDataSetTableAdapters.LogsTableAdapter
        Me.ReportsTabControl = New System.Windows.Forms.TabControl
        Me.tpDisplayLogs = New System.Windows.Forms.TabPage
        Me.tpStatusLog = New System.Windows.Forms.TabPage
        Me.DisplayLogsDataGridView = New System.Windows.Forms.DataGridView
        Me.LogsDataGridView = New System.Windows.Forms.DataGridView
        Me.DLLogDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DLLogTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DLLocationName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DLCampaignName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DLDuration = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SLLogDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SLLogTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SLFunctionName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SLValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DsDisplayLogsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayLogsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsLogsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportsTabControl.SuspendLayout()
        Me.tpDisplayLogs.SuspendLayout()
        Me.tpStatusLog.SuspendLayout()
        CType(Me.DisplayLogsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsDisplayLogsDataSet
        '
        Me.DsDisplayLogsDataSet.DataSetName = "dsDisplayLogsDataSet"
        Me.DsDisplayLogsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DisplayLogsBindingSource
        '
        Me.DisplayLogsBindingSource.DataMember = "DisplayLogs"
        Me.DisplayLogsBindingSource.DataSource = Me.DsDisplayLogsDataSet
        '
        'DisplayLogsTableAdapter
        '
        Me.DisplayLogsTableAdapter.ClearBeforeFill = True
        '
        'DsLogsDataSet
        '
        Me.DsLogsDataSet.DataSetName = "dsLogsDataSet"
        Me.DsLogsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LogsBindingSource
        '
        Me.LogsBindingSource.DataMember = "Logs"
        Me.LogsBindingSource.DataSource = Me.DsLogsDataSet
        '
        'LogsTableAdapter
        '
        Me.LogsTableAdapter.ClearBeforeFill = True
        '
        'ReportsTabControl
        '
        Me.ReportsTabControl.Controls.Add(Me.tpDisplayLogs)
        Me.ReportsTabControl.Controls.Add(Me.tpStatusLog)
        Me.ReportsTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportsTabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportsTabControl.Location = New System.Drawing.Point(0, 0)
        Me.ReportsTabControl.Name = "ReportsTabControl"
        Me.ReportsTabControl.SelectedIndex = 0
        Me.ReportsTabControl.Size = New System.Drawing.Size(934, 589)
        Me.ReportsTabControl.TabIndex = 0
        '
        'tpDisplayLogs
        '
        Me.tpDisplayLogs.Controls.Add(Me.DisplayLogsDataGridView)
        Me.tpDisplayLogs.Name = "tpDisplayLogs"
        Me.tpDisplayLogs.Text = "Display Logs"
        Me.tpDisplayLogs.UseVisualStyleBackColor = True
        '
        'tpStatusLog
        '
        Me.tpStatusLog.Controls.Add(Me.LogsDataGridView)
        Me.tpStatusLog.Name = "tpStatusLog"
        Me.tpStatusLog.Text = "Status Log"
        Me.tpStatusLog.UseVisualStyleBackColor = True
        '
        'DisplayLogsDataGridView
        '
        Me.DisplayLogsDataGridView.AllowUserToAddRows = False
        Me.DisplayLogsDataGridView.AllowUserToDeleteRows = False
        Me.DisplayLogsDataGridView.AutoGenerateColumns = False
        Me.DisplayLogsDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.DisplayLogsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DisplayLogsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DLLogDate, Me.DLLogTime, Me.DLLocationName, Me.DLCampaignName, Me.DLDuration})
        Me.DisplayLogsDataGridView.DataSource = Me.DisplayLogsBindingSource
        Me.DisplayLogsDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DisplayLogsDataGridView.Name = "DisplayLogsDataGridView"
        Me.DisplayLogsDataGridView.ReadOnly = True
        Me.DisplayLogsDataGridView.TabIndex = 0
        '
        'DLLogDate
        '
        Me.DLLogDate.DataPropertyName = "LogDate"
        Me.DLLogDate.HeaderText = "Date"
        Me.DLLogDate.Name = "DLLogDate"
        Me.DLLogDate.ReadOnly = True
        Me.DLLogDate.Width = 100
        '
        'DLLogTime
        '
        Me.DLLogTime.DataPropertyName = "LogTime1"
        Me.DLLogTime.HeaderText = "Time"
        Me.DLLogTime.Name = "DLLogTime"
        Me.DLLogTime.ReadOnly = True
        Me.DLLogTime.Width = 100
        '
        'DLLocationName
        '
        Me.DLLocationName.DataPropertyName = "LocationName"
        Me.DLLocationName.HeaderText = "Location"
        Me.DLLocationName.Name = "DLLocationName"
        Me.DLLocationName.ReadOnly = True
        Me.DLLocationName.Width = 200
        '
        'DLCampaignName
        '
        Me.DLCampaignName.DataPropertyName = "CampaignName"
        Me.DLCampaignName.HeaderText = "Content"
        Me.DLCampaignName.Name = "DLCampaignName"
        Me.DLCampaignName.ReadOnly = True
        Me.DLCampaignName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'DLDuration
        '
        Me.DLDuration.DataPropertyName = "Duration"
        Me.DLDuration.HeaderText = "Duration"
        Me.DLDuration.Name = "DLDuration"
        Me.DLDuration.ReadOnly = True
        Me.DLDuration.Width = 80
        '
        'LogsDataGridView
        '
        Me.LogsDataGridView.AllowUserToAddRows = False
        Me.LogsDataGridView.AllowUserToDeleteRows = False
        Me.LogsDataGridView.AutoGenerateColumns = False
        Me.LogsDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.LogsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LogsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SLLogDate, Me.SLLogTime, Me.SLFunctionName, Me.SLValue})
        Me.LogsDataGridView.DataSource = Me.LogsBindingSource
        Me.LogsDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogsDataGridView.Name = "LogsDataGridView"
        Me.LogsDataGridView.ReadOnly = True
        Me.LogsDataGridView.TabIndex = 0
        '
        'SLLogDate
        '
        Me.SLLogDate.DataPropertyName = "LogDate"
        Me.SLLogDate.HeaderText = "Date"
        Me.SLLogDate.Name = "SLLogDate"
        Me.SLLogDate.ReadOnly = True
        Me.SLLogDate.Width = 100
        '
        'SLLogTime
        '
        Me.SLLogTime.DataPropertyName = "LogTime1"
        Me.SLLogTime.HeaderText = "Time"
        Me.SLLogTime.Name = "SLLogTime"
        Me.SLLogTime.ReadOnly = True
        Me.SLLogTime.Width = 100
        '
        'SLFunctionName
        '
        Me.SLFunctionName.DataPropertyName = "FunctionName"
        Me.SLFunctionName.HeaderText = "Function"
        Me.SLFunctionName.Name = "SLFunctionName"
        Me.SLFunctionName.ReadOnly = True
        Me.SLFunctionName.Width = 200
        '
        'SLValue
        '
        Me.SLValue.DataPropertyName = "Value"
        Me.SLValue.HeaderText = "Value"
        Me.SLValue.Name = "SLValue"
        Me.SLValue.ReadOnly = True
        Me.SLValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'ViewReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.Controls.Add(Me.ReportsTabControl)
        Me.Name = "ViewReports"
        Me.ShowIcon = False
        Me.Text = "Display Logs"
        CType(Me.DsDisplayLogsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayLogsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsLogsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportsTabControl.ResumeLayout(False)
        Me.tpDisplayLogs.ResumeLayout(False)
        Me.tpStatusLog.ResumeLayout(False)
        CType(Me.DisplayLogsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsDisplayLogsDataSet As ixsaVex.dsDisplayLogsDataSet
    Friend WithEvents DisplayLogsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DisplayLogsTableAdapter As ixsaVex.dsDisplayLogsDataSetTableAdapters.DisplayLogsTableAdapter
    Friend WithEvents DsLogsDataSet As ixsaVex.dsLogsDataSet
    Friend WithEvents LogsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LogsTableAdapter As ixsaVex.dsLogsDataSetTableAdapters.LogsTableAdapter
    Friend WithEvents ReportsTabControl As System.Windows.Forms.TabControl
    Friend WithEvents tpDisplayLogs As System.Windows.Forms.TabPage
    Friend WithEvents tpStatusLog As System.Windows.Forms.TabPage
    Friend WithEvents DisplayLogsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents LogsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DLLogDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DLLogTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DLLocationName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DLCampaignName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DLDuration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLLogDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLLogTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLFunctionName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLValue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
