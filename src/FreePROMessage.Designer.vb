<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FreePROMessage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FreePROMessage))
        Me.pnlFreeMessage = New System.Windows.Forms.Panel
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnFree = New System.Windows.Forms.Button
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
        Me.pnlFreeMessage.Controls.Add(Me.lblInfo)
        Me.pnlFreeMessage.Controls.Add(Me.btnFree)
        Me.pnlFreeMessage.Controls.Add(Me.btnPurchase)
        Me.pnlFreeMessage.Controls.Add(Me.llFeatureList)
        Me.pnlFreeMessage.Controls.Add(Me.lblThanks)
        Me.pnlFreeMessage.Controls.Add(Me.pbdoPubLogo)
        Me.pnlFreeMessage.Location = New System.Drawing.Point(5, 5)
        Me.pnlFreeMessage.Name = "pnlFreeMessage"
        Me.pnlFreeMessage.Size = New System.Drawing.Size(590, 625)
        Me.pnlFreeMessage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(20, 172)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(551, 384)
        Me.lblInfo.TabIndex = 6
        Me.lblInfo.Text = resources.GetString("lblInfo.Text")
        '
        'btnFree
        '
        Me.btnFree.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFree.Location = New System.Drawing.Point(320, 591)
        Me.btnFree.Name = "btnFree"
        Me.btnFree.Size = New System.Drawing.Size(250, 23)
        Me.btnFree.TabIndex = 5
        Me.btnFree.Text = "Continue using Free PRO"
        Me.btnFree.UseVisualStyleBackColor = True
        '
        'btnPurchase
        '
        Me.btnPurchase.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchase.Location = New System.Drawing.Point(20, 591)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(250, 23)
        Me.btnPurchase.TabIndex = 4
        Me.btnPurchase.Text = "I am ready to upgrade now"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'llFeatureList
        '
        Me.llFeatureList.AutoSize = True
        Me.llFeatureList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llFeatureList.LinkColor = System.Drawing.Color.Red
        Me.llFeatureList.Location = New System.Drawing.Point(20, 570)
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
        Me.lblThanks.Location = New System.Drawing.Point(63, 140)
        Me.lblThanks.Name = "lblThanks"
        Me.lblThanks.Size = New System.Drawing.Size(464, 22)
        Me.lblThanks.TabIndex = 1
        Me.lblThanks.Text = "ixsaVex Digital Signage Manager - Free PRO Edition"
        '
        'pbdoPubLogo
        '
        Me.pbdoPubLogo.Image = My.Resources.ixsavex_logo_H1501
        Me.pbdoPubLogo.InitialImage = My.Resources.ixsavex_logo_H1501
        Me.pbdoPubLogo.Location = New System.Drawing.Point(100, 14)
        Me.pbdoPubLogo.Name = "pbdoPubLogo"
        Me.pbdoPubLogo.Size = New System.Drawing.Size(400, 116)
        Me.pbdoPubLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbdoPubLogo.TabIndex = 0
        Me.pbdoPubLogo.TabStop = False
        '
        'FreePROMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(600, 635)
        Me.Controls.Add(Me.pnlFreeMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FreePROMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FreeMessage"
        Me.TopMost = True
        Me.pnlFreeMessage.ResumeLayout(False)
        Me.pnlFreeMessage.PerformLayout()
        CType(Me.pbdoPubLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFreeMessage As System.Windows.Forms.Panel
    Friend WithEvents pbdoPubLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblThanks As System.Windows.Forms.Label
    Friend WithEvents btnFree As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents llFeatureList As System.Windows.Forms.LinkLabel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
End Class
