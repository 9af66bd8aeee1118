<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RunAtStart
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
        Me.btnStartStop = New System.Windows.Forms.Button
        Me.lblStartStop = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.llHelp = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'btnStartStop
        '
        Me.btnStartStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartStop.Location = New System.Drawing.Point(275, 50)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Size = New System.Drawing.Size(175, 23)
        Me.btnStartStop.TabIndex = 0
        Me.btnStartStop.Text = "Yes, Make the change"
        Me.btnStartStop.UseVisualStyleBackColor = True
        '
        'lblStartStop
        '
        Me.lblStartStop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStartStop.AutoSize = True
        Me.lblStartStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartStop.Location = New System.Drawing.Point(43, 23)
        Me.lblStartStop.Name = "lblStartStop"
        Me.lblStartStop.Size = New System.Drawing.Size(409, 15)
        Me.lblStartStop.TabIndex = 1
        Me.lblStartStop.Text = "Start ixsaVex Digtal Signage Manager when Windows starts"
        Me.lblStartStop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(45, 50)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(175, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'llHelp
        '
        Me.llHelp.AutoSize = True
        Me.llHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llHelp.LinkColor = System.Drawing.Color.Red
        Me.llHelp.Location = New System.Drawing.Point(5, 5)
        Me.llHelp.Name = "llHelp"
        Me.llHelp.Size = New System.Drawing.Size(34, 16)
        Me.llHelp.TabIndex = 16
        Me.llHelp.TabStop = True
        Me.llHelp.Text = "Help"
        '
        'RunAtStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(494, 99)
        Me.Controls.Add(Me.llHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblStartStop)
        Me.Controls.Add(Me.btnStartStop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(500, 125)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 125)
        Me.Name = "RunAtStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Application Startup Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStartStop As System.Windows.Forms.Button
    Friend WithEvents lblStartStop As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents llHelp As System.Windows.Forms.LinkLabel
End Class
