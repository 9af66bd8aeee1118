<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpgradeToProPlus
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
        Me.pnlFreeMessage = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPurchase = New System.Windows.Forms.Button()
        Me.lblThanks = New System.Windows.Forms.Label()
        Me.pnlFreeMessage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFreeMessage
        '
        Me.pnlFreeMessage.BackColor = System.Drawing.Color.White
        Me.pnlFreeMessage.Controls.Add(Me.PictureBox1)
        Me.pnlFreeMessage.Controls.Add(Me.Label1)
        Me.pnlFreeMessage.Controls.Add(Me.btnClose)
        Me.pnlFreeMessage.Controls.Add(Me.btnPurchase)
        Me.pnlFreeMessage.Controls.Add(Me.lblThanks)
        Me.pnlFreeMessage.Location = New System.Drawing.Point(5, 5)
        Me.pnlFreeMessage.Name = "pnlFreeMessage"
        Me.pnlFreeMessage.Size = New System.Drawing.Size(490, 135)
        Me.pnlFreeMessage.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Global.ixsaVex.My.Resources.Resources.Alert
        Me.PictureBox1.Image = Global.ixsaVex.My.Resources.Resources.Alert
        Me.PictureBox1.InitialImage = Global.ixsaVex.My.Resources.Resources.Alert
        Me.PictureBox1.Location = New System.Drawing.Point(23, 46)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Firebrick
        Me.Label1.Location = New System.Drawing.Point(93, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(374, 22)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Upgrade to PRO+ and start using Templates"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(93, 90)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(150, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPurchase
        '
        Me.btnPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchase.Location = New System.Drawing.Point(304, 90)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(150, 23)
        Me.btnPurchase.TabIndex = 4
        Me.btnPurchase.Text = "Upgrade Now"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'lblThanks
        '
        Me.lblThanks.AutoSize = True
        Me.lblThanks.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThanks.Location = New System.Drawing.Point(93, 22)
        Me.lblThanks.Name = "lblThanks"
        Me.lblThanks.Size = New System.Drawing.Size(341, 18)
        Me.lblThanks.TabIndex = 1
        Me.lblThanks.Text = "Templates are not available in the PRO version"
        '
        'UpgradeToProPlus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.ClientSize = New System.Drawing.Size(500, 145)
        Me.Controls.Add(Me.pnlFreeMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(500, 145)
        Me.MinimumSize = New System.Drawing.Size(500, 145)
        Me.Name = "UpgradeToProPlus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GetLicense"
        Me.TopMost = True
        Me.pnlFreeMessage.ResumeLayout(False)
        Me.pnlFreeMessage.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFreeMessage As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents lblThanks As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
