<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MonitorClosing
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDisplayClosing = New System.Windows.Forms.Label()
        Me.pbMonitorClosing = New System.Windows.Forms.PictureBox()
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.pbMonitorClosing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblDisplayClosing)
        Me.Panel1.Controls.Add(Me.pbMonitorClosing)
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(380, 125)
        Me.Panel1.TabIndex = 0
        '
        'lblDisplayClosing
        '
        Me.lblDisplayClosing.AutoSize = True
        Me.lblDisplayClosing.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplayClosing.Location = New System.Drawing.Point(27, 81)
        Me.lblDisplayClosing.Name = "lblDisplayClosing"
        Me.lblDisplayClosing.Size = New System.Drawing.Size(326, 25)
        Me.lblDisplayClosing.TabIndex = 1
        Me.lblDisplayClosing.Text = "Display closing in 15 seconds"
        '
        'pbMonitorClosing
        '
        Me.pbMonitorClosing.Image = My.Resources.Resources.Alert
        Me.pbMonitorClosing.Location = New System.Drawing.Point(168, 19)
        Me.pbMonitorClosing.Name = "pbMonitorClosing"
        Me.pbMonitorClosing.Size = New System.Drawing.Size(45, 45)
        Me.pbMonitorClosing.TabIndex = 0
        Me.pbMonitorClosing.TabStop = False
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Enabled = True
        Me.CountdownTimer.Interval = 1000
        '
        'MonitorClosing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(400, 145)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "MonitorClosing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MonitorClosing"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbMonitorClosing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbMonitorClosing As System.Windows.Forms.PictureBox
    Friend WithEvents lblDisplayClosing As System.Windows.Forms.Label
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
End Class
