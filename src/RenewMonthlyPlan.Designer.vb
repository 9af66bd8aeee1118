<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenewMonthlyPlan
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
        Me.pnlFreeMessage = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPurchase = New System.Windows.Forms.Button
        Me.lblThanks = New System.Windows.Forms.Label
        Me.pbdoPubLogo = New System.Windows.Forms.PictureBox
        Me.pnlFreeMessage.SuspendLayout()
        CType(Me.pbdoPubLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFreeMessage
        '
        Me.pnlFreeMessage.BackColor = System.Drawing.Color.White
        Me.pnlFreeMessage.Controls.Add(Me.Label1)
        Me.pnlFreeMessage.Controls.Add(Me.btnClose)
        Me.pnlFreeMessage.Controls.Add(Me.btnPurchase)
        Me.pnlFreeMessage.Controls.Add(Me.lblThanks)
        Me.pnlFreeMessage.Controls.Add(Me.pbdoPubLogo)
        Me.pnlFreeMessage.Location = New System.Drawing.Point(5, 5)
        Me.pnlFreeMessage.Name = "pnlFreeMessage"
        Me.pnlFreeMessage.Size = New System.Drawing.Size(590, 295)
        Me.pnlFreeMessage.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Crimson
        Me.Label1.Location = New System.Drawing.Point(131, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(328, 22)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Your Monthly Service Plan has expired"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(145, 256)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(300, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close Application and Renew later"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPurchase
        '
        Me.btnPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchase.Location = New System.Drawing.Point(145, 216)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(300, 23)
        Me.btnPurchase.TabIndex = 4
        Me.btnPurchase.Text = "Renew Monthly Service Plan Now"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'lblThanks
        '
        Me.lblThanks.AutoSize = True
        Me.lblThanks.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThanks.Location = New System.Drawing.Point(58, 144)
        Me.lblThanks.Name = "lblThanks"
        Me.lblThanks.Size = New System.Drawing.Size(475, 22)
        Me.lblThanks.TabIndex = 1
        Me.lblThanks.Text = "Thank you for using ixsaVex Digital Signage Manager"
        '
        'pbdoPubLogo
        '
        Me.pbdoPubLogo.Image = Global.ixsaVex.My.Resources.Resources.ixsavex_logo_H1501
        Me.pbdoPubLogo.InitialImage = Global.ixsaVex.My.Resources.Resources.ixsavex_logo_H1501
        Me.pbdoPubLogo.Location = New System.Drawing.Point(100, 16)
        Me.pbdoPubLogo.Name = "pbdoPubLogo"
        Me.pbdoPubLogo.Size = New System.Drawing.Size(400, 116)
        Me.pbdoPubLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbdoPubLogo.TabIndex = 0
        Me.pbdoPubLogo.TabStop = False
        '
        'RenewMonthlyPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(600, 306)
        Me.Controls.Add(Me.pnlFreeMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(600, 306)
        Me.MinimumSize = New System.Drawing.Size(600, 306)
        Me.Name = "RenewMonthlyPlan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GetLicense"
        Me.TopMost = True
        Me.pnlFreeMessage.ResumeLayout(False)
        Me.pnlFreeMessage.PerformLayout()
        CType(Me.pbdoPubLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFreeMessage As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents lblThanks As System.Windows.Forms.Label
    Friend WithEvents pbdoPubLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
