<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetLicense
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
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPurchase = New System.Windows.Forms.Button
        Me.llFeatureList = New System.Windows.Forms.LinkLabel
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
        Me.pnlFreeMessage.Controls.Add(Me.lblInfo)
        Me.pnlFreeMessage.Controls.Add(Me.btnClose)
        Me.pnlFreeMessage.Controls.Add(Me.btnPurchase)
        Me.pnlFreeMessage.Controls.Add(Me.llFeatureList)
        Me.pnlFreeMessage.Controls.Add(Me.lblThanks)
        Me.pnlFreeMessage.Controls.Add(Me.pbdoPubLogo)
        Me.pnlFreeMessage.Location = New System.Drawing.Point(5, 5)
        Me.pnlFreeMessage.Name = "pnlFreeMessage"
        Me.pnlFreeMessage.Size = New System.Drawing.Size(590, 320)
        Me.pnlFreeMessage.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(161, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 22)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "30 days Free Demo has expired"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(40, 210)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(510, 32)
        Me.lblInfo.TabIndex = 6
        Me.lblInfo.Text = "The 30 days Free Demo has expired. You may purchase a License Key and activate " & _
            vbCrLf & "the software, by clicking on the link below."
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(320, 282)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(250, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close Application"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPurchase
        '
        Me.btnPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchase.Location = New System.Drawing.Point(20, 282)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(250, 23)
        Me.btnPurchase.TabIndex = 4
        Me.btnPurchase.Text = "I am ready to purchase now"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'llFeatureList
        '
        Me.llFeatureList.AutoSize = True
        Me.llFeatureList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llFeatureList.LinkColor = System.Drawing.Color.Red
        Me.llFeatureList.Location = New System.Drawing.Point(20, 254)
        Me.llFeatureList.Name = "llFeatureList"
        Me.llFeatureList.Size = New System.Drawing.Size(109, 16)
        Me.llFeatureList.TabIndex = 3
        Me.llFeatureList.TabStop = True
        Me.llFeatureList.Text = "View Feature List"
        '
        'lblThanks
        '
        Me.lblThanks.AutoSize = True
        Me.lblThanks.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThanks.Location = New System.Drawing.Point(61, 142)
        Me.lblThanks.Name = "lblThanks"
        Me.lblThanks.Size = New System.Drawing.Size(479, 22)
        Me.lblThanks.TabIndex = 1
        Me.lblThanks.Text = "Thank you for trying ixsaVex Digital Signage Manager"
        '
        'pbdoPubLogo
        '
        Me.pbdoPubLogo.Image = My.Resources.Resources.ixsavex_logo_H1501
        Me.pbdoPubLogo.InitialImage = My.Resources.Resources.ixsavex_logo_H1501
        Me.pbdoPubLogo.Location = New System.Drawing.Point(100, 14)
        Me.pbdoPubLogo.Name = "pbdoPubLogo"
        Me.pbdoPubLogo.Size = New System.Drawing.Size(400, 116)
        Me.pbdoPubLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbdoPubLogo.TabIndex = 0
        Me.pbdoPubLogo.TabStop = False
        '
        'GetLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(600, 330)
        Me.Controls.Add(Me.pnlFreeMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(600, 330)
        Me.MinimumSize = New System.Drawing.Size(600, 330)
        Me.Name = "GetLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GetLicense"
        Me.TopMost = True
        Me.pnlFreeMessage.ResumeLayout(False)
        Me.pnlFreeMessage.PerformLayout()
        CType(Me.pbdoPubLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFreeMessage As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents llFeatureList As System.Windows.Forms.LinkLabel
    Friend WithEvents lblThanks As System.Windows.Forms.Label
    Friend WithEvents pbdoPubLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
