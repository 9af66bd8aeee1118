<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemoteServiceMsg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RemoteServiceMsg))
        Me.RSPanel = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRSInfo = New System.Windows.Forms.Label
        Me.cbRSMsg = New System.Windows.Forms.CheckBox
        Me.btnNo = New System.Windows.Forms.Button
        Me.btnYes = New System.Windows.Forms.Button
        Me.lblAskUser = New System.Windows.Forms.Label
        Me.RSPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'RSPanel
        '
        Me.RSPanel.BackColor = System.Drawing.Color.White
        Me.RSPanel.Controls.Add(Me.Label1)
        Me.RSPanel.Controls.Add(Me.lblRSInfo)
        Me.RSPanel.Controls.Add(Me.cbRSMsg)
        Me.RSPanel.Controls.Add(Me.btnNo)
        Me.RSPanel.Controls.Add(Me.btnYes)
        Me.RSPanel.Controls.Add(Me.lblAskUser)
        Me.RSPanel.Location = New System.Drawing.Point(5, 5)
        Me.RSPanel.Name = "RSPanel"
        Me.RSPanel.Size = New System.Drawing.Size(510, 470)
        Me.RSPanel.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(483, 48)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Remote Service allows you to remotely manage Content," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Playlists and " & _
            "Screen Settings from any computer"
        '
        'lblRSInfo
        '
        Me.lblRSInfo.AutoSize = True
        Me.lblRSInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRSInfo.Location = New System.Drawing.Point(72, 66)
        Me.lblRSInfo.Name = "lblRSInfo"
        Me.lblRSInfo.Size = New System.Drawing.Size(369, 315)
        Me.lblRSInfo.TabIndex = 4
        Me.lblRSInfo.Text = resources.GetString("lblRSInfo.Text")
        '
        'cbRSMsg
        '
        Me.cbRSMsg.AutoSize = True
        Me.cbRSMsg.Location = New System.Drawing.Point(11, 444)
        Me.cbRSMsg.Name = "cbRSMsg"
        Me.cbRSMsg.Size = New System.Drawing.Size(179, 17)
        Me.cbRSMsg.TabIndex = 3
        Me.cbRSMsg.Text = "Do not show this message again"
        Me.cbRSMsg.UseVisualStyleBackColor = True
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.Location = New System.Drawing.Point(31, 413)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(200, 23)
        Me.btnNo.TabIndex = 2
        Me.btnNo.Text = "No - Remind me later"
        Me.btnNo.UseVisualStyleBackColor = True
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.Location = New System.Drawing.Point(280, 413)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(200, 23)
        Me.btnYes.TabIndex = 1
        Me.btnYes.Text = "Yes - Activate Remote Service"
        Me.btnYes.UseVisualStyleBackColor = True
        '
        'lblAskUser
        '
        Me.lblAskUser.AutoSize = True
        Me.lblAskUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAskUser.Location = New System.Drawing.Point(85, 389)
        Me.lblAskUser.Name = "lblAskUser"
        Me.lblAskUser.Size = New System.Drawing.Size(343, 16)
        Me.lblAskUser.TabIndex = 0
        Me.lblAskUser.Text = "Would you like to activate your Remote Service?"
        '
        'RemoteServiceMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(520, 480)
        Me.Controls.Add(Me.RSPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "RemoteServiceMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RemoteServiceMsg"
        Me.TopMost = True
        Me.RSPanel.ResumeLayout(False)
        Me.RSPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RSPanel As System.Windows.Forms.Panel
    Friend WithEvents lblAskUser As System.Windows.Forms.Label
    Friend WithEvents cbRSMsg As System.Windows.Forms.CheckBox
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents lblRSInfo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
