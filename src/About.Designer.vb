<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.llblWebsite = New System.Windows.Forms.LinkLabel
        Me.LblRegisteredEmail = New System.Windows.Forms.Label
        Me.lblLicense = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblDDSM = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnUnregisterFreeDemo = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'llblWebsite
        '
        Me.llblWebsite.AutoSize = True
        Me.llblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.llblWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llblWebsite.LinkColor = System.Drawing.Color.Black
        Me.llblWebsite.Location = New System.Drawing.Point(125, 109)
        Me.llblWebsite.Name = "llblWebsite"
        Me.llblWebsite.Size = New System.Drawing.Size(123, 15)
        Me.llblWebsite.TabIndex = 12
        Me.llblWebsite.TabStop = True
        Me.llblWebsite.Text = "www.ixsaVex.example"
        '
        'LblRegisteredEmail
        '
        Me.LblRegisteredEmail.AutoSize = True
        Me.LblRegisteredEmail.BackColor = System.Drawing.Color.Transparent
        Me.LblRegisteredEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegisteredEmail.Location = New System.Drawing.Point(125, 220)
        Me.LblRegisteredEmail.Name = "LblRegisteredEmail"
        Me.LblRegisteredEmail.Size = New System.Drawing.Size(164, 15)
        Me.LblRegisteredEmail.TabIndex = 11
        Me.LblRegisteredEmail.Text = "This product is not registered"
        '
        'lblLicense
        '
        Me.lblLicense.AutoSize = True
        Me.lblLicense.BackColor = System.Drawing.Color.Transparent
        Me.lblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.Location = New System.Drawing.Point(125, 243)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(111, 15)
        Me.lblLicense.TabIndex = 10
        Me.lblLicense.Text = "License Key: FREE"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(125, 86)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(360, 15)
        Me.lblCopyright.TabIndex = 9
        Me.lblCopyright.Text = "© 2010 ixsaVex, A division of GardeTro, Inc. All rights reserved."
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(125, 63)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(68, 15)
        Me.lblVersion.TabIndex = 8
        Me.lblVersion.Text = "Version 4.32"
        '
        'lblDDSM
        '
        Me.lblDDSM.AutoSize = True
        Me.lblDDSM.BackColor = System.Drawing.Color.Transparent
        Me.lblDDSM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDSM.Location = New System.Drawing.Point(125, 31)
        Me.lblDDSM.Name = "lblDDSM"
        Me.lblDDSM.Size = New System.Drawing.Size(346, 24)
        Me.lblDDSM.TabIndex = 7
        Me.lblDDSM.Text = "ixsaVex Digital Signage Manager"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(415, 265)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 13
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnUnregisterFreeDemo
        '
        Me.btnUnregisterFreeDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnregisterFreeDemo.Location = New System.Drawing.Point(125, 265)
        Me.btnUnregisterFreeDemo.Name = "btnUnregisterFreeDemo"
        Me.btnUnregisterFreeDemo.Size = New System.Drawing.Size(150, 23)
        Me.btnUnregisterFreeDemo.TabIndex = 14
        Me.btnUnregisterFreeDemo.Text = "Unregister Free Trial"
        Me.btnUnregisterFreeDemo.UseVisualStyleBackColor = True
        Me.btnUnregisterFreeDemo.Visible = False
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.ixsaVex.My.Resources.Resources.About
        Me.ClientSize = New System.Drawing.Size(503, 314)
        Me.Controls.Add(Me.btnUnregisterFreeDemo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.llblWebsite)
        Me.Controls.Add(Me.LblRegisteredEmail)
        Me.Controls.Add(Me.lblLicense)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblDDSM)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents llblWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents LblRegisteredEmail As System.Windows.Forms.Label
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblDDSM As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnUnregisterFreeDemo As System.Windows.Forms.Button
End Class
