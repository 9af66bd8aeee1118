Partial Class DemoDisplay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DemoDisplay))
        Me.DemoSplitContainer = New System.Windows.Forms.SplitContainer
        Me.DisplayPanelD_BG = New System.Windows.Forms.Panel
        Me.DisplayPanelD = New System.Windows.Forms.Panel
        Me.DisplayBrowser4 = New System.Windows.Forms.WebBrowser
        Me.AxWindowsMediaPlayer4 = New AxWMPLib.AxWindowsMediaPlayer
        Me.pbShowPlaylistPicture4 = New System.Windows.Forms.PictureBox
        Me.AxShockwaveFlash4 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.DisplayPanelC_BG = New System.Windows.Forms.Panel
        Me.DisplayPanelC = New System.Windows.Forms.Panel
        Me.DisplayBrowser3 = New System.Windows.Forms.WebBrowser
        Me.AxWindowsMediaPlayer3 = New AxWMPLib.AxWindowsMediaPlayer
        Me.pbShowPlaylistPicture3 = New System.Windows.Forms.PictureBox
        Me.AxShockwaveFlash3 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.DisplayPanelB_BG = New System.Windows.Forms.Panel
        Me.DisplayPanelB = New System.Windows.Forms.Panel
        Me.DisplayBrowser2 = New System.Windows.Forms.WebBrowser
        Me.AxWindowsMediaPlayer2 = New AxWMPLib.AxWindowsMediaPlayer
        Me.pbShowPlaylistPicture2 = New System.Windows.Forms.PictureBox
        Me.AxShockwaveFlash2 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.DisplayPanelA_BG = New System.Windows.Forms.Panel
        Me.DisplayPanelA = New System.Windows.Forms.Panel
        Me.DisplayBrowser1 = New System.Windows.Forms.WebBrowser
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.pbShowPlaylistPicture = New System.Windows.Forms.PictureBox
        Me.AxShockwaveFlash1 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.btnClose = New System.Windows.Forms.Button
        Me.DemoSplitContainer.Panel1.SuspendLayout()
        Me.DemoSplitContainer.Panel2.SuspendLayout()
        Me.DemoSplitContainer.SuspendLayout()
        Me.DisplayPanelD_BG.SuspendLayout()
        Me.DisplayPanelD.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxShockwaveFlash4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelC_BG.SuspendLayout()
        Me.DisplayPanelC.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxShockwaveFlash3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelB_BG.SuspendLayout()
        Me.DisplayPanelB.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxShockwaveFlash2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayPanelA_BG.SuspendLayout()
        Me.DisplayPanelA.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbShowPlaylistPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DemoSplitContainer
        '
        Me.DemoSplitContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DemoSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DemoSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.DemoSplitContainer.Name = "DemoSplitContainer"
        Me.DemoSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'DemoSplitContainer.Panel1
        '
        Me.DemoSplitContainer.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.DemoSplitContainer.Panel1.Controls.Add(Me.DisplayPanelD_BG)
        Me.DemoSplitContainer.Panel1.Controls.Add(Me.DisplayPanelC_BG)
        Me.DemoSplitContainer.Panel1.Controls.Add(Me.DisplayPanelB_BG)
        Me.DemoSplitContainer.Panel1.Controls.Add(Me.DisplayPanelA_BG)
        Me.DemoSplitContainer.Panel1MinSize = 360
        '
        'DemoSplitContainer.Panel2
        '
        Me.DemoSplitContainer.Panel2.BackColor = System.Drawing.Color.Black
        Me.DemoSplitContainer.Panel2.Controls.Add(Me.btnClose)
        Me.DemoSplitContainer.Size = New System.Drawing.Size(640, 400)
        Me.DemoSplitContainer.SplitterDistance = 360
        Me.DemoSplitContainer.TabIndex = 0
        '
        'DisplayPanelD_BG
        '
        Me.DisplayPanelD_BG.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.DisplayPanelD_BG.Controls.Add(Me.DisplayPanelD)
        Me.DisplayPanelD_BG.Location = New System.Drawing.Point(480, 0)
        Me.DisplayPanelD_BG.Name = "DisplayPanelD_BG"
        Me.DisplayPanelD_BG.Size = New System.Drawing.Size(160, 360)
        Me.DisplayPanelD_BG.TabIndex = 22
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
        Me.DisplayPanelD.Size = New System.Drawing.Size(150, 350)
        Me.DisplayPanelD.TabIndex = 17
        '
        'DisplayBrowser4
        '
        Me.DisplayBrowser4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser4.Location = New System.Drawing.Point(-10, 270)
        Me.DisplayBrowser4.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser4.Name = "DisplayBrowser4"
        Me.DisplayBrowser4.Size = New System.Drawing.Size(170, 90)
        Me.DisplayBrowser4.TabIndex = 12
        '
        'AxWindowsMediaPlayer4
        '
        Me.AxWindowsMediaPlayer4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer4.Enabled = True
        Me.AxWindowsMediaPlayer4.Location = New System.Drawing.Point(-10, 175)
        Me.AxWindowsMediaPlayer4.Name = "AxWindowsMediaPlayer4"
        Me.AxWindowsMediaPlayer4.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer4.Size = New System.Drawing.Size(170, 90)
        Me.AxWindowsMediaPlayer4.TabIndex = 11
        '
        'pbShowPlaylistPicture4
        '
        Me.pbShowPlaylistPicture4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture4.BackColor = System.Drawing.Color.Black
        Me.pbShowPlaylistPicture4.Location = New System.Drawing.Point(-10, 80)
        Me.pbShowPlaylistPicture4.Name = "pbShowPlaylistPicture4"
        Me.pbShowPlaylistPicture4.Size = New System.Drawing.Size(170, 90)
        Me.pbShowPlaylistPicture4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture4.TabIndex = 10
        Me.pbShowPlaylistPicture4.TabStop = False
        '
        'AxShockwaveFlash4
        '
        Me.AxShockwaveFlash4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash4.Enabled = True
        Me.AxShockwaveFlash4.Location = New System.Drawing.Point(-10, -15)
        Me.AxShockwaveFlash4.Name = "AxShockwaveFlash4"
        Me.AxShockwaveFlash4.OcxState = CType(resources.GetObject("AxShockwaveFlash4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash4.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash4.TabIndex = 6
        '
        'DisplayPanelC_BG
        '
        Me.DisplayPanelC_BG.BackColor = System.Drawing.Color.Lime
        Me.DisplayPanelC_BG.Controls.Add(Me.DisplayPanelC)
        Me.DisplayPanelC_BG.Location = New System.Drawing.Point(320, 0)
        Me.DisplayPanelC_BG.Name = "DisplayPanelC_BG"
        Me.DisplayPanelC_BG.Size = New System.Drawing.Size(160, 360)
        Me.DisplayPanelC_BG.TabIndex = 21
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
        Me.DisplayPanelC.Size = New System.Drawing.Size(150, 350)
        Me.DisplayPanelC.TabIndex = 16
        '
        'DisplayBrowser3
        '
        Me.DisplayBrowser3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser3.Location = New System.Drawing.Point(-10, 270)
        Me.DisplayBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser3.Name = "DisplayBrowser3"
        Me.DisplayBrowser3.Size = New System.Drawing.Size(170, 90)
        Me.DisplayBrowser3.TabIndex = 12
        '
        'AxWindowsMediaPlayer3
        '
        Me.AxWindowsMediaPlayer3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer3.Enabled = True
        Me.AxWindowsMediaPlayer3.Location = New System.Drawing.Point(-10, 175)
        Me.AxWindowsMediaPlayer3.Name = "AxWindowsMediaPlayer3"
        Me.AxWindowsMediaPlayer3.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer3.Size = New System.Drawing.Size(170, 90)
        Me.AxWindowsMediaPlayer3.TabIndex = 11
        '
        'pbShowPlaylistPicture3
        '
        Me.pbShowPlaylistPicture3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture3.BackColor = System.Drawing.Color.Black
        Me.pbShowPlaylistPicture3.Location = New System.Drawing.Point(-10, 80)
        Me.pbShowPlaylistPicture3.Name = "pbShowPlaylistPicture3"
        Me.pbShowPlaylistPicture3.Size = New System.Drawing.Size(170, 90)
        Me.pbShowPlaylistPicture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture3.TabIndex = 10
        Me.pbShowPlaylistPicture3.TabStop = False
        '
        'AxShockwaveFlash3
        '
        Me.AxShockwaveFlash3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash3.Enabled = True
        Me.AxShockwaveFlash3.Location = New System.Drawing.Point(-10, -15)
        Me.AxShockwaveFlash3.Name = "AxShockwaveFlash3"
        Me.AxShockwaveFlash3.OcxState = CType(resources.GetObject("AxShockwaveFlash3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash3.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash3.TabIndex = 6
        '
        'DisplayPanelB_BG
        '
        Me.DisplayPanelB_BG.BackColor = System.Drawing.Color.Red
        Me.DisplayPanelB_BG.Controls.Add(Me.DisplayPanelB)
        Me.DisplayPanelB_BG.Location = New System.Drawing.Point(160, 0)
        Me.DisplayPanelB_BG.Name = "DisplayPanelB_BG"
        Me.DisplayPanelB_BG.Size = New System.Drawing.Size(160, 360)
        Me.DisplayPanelB_BG.TabIndex = 20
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
        Me.DisplayPanelB.Size = New System.Drawing.Size(150, 350)
        Me.DisplayPanelB.TabIndex = 15
        '
        'DisplayBrowser2
        '
        Me.DisplayBrowser2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser2.Location = New System.Drawing.Point(-10, 270)
        Me.DisplayBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser2.Name = "DisplayBrowser2"
        Me.DisplayBrowser2.Size = New System.Drawing.Size(170, 90)
        Me.DisplayBrowser2.TabIndex = 12
        '
        'AxWindowsMediaPlayer2
        '
        Me.AxWindowsMediaPlayer2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer2.Enabled = True
        Me.AxWindowsMediaPlayer2.Location = New System.Drawing.Point(-10, 175)
        Me.AxWindowsMediaPlayer2.Name = "AxWindowsMediaPlayer2"
        Me.AxWindowsMediaPlayer2.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer2.Size = New System.Drawing.Size(170, 90)
        Me.AxWindowsMediaPlayer2.TabIndex = 11
        '
        'pbShowPlaylistPicture2
        '
        Me.pbShowPlaylistPicture2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture2.BackColor = System.Drawing.Color.Black
        Me.pbShowPlaylistPicture2.Location = New System.Drawing.Point(-10, 80)
        Me.pbShowPlaylistPicture2.Name = "pbShowPlaylistPicture2"
        Me.pbShowPlaylistPicture2.Size = New System.Drawing.Size(170, 90)
        Me.pbShowPlaylistPicture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture2.TabIndex = 10
        Me.pbShowPlaylistPicture2.TabStop = False
        '
        'AxShockwaveFlash2
        '
        Me.AxShockwaveFlash2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash2.Enabled = True
        Me.AxShockwaveFlash2.Location = New System.Drawing.Point(-10, -15)
        Me.AxShockwaveFlash2.Name = "AxShockwaveFlash2"
        Me.AxShockwaveFlash2.OcxState = CType(resources.GetObject("AxShockwaveFlash2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash2.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash2.TabIndex = 6
        '
        'DisplayPanelA_BG
        '
        Me.DisplayPanelA_BG.BackColor = System.Drawing.Color.Yellow
        Me.DisplayPanelA_BG.Controls.Add(Me.DisplayPanelA)
        Me.DisplayPanelA_BG.Location = New System.Drawing.Point(0, 0)
        Me.DisplayPanelA_BG.Name = "DisplayPanelA_BG"
        Me.DisplayPanelA_BG.Size = New System.Drawing.Size(160, 360)
        Me.DisplayPanelA_BG.TabIndex = 19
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
        Me.DisplayPanelA.Size = New System.Drawing.Size(150, 350)
        Me.DisplayPanelA.TabIndex = 14
        '
        'DisplayBrowser1
        '
        Me.DisplayBrowser1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DisplayBrowser1.Location = New System.Drawing.Point(-10, 270)
        Me.DisplayBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DisplayBrowser1.Name = "DisplayBrowser1"
        Me.DisplayBrowser1.Size = New System.Drawing.Size(170, 90)
        Me.DisplayBrowser1.TabIndex = 9
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(-10, 175)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(170, 90)
        Me.AxWindowsMediaPlayer1.TabIndex = 11
        '
        'pbShowPlaylistPicture
        '
        Me.pbShowPlaylistPicture.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbShowPlaylistPicture.Location = New System.Drawing.Point(-10, 80)
        Me.pbShowPlaylistPicture.Name = "pbShowPlaylistPicture"
        Me.pbShowPlaylistPicture.Size = New System.Drawing.Size(170, 90)
        Me.pbShowPlaylistPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbShowPlaylistPicture.TabIndex = 10
        Me.pbShowPlaylistPicture.TabStop = False
        '
        'AxShockwaveFlash1
        '
        Me.AxShockwaveFlash1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AxShockwaveFlash1.Enabled = True
        Me.AxShockwaveFlash1.Location = New System.Drawing.Point(-10, -15)
        Me.AxShockwaveFlash1.Name = "AxShockwaveFlash1"
        Me.AxShockwaveFlash1.OcxState = CType(resources.GetObject("AxShockwaveFlash1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash1.Size = New System.Drawing.Size(200, 100)
        Me.AxShockwaveFlash1.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(282, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'DemoDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.DemoSplitContainer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DemoDisplay"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DemoDisplay"
        Me.TopMost = True
        Me.DemoSplitContainer.Panel1.ResumeLayout(False)
        Me.DemoSplitContainer.Panel2.ResumeLayout(False)
        Me.DemoSplitContainer.ResumeLayout(False)
        Me.DisplayPanelD_BG.ResumeLayout(False)
        Me.DisplayPanelD.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxShockwaveFlash4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelC_BG.ResumeLayout(False)
        Me.DisplayPanelC.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxShockwaveFlash3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelB_BG.ResumeLayout(False)
        Me.DisplayPanelB.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxShockwaveFlash2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayPanelA_BG.ResumeLayout(False)
        Me.DisplayPanelA.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbShowPlaylistPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DemoSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DisplayPanelA_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelA As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
End Class
