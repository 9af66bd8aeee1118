<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DemoDisplayMessage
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDisplayClosing = New System.Windows.Forms.Label()
        Me.pbDisplayClosing = New System.Windows.Forms.PictureBox()
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblClosingMsg = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.pbDisplayClosing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblClosingMsg)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblDisplayClosing)
        Me.Panel1.Controls.Add(Me.pbDisplayClosing)
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 190)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Free Trial Edition"
        '
        'lblDisplayClosing
        '
        Me.lblDisplayClosing.AutoSize = True
        Me.lblDisplayClosing.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplayClosing.Location = New System.Drawing.Point(73, 120)
        Me.lblDisplayClosing.Name = "lblDisplayClosing"
        Me.lblDisplayClosing.Size = New System.Drawing.Size(425, 24)
        Me.lblDisplayClosing.TabIndex = 1
        Me.lblDisplayClosing.Text = "Display will close automatically in 30 minutes"
        '
        'pbDisplayClosing
        '
        Me.pbDisplayClosing.Image = My.Resources.Resources.Alert
        Me.pbDisplayClosing.Location = New System.Drawing.Point(263, 19)
        Me.pbDisplayClosing.Name = "pbDisplayClosing"
        Me.pbDisplayClosing.Size = New System.Drawing.Size(45, 45)
        Me.pbDisplayClosing.TabIndex = 0
        Me.pbDisplayClosing.TabStop = False
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Enabled = True
        Me.CountdownTimer.Interval = 1000
        '
        'lblClosingMsg
        '
        Me.lblClosingMsg.AutoSize = True
        Me.lblClosingMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingMsg.Location = New System.Drawing.Point(15, 160)
        Me.lblClosingMsg.Name = "lblClosingMsg"
        Me.lblClosingMsg.Size = New System.Drawing.Size(196, 16)
        Me.lblClosingMsg.TabIndex = 3
        Me.lblClosingMsg.Text = "Message closing in 10 seconds"
        '
        'DemoDisplayMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(591, 212)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DemoDisplayMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DemoDisplayMessage"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbDisplayClosing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDisplayClosing As System.Windows.Forms.Label
    Friend WithEvents pbDisplayClosing As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblClosingMsg As System.Windows.Forms.Label
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
End Class
