<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RebootPlayer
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
        Me.lblInfo = New System.Windows.Forms.Label
        Me.cbRebootTime = New System.Windows.Forms.ComboBox
        Me.gbRebootDays = New System.Windows.Forms.GroupBox
        Me.cbRebootMo = New System.Windows.Forms.CheckBox
        Me.cbRebootTu = New System.Windows.Forms.CheckBox
        Me.cbRebootWe = New System.Windows.Forms.CheckBox
        Me.cbRebootTh = New System.Windows.Forms.CheckBox
        Me.cbRebootFr = New System.Windows.Forms.CheckBox
        Me.cbRebootSa = New System.Windows.Forms.CheckBox
        Me.cbRebootSu = New System.Windows.Forms.CheckBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.gbRebootDays.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(12, 15)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(300, 21)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Reboot the player at"
        '
        'cbRebootTime
        '
        Me.cbRebootTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRebootTime.Location = New System.Drawing.Point(320, 12)
        Me.cbRebootTime.Name = "cbRebootTime"
        Me.cbRebootTime.Size = New System.Drawing.Size(130, 21)
        Me.cbRebootTime.TabIndex = 1
        '
        'gbRebootDays
        '
        Me.gbRebootDays.Controls.Add(Me.cbRebootMo)
        Me.gbRebootDays.Controls.Add(Me.cbRebootTu)
        Me.gbRebootDays.Controls.Add(Me.cbRebootWe)
        Me.gbRebootDays.Controls.Add(Me.cbRebootTh)
        Me.gbRebootDays.Controls.Add(Me.cbRebootFr)
        Me.gbRebootDays.Controls.Add(Me.cbRebootSa)
        Me.gbRebootDays.Controls.Add(Me.cbRebootSu)
        Me.gbRebootDays.Location = New System.Drawing.Point(12, 45)
        Me.gbRebootDays.Name = "gbRebootDays"
        Me.gbRebootDays.Size = New System.Drawing.Size(460, 80)
        Me.gbRebootDays.TabIndex = 2
        Me.gbRebootDays.TabStop = False
        Me.gbRebootDays.Text = "On these days"
        '
        'cbRebootMo
        '
        Me.cbRebootMo.AutoSize = True
        Me.cbRebootMo.Location = New System.Drawing.Point(15, 25)
        Me.cbRebootMo.Name = "cbRebootMo"
        Me.cbRebootMo.TabIndex = 0
        Me.cbRebootMo.Tag = "RebootMo"
        Me.cbRebootMo.Text = "Monday"
        Me.cbRebootMo.UseVisualStyleBackColor = True
        '
        'cbRebootTu
        '
        Me.cbRebootTu.AutoSize = True
        Me.cbRebootTu.Location = New System.Drawing.Point(125, 25)
        Me.cbRebootTu.Name = "cbRebootTu"
        Me.cbRebootTu.TabIndex = 1
        Me.cbRebootTu.Tag = "RebootTu"
        Me.cbRebootTu.Text = "Tuesday"
        Me.cbRebootTu.UseVisualStyleBackColor = True
        '
        'cbRebootWe
        '
        Me.cbRebootWe.AutoSize = True
        Me.cbRebootWe.Location = New System.Drawing.Point(235, 25)
        Me.cbRebootWe.Name = "cbRebootWe"
        Me.cbRebootWe.TabIndex = 2
        Me.cbRebootWe.Tag = "RebootWe"
        Me.cbRebootWe.Text = "Wednesday"
        Me.cbRebootWe.UseVisualStyleBackColor = True
        '
        'cbRebootTh
        '
        Me.cbRebootTh.AutoSize = True
        Me.cbRebootTh.Location = New System.Drawing.Point(345, 25)
        Me.cbRebootTh.Name = "cbRebootTh"
        Me.cbRebootTh.TabIndex = 3
        Me.cbRebootTh.Tag = "RebootTh"
        Me.cbRebootTh.Text = "Thursday"
        Me.cbRebootTh.UseVisualStyleBackColor = True
        '
        'cbRebootFr
        '
        Me.cbRebootFr.AutoSize = True
        Me.cbRebootFr.Location = New System.Drawing.Point(15, 50)
        Me.cbRebootFr.Name = "cbRebootFr"
        Me.cbRebootFr.TabIndex = 4
        Me.cbRebootFr.Tag = "RebootFr"
        Me.cbRebootFr.Text = "Friday"
        Me.cbRebootFr.UseVisualStyleBackColor = True
        '
        'cbRebootSa
        '
        Me.cbRebootSa.AutoSize = True
        Me.cbRebootSa.Location = New System.Drawing.Point(125, 50)
        Me.cbRebootSa.Name = "cbRebootSa"
        Me.cbRebootSa.TabIndex = 5
        Me.cbRebootSa.Tag = "RebootSa"
        Me.cbRebootSa.Text = "Saturday"
        Me.cbRebootSa.UseVisualStyleBackColor = True
        '
        'cbRebootSu
        '
        Me.cbRebootSu.AutoSize = True
        Me.cbRebootSu.Location = New System.Drawing.Point(235, 50)
        Me.cbRebootSu.Name = "cbRebootSu"
        Me.cbRebootSu.TabIndex = 6
        Me.cbRebootSu.Tag = "RebootSu"
        Me.cbRebootSu.Text = "Sunday"
        Me.cbRebootSu.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(275, 135)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(175, 23)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Yes, Make the change"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(45, 135)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(175, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'RebootPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(494, 170)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbRebootDays)
        Me.Controls.Add(Me.cbRebootTime)
        Me.Controls.Add(Me.lblInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RebootPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Player Reboot Settings"
        Me.gbRebootDays.ResumeLayout(False)
        Me.gbRebootDays.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents cbRebootTime As System.Windows.Forms.ComboBox
    Friend WithEvents gbRebootDays As System.Windows.Forms.GroupBox
    Friend WithEvents cbRebootMo As System.Windows.Forms.CheckBox
    Friend WithEvents cbRebootTu As System.Windows.Forms.CheckBox
    Friend WithEvents cbRebootWe As System.Windows.Forms.CheckBox
    Friend WithEvents cbRebootTh As System.Windows.Forms.CheckBox
    Friend WithEvents cbRebootFr As System.Windows.Forms.CheckBox
    Friend WithEvents cbRebootSa As System.Windows.Forms.CheckBox
    Friend WithEvents cbRebootSu As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
