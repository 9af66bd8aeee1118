Partial Class Display2B
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Display2B))
        Me.DisplayBrowser2 = New System.Windows.Forms.WebBrowser
        Me.AxShockwaveFlash1 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.AxWindowsMediaPlayer2 = New AxWMPLib.AxWindowsMediaPlayer
        Me.pbShowPlaylistPicture2 = New System.Windows.Forms.PictureBox
        Me.DisplayPanelB = New System.Windows.Forms.Panel
        Me.AxShockwaveFlash2 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.pbShowPlaylistPicture3 = New System.Windows.Forms.PictureBox
        Me.DisplayPanelB_BG = New System.Windows.Forms.Panel
        Me.AxShockwaveFlash3 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.pbDPText = New System.Windows.Forms.PictureBox
        Me.pbDPLogo = New System.Windows.Forms.PictureBox
        Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FreeDemoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DisplayBrowser3 = New System.Windows.Forms.WebBrowser
        Me.LiteTextTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DisplayPanelC = New System.Windows.Forms.Panel
        Me.AxWindowsMediaPlayer3 = New AxWMPLib.AxWindowsMediaPlayer
        Me.AxWindowsMediaPlayer4 = New AxWMPLib.AxWindowsMediaPlayer
        Me.AxShockwaveFlash4 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.pbShowPlaylistPicture4 = New System.Windows.Forms.PictureBox
        Me.DisplayPanelD_BG = New System.Windows.Forms.Panel
        Me.DisplayPanelD = New System.Windows.Forms.Panel
        Me.DisplayBrowser4 = New System.Windows.Forms.WebBrowser
        Me.DisplayPanelA_BG = New System.Windows.Forms.Panel
        Me.DisplayPanelA = New System.Windows.Forms.Panel
        Me.DisplayBrowser1 = New System.Windows.Forms.WebBrowser
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.pbShowPlaylistPicture = New System.Windows.Forms.PictureBox
        Me.DisplayTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.DPLogoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DPLogoPositionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DisplayPanelC_BG = New System.Windows.Forms.Panel
        Me.lblNoContent = New System.Windows.Forms.Label
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelB.SuspendLayout()
        CType(Me.AxShockwaveFlash2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelB_BG.SuspendLayout()
        CType(Me.AxShockwaveFlash3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDPText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDPLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelC.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxShockwaveFlash4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelD_BG.SuspendLayout()
        Me.DisplayPanelD.SuspendLayout()
        Me.DisplayPanelA_BG.SuspendLayout()
        Me.DisplayPanelA.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelC_BG.SuspendLayout()
        Me.SuspendLayout()
        '
        'DisplayBrowser2
        '
        Me.DisplayBrowser2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser2.Location = New System.Drawing.Point(5, 340)
        Me.DisplayBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser2.Name = "DisplayBrowser2"
        Me.DisplayBrowser2.Size = New System.Drawing.Size(200, 100)
        Me.DisplayBrowser2.TabIndex = 12
        '
        'AxShockwaveFlash1
        '
        Me.AxShockwaveFlash1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash1.Enabled = True
        Me.AxShockwaveFlash1.Location = New System.Drawing.Point(5, 10)
        Me.AxShockwaveFlash1.Name = "AxShockwaveFlash1"
        Me.AxShockwaveFlash1.OcxState = CType(resources.GetObject("AxShockwaveFlash1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash1.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash1.TabIndex = 6
        '
        'AxWindowsMediaPlayer2
        '
        Me.AxWindowsMediaPlayer2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer2.Enabled = True
        Me.AxWindowsMediaPlayer2.Location = New System.Drawing.Point(5, 230)
        Me.AxWindowsMediaPlayer2.Name = "AxWindowsMediaPlayer2"
        Me.AxWindowsMediaPlayer2.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer2.Size = New System.Drawing.Size(200, 100)
        Me.AxWindowsMediaPlayer2.TabIndex = 11
        '
        'pbShowPlaylistPicture2
        '
        Me.pbShowPlaylistPicture2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture2.BackColor = System.Drawing.Color.Black
        Me.pbShowPlaylistPicture2.Location = New System.Drawing.Point(5, 120)
        Me.pbShowPlaylistPicture2.Name = "pbShowPlaylistPicture2"
        Me.pbShowPlaylistPicture2.Size = New System.Drawing.Size(200, 100)
        Me.pbShowPlaylistPicture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture2.TabIndex = 10
        Me.pbShowPlaylistPicture2.TabStop = False
        '
        'DisplayPanelB
        '
        Me.DisplayPanelB.BackColor = System.Drawing.Color.Black
        Me.DisplayPanelB.Controls.Add(Me.DisplayBrowser2)
        Me.DisplayPanelB.Controls.Add(Me.AxWindowsMediaPlayer2)
        Me.DisplayPanelB.Controls.Add(Me.pbShowPlaylistPicture2)
        Me.DisplayPanelB.Controls.Add(Me.AxShockwaveFlash2)
        Me.DisplayPanelB.Location = New System.Drawing.Point(5, 5)
        Me.DisplayPanelB.Name = "DisplayPanelB"
        Me.DisplayPanelB.Size = New System.Drawing.Size(210, 450)
        Me.DisplayPanelB.TabIndex = 15
        '
        'AxShockwaveFlash2
        '
        Me.AxShockwaveFlash2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash2.Enabled = True
        Me.AxShockwaveFlash2.Location = New System.Drawing.Point(5, 10)
        Me.AxShockwaveFlash2.Name = "AxShockwaveFlash2"
        Me.AxShockwaveFlash2.OcxState = CType(resources.GetObject("AxShockwaveFlash2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash2.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash2.TabIndex = 6
        '
        'pbShowPlaylistPicture3
        '
        Me.pbShowPlaylistPicture3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture3.BackColor = System.Drawing.Color.Black
        Me.pbShowPlaylistPicture3.Location = New System.Drawing.Point(5, 120)
        Me.pbShowPlaylistPicture3.Name = "pbShowPlaylistPicture3"
        Me.pbShowPlaylistPicture3.Size = New System.Drawing.Size(200, 100)
        Me.pbShowPlaylistPicture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture3.TabIndex = 10
        Me.pbShowPlaylistPicture3.TabStop = False
        '
        'DisplayPanelB_BG
        '
        Me.DisplayPanelB_BG.BackColor = System.Drawing.Color.Red
        Me.DisplayPanelB_BG.Controls.Add(Me.DisplayPanelB)
        Me.DisplayPanelB_BG.Location = New System.Drawing.Point(230, 1)
        Me.DisplayPanelB_BG.Name = "DisplayPanelB_BG"
        Me.DisplayPanelB_BG.Size = New System.Drawing.Size(220, 460)
        Me.DisplayPanelB_BG.TabIndex = 36
        '
        'AxShockwaveFlash3
        '
        Me.AxShockwaveFlash3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash3.Enabled = True
        Me.AxShockwaveFlash3.Location = New System.Drawing.Point(5, 10)
        Me.AxShockwaveFlash3.Name = "AxShockwaveFlash3"
        Me.AxShockwaveFlash3.OcxState = CType(resources.GetObject("AxShockwaveFlash3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash3.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash3.TabIndex = 6
        '
        'pbDPText
        '
        Me.pbDPText.ErrorImage = My.Resources.Resources.ixsaVex_PRO_Text_A
        Me.pbDPText.Image = My.Resources.Resources.ixsaVex_PRO_Text_A
        Me.pbDPText.InitialImage = My.Resources.Resources.ixsaVex_PRO_Text_A
        Me.pbDPText.Location = New System.Drawing.Point(250, 526)
        Me.pbDPText.Name = "pbDPText"
        Me.pbDPText.Size = New System.Drawing.Size(173, 25)
        Me.pbDPText.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDPText.TabIndex = 41
        Me.pbDPText.TabStop = False
        '
        'pbDPLogo
        '
        Me.pbDPLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbDPLogo.ErrorImage = My.Resources.Resources.ixsaVex_PRO
        Me.pbDPLogo.Image = My.Resources.Resources.ixsaVex_PRO
        Me.pbDPLogo.InitialImage = My.Resources.Resources.ixsaVex_PRO
        Me.pbDPLogo.Location = New System.Drawing.Point(250, 471)
        Me.pbDPLogo.Name = "pbDPLogo"
        Me.pbDPLogo.Size = New System.Drawing.Size(173, 50)
        Me.pbDPLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDPLogo.TabIndex = 40
        Me.pbDPLogo.TabStop = False
        '
        'DisplayTimer
        '
        Me.DisplayTimer.Interval = 10000
        '
        'DisplayBrowser3
        '
        Me.DisplayBrowser3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser3.Location = New System.Drawing.Point(5, 340)
        Me.DisplayBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser3.Name = "DisplayBrowser3"
        Me.DisplayBrowser3.Size = New System.Drawing.Size(200, 100)
        Me.DisplayBrowser3.TabIndex = 12
        '
        'LiteTextTimer
        '
        Me.LiteTextTimer.Interval = 10000
        '
        'DisplayPanelC
        '
        Me.DisplayPanelC.BackColor = System.Drawing.Color.Black
        Me.DisplayPanelC.Controls.Add(Me.DisplayBrowser3)
        Me.DisplayPanelC.Controls.Add(Me.AxWindowsMediaPlayer3)
        Me.DisplayPanelC.Controls.Add(Me.pbShowPlaylistPicture3)
        Me.DisplayPanelC.Controls.Add(Me.AxShockwaveFlash3)
        Me.DisplayPanelC.Location = New System.Drawing.Point(5, 5)
        Me.DisplayPanelC.Name = "DisplayPanelC"
        Me.DisplayPanelC.Size = New System.Drawing.Size(210, 450)
        Me.DisplayPanelC.TabIndex = 16
        '
        'AxWindowsMediaPlayer3
        '
        Me.AxWindowsMediaPlayer3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer3.Enabled = True
        Me.AxWindowsMediaPlayer3.Location = New System.Drawing.Point(5, 230)
        Me.AxWindowsMediaPlayer3.Name = "AxWindowsMediaPlayer3"
        Me.AxWindowsMediaPlayer3.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer3.Size = New System.Drawing.Size(200, 100)
        Me.AxWindowsMediaPlayer3.TabIndex = 11
        '
        'AxWindowsMediaPlayer4
        '
        Me.AxWindowsMediaPlayer4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer4.Enabled = True
        Me.AxWindowsMediaPlayer4.Location = New System.Drawing.Point(5, 230)
        Me.AxWindowsMediaPlayer4.Name = "AxWindowsMediaPlayer4"
        Me.AxWindowsMediaPlayer4.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer4.Size = New System.Drawing.Size(200, 100)
        Me.AxWindowsMediaPlayer4.TabIndex = 11
        '
        'AxShockwaveFlash4
        '
        Me.AxShockwaveFlash4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash4.Enabled = True
        Me.AxShockwaveFlash4.Location = New System.Drawing.Point(5, 10)
        Me.AxShockwaveFlash4.Name = "AxShockwaveFlash4"
        Me.AxShockwaveFlash4.OcxState = CType(resources.GetObject("AxShockwaveFlash4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash4.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash4.TabIndex = 6
        '
        'pbShowPlaylistPicture4
        '
        Me.pbShowPlaylistPicture4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture4.BackColor = System.Drawing.Color.Black
        Me.pbShowPlaylistPicture4.Location = New System.Drawing.Point(5, 120)
        Me.pbShowPlaylistPicture4.Name = "pbShowPlaylistPicture4"
        Me.pbShowPlaylistPicture4.Size = New System.Drawing.Size(200, 100)
        Me.pbShowPlaylistPicture4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture4.TabIndex = 10
        Me.pbShowPlaylistPicture4.TabStop = False
        '
        'DisplayPanelD_BG
        '
        Me.DisplayPanelD_BG.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.DisplayPanelD_BG.Controls.Add(Me.DisplayPanelD)
        Me.DisplayPanelD_BG.Location = New System.Drawing.Point(680, 1)
        Me.DisplayPanelD_BG.Name = "DisplayPanelD_BG"
        Me.DisplayPanelD_BG.Size = New System.Drawing.Size(220, 460)
        Me.DisplayPanelD_BG.TabIndex = 38
        '
        'DisplayPanelD
        '
        Me.DisplayPanelD.BackColor = System.Drawing.Color.Black
        Me.DisplayPanelD.Controls.Add(Me.DisplayBrowser4)
        Me.DisplayPanelD.Controls.Add(Me.AxWindowsMediaPlayer4)
        Me.DisplayPanelD.Controls.Add(Me.pbShowPlaylistPicture4)
        Me.DisplayPanelD.Controls.Add(Me.AxShockwaveFlash4)
        Me.DisplayPanelD.Location = New System.Drawing.Point(5, 5)
        Me.DisplayPanelD.Name = "DisplayPanelD"
        Me.DisplayPanelD.Size = New System.Drawing.Size(210, 450)
        Me.DisplayPanelD.TabIndex = 17
        '
        'DisplayBrowser4
        '
        Me.DisplayBrowser4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser4.Location = New System.Drawing.Point(5, 340)
        Me.DisplayBrowser4.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser4.Name = "DisplayBrowser4"
        Me.DisplayBrowser4.Size = New System.Drawing.Size(200, 100)
        Me.DisplayBrowser4.TabIndex = 12
        '
        'DisplayPanelA_BG
        '
        Me.DisplayPanelA_BG.BackColor = System.Drawing.Color.Yellow
        Me.DisplayPanelA_BG.Controls.Add(Me.DisplayPanelA)
        Me.DisplayPanelA_BG.Location = New System.Drawing.Point(5, 1)
        Me.DisplayPanelA_BG.Name = "DisplayPanelA_BG"
        Me.DisplayPanelA_BG.Size = New System.Drawing.Size(220, 460)
        Me.DisplayPanelA_BG.TabIndex = 35
        '
        'DisplayPanelA
        '
        Me.DisplayPanelA.BackColor = System.Drawing.Color.Black
        Me.DisplayPanelA.Controls.Add(Me.DisplayBrowser1)
        Me.DisplayPanelA.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.DisplayPanelA.Controls.Add(Me.pbShowPlaylistPicture)
        Me.DisplayPanelA.Controls.Add(Me.AxShockwaveFlash1)
        Me.DisplayPanelA.Location = New System.Drawing.Point(5, 5)
        Me.DisplayPanelA.Name = "DisplayPanelA"
        Me.DisplayPanelA.Size = New System.Drawing.Size(210, 450)
        Me.DisplayPanelA.TabIndex = 14
        '
        'DisplayBrowser1
        '
        Me.DisplayBrowser1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser1.Location = New System.Drawing.Point(5, 340)
        Me.DisplayBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser1.Name = "DisplayBrowser1"
        Me.DisplayBrowser1.Size = New System.Drawing.Size(200, 100)
        Me.DisplayBrowser1.TabIndex = 9
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(5, 230)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(200, 100)
        Me.AxWindowsMediaPlayer1.TabIndex = 11
        '
        'pbShowPlaylistPicture
        '
        Me.pbShowPlaylistPicture.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture.Location = New System.Drawing.Point(5, 120)
        Me.pbShowPlaylistPicture.Name = "pbShowPlaylistPicture"
        Me.pbShowPlaylistPicture.Size = New System.Drawing.Size(200, 100)
        Me.pbShowPlaylistPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture.TabIndex = 10
        Me.pbShowPlaylistPicture.TabStop = False
        '
        'DPLogoTimer
        '
        Me.DPLogoTimer.Enabled = True
        Me.DPLogoTimer.Interval = 10000
        '
        'DPLogoPositionTimer
        '
        Me.DPLogoPositionTimer.Enabled = True
        Me.DPLogoPositionTimer.Interval = 120000
        '
        'DisplayPanelC_BG
        '
        Me.DisplayPanelC_BG.BackColor = System.Drawing.Color.Lime
        Me.DisplayPanelC_BG.Controls.Add(Me.DisplayPanelC)
        Me.DisplayPanelC_BG.Location = New System.Drawing.Point(455, 1)
        Me.DisplayPanelC_BG.Name = "DisplayPanelC_BG"
        Me.DisplayPanelC_BG.Size = New System.Drawing.Size(220, 460)
        Me.DisplayPanelC_BG.TabIndex = 37
        '
        'lblNoContent
        '
        Me.lblNoContent.AutoSize = True
        Me.lblNoContent.BackColor = System.Drawing.Color.Black
        Me.lblNoContent.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoContent.ForeColor = System.Drawing.Color.Yellow
        Me.lblNoContent.Location = New System.Drawing.Point(200, 200)
        Me.lblNoContent.Name = "lblNoContent"
        Me.lblNoContent.Size = New System.Drawing.Size(309, 23)
        Me.lblNoContent.TabIndex = 42
        Me.lblNoContent.Text = "No Content available for display"
        Me.lblNoContent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNoContent.Visible = False
        '
        'Display2B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(950, 625)
        Me.Controls.Add(Me.lblNoContent)
        Me.Controls.Add(Me.DisplayPanelB_BG)
        Me.Controls.Add(Me.pbDPText)
        Me.Controls.Add(Me.pbDPLogo)
        Me.Controls.Add(Me.DisplayPanelD_BG)
        Me.Controls.Add(Me.DisplayPanelA_BG)
        Me.Controls.Add(Me.DisplayPanelC_BG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Display2B"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Display2B"
        Me.TopMost = True
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelB.ResumeLayout(False)
        CType(Me.AxShockwaveFlash2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelB_BG.ResumeLayout(False)
        CType(Me.AxShockwaveFlash3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDPText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDPLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelC.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxShockwaveFlash4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelD_BG.ResumeLayout(False)
        Me.DisplayPanelD.ResumeLayout(False)
        Me.DisplayPanelA_BG.ResumeLayout(False)
        Me.DisplayPanelA.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelC_BG.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DisplayBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
End Class
