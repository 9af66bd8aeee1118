Partial Class EditContentEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditContentEdit))
        Me.pbUploadImage7.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage7.TabIndex = 9
        Me.pbUploadImage7.TabStop = False
        Me.AddInfo7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo7.Controls.Add(Me.lblItem7Line3Chars)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line2Chars)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line1Chars)
        Me.AddInfo7.Controls.Add(Me.lblPageTitleChars7H)
        Me.AddInfo7.Controls.Add(Me.tbPageTitle7)
        Me.AddInfo7.Controls.Add(Me.lblPageTitle7H)
        Me.AddInfo7.Controls.Add(Me.tbItem7Line3)
        Me.AddInfo7.Controls.Add(Me.tbItem7Line2)
        Me.AddInfo7.Controls.Add(Me.tbItem7Line1)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line3)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line2)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line1)
        Me.AddInfo7.Controls.Add(Me.lblAddInfo7Sec)
        Me.AddInfo7.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo7.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo7.Icon = CType(resources.GetObject("AddInfo7.Icon"), System.Drawing.Image)
        Me.AddInfo7.Name = "AddInfo7"
        Me.AddInfo7.Subtitle = "Provide details for Item # 7"
        Me.AddInfo7.Title = "Add Details For Item # 7"
        Me.AddInfo7.WizardColor = System.Drawing.Color.White
        '
        'lblItem7Line3Chars
        '
        Me.lblItem7Line3Chars.AutoSize = True
        Me.lblItem7Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem7Line3Chars.Name = "lblItem7Line3Chars"
        Me.lblItem7Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem7Line3Chars.TabIndex = 74
        Me.lblItem7Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem7Line2Chars
        '
        Me.lblItem7Line2Chars.AutoSize = True
        Me.lblItem7Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem7Line2Chars.Name = "lblItem7Line2Chars"
        Me.lblItem7Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem7Line2Chars.TabIndex = 73
        Me.lblItem7Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem7Line1Chars
        '
        Me.lblItem7Line1Chars.AutoSize = True
        Me.lblItem7Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem7Line1Chars.Name = "lblItem7Line1Chars"
        Me.lblItem7Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem7Line1Chars.TabIndex = 72
        Me.lblItem7Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars7H
        '
        Me.lblPageTitleChars7H.AutoSize = True
        Me.lblPageTitleChars7H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars7H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars7H.Name = "lblPageTitleChars7H"
        Me.lblPageTitleChars7H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars7H.TabIndex = 71
        Me.lblPageTitleChars7H.Text = "Max. 50 characters"
        '
        'tbPageTitle7
        '
        Me.tbPageTitle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle7.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle7.MaxLength = 50
        Me.tbPageTitle7.Name = "tbPageTitle7"
        Me.tbPageTitle7.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle7.TabIndex = 64
        '
        'lblPageTitle7H
        '
        Me.lblPageTitle7H.AutoSize = True
        Me.lblPageTitle7H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle7H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle7H.Name = "lblPageTitle7H"
        Me.lblPageTitle7H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle7H.TabIndex = 63
        Me.lblPageTitle7H.Text = "Page Title"
        '
        'tbItem7Line3
        '
        Me.tbItem7Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem7Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem7Line3.MaxLength = 75
        Me.tbItem7Line3.Name = "tbItem7Line3"
        Me.tbItem7Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem7Line3.TabIndex = 69
        '
        'tbItem7Line2
        '
        Me.tbItem7Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem7Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem7Line2.MaxLength = 75
        Me.tbItem7Line2.Name = "tbItem7Line2"
        Me.tbItem7Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem7Line2.TabIndex = 68
        '
        'tbItem7Line1
        '
        Me.tbItem7Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem7Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem7Line1.MaxLength = 75
        Me.tbItem7Line1.Name = "tbItem7Line1"
        Me.tbItem7Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem7Line1.TabIndex = 65
        '
        'lblItem7Line3
        '
        Me.lblItem7Line3.AutoSize = True
        Me.lblItem7Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem7Line3.Name = "lblItem7Line3"
        Me.lblItem7Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem7Line3.TabIndex = 70
        Me.lblItem7Line3.Text = "Item 7: Line 3"
        '
        'lblItem7Line2
        '
        Me.lblItem7Line2.AutoSize = True
        Me.lblItem7Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem7Line2.Name = "lblItem7Line2"
        Me.lblItem7Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem7Line2.TabIndex = 67
        Me.lblItem7Line2.Text = "Item 7: Line 2"
        '
        'lblItem7Line1
        '
        Me.lblItem7Line1.AutoSize = True
        Me.lblItem7Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem7Line1.Name = "lblItem7Line1"
        Me.lblItem7Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem7Line1.TabIndex = 66
        Me.lblItem7Line1.Text = "Item 7: Line 1"
        '
        'lblAddInfo7Sec
        '
        Me.lblAddInfo7Sec.AutoSize = True
        Me.lblAddInfo7Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo7Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo7Sec.Name = "lblAddInfo7Sec"
        Me.lblAddInfo7Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo7Sec.TabIndex = 35
        Me.lblAddInfo7Sec.Text = "Section A"
        '
        'UploadImage8
        '
        Me.UploadImage8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage8.Controls.Add(Me.lblUploadImage8Sec)
        Me.UploadImage8.Controls.Add(Me.btnUploadImage8H)
        Me.UploadImage8.Controls.Add(Me.pbUploadImage8)
        Me.UploadImage8.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage8.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage8.Icon = CType(resources.GetObject("UploadImage8.Icon"), System.Drawing.Image)
        Me.UploadImage8.Name = "UploadImage8"
        Me.UploadImage8.Subtitle = "Image to display for Item # 8"
        Me.UploadImage8.Title = "Upload Image For Item # 8"
        Me.UploadImage8.WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage8Sec
        '
        Me.lblUploadImage8Sec.AutoSize = True
        Me.lblUploadImage8Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage8Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage8Sec.Name = "lblUploadImage8Sec"
        Me.lblUploadImage8Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage8Sec.TabIndex = 35
        Me.lblUploadImage8Sec.Text = "Section A"
        '
        'btnUploadImage8H
        '
        Me.btnUploadImage8H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage8H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage8H.Name = "btnUploadImage8H"
        Me.btnUploadImage8H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage8H.TabIndex = 10
        Me.btnUploadImage8H.Text = "Upload Picture For Item # 8"
        Me.btnUploadImage8H.UseVisualStyleBackColor = True
        '
        'pbUploadImage8
        '
        Me.pbUploadImage8.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage8.Name = "pbUploadImage8"
        Me.pbUploadImage8.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage8.TabIndex = 9
        Me.pbUploadImage8.TabStop = False
        '
        'AddInfo8
        '
        Me.AddInfo8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo8.Controls.Add(Me.lblItem8Line3Chars)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line2Chars)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line1Chars)
        Me.AddInfo8.Controls.Add(Me.lblPageTitleChars8H)
        Me.AddInfo8.Controls.Add(Me.tbPageTitle8)
        Me.AddInfo8.Controls.Add(Me.lblPageTitle8H)
        Me.AddInfo8.Controls.Add(Me.tbItem8Line3)
        Me.AddInfo8.Controls.Add(Me.tbItem8Line2)
        Me.AddInfo8.Controls.Add(Me.tbItem8Line1)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line3)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line2)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line1)
        Me.AddInfo8.Controls.Add(Me.lblAddInfo8Sec)
        Me.AddInfo8.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo8.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo8.Icon = CType(resources.GetObject("AddInfo8.Icon"), System.Drawing.Image)
        Me.AddInfo8.Name = "AddInfo8"
        Me.AddInfo8.Subtitle = "Provide details for Item # 8"
        Me.AddInfo8.Title = "Add Details For Item # 8"
        Me.AddInfo8.WizardColor = System.Drawing.Color.White
        '
        'lblItem8Line3Chars
        '
        Me.lblItem8Line3Chars.AutoSize = True
        Me.lblItem8Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem8Line3Chars.Name = "lblItem8Line3Chars"
        Me.lblItem8Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem8Line3Chars.TabIndex = 78
        Me.lblItem8Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem8Line2Chars
        '
        Me.lblItem8Line2Chars.AutoSize = True
        Me.lblItem8Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem8Line2Chars.Name = "lblItem8Line2Chars"
        Me.lblItem8Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem8Line2Chars.TabIndex = 77
        Me.lblItem8Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem8Line1Chars
        '
        Me.lblItem8Line1Chars.AutoSize = True
        Me.lblItem8Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem8Line1Chars.Name = "lblItem8Line1Chars"
        Me.lblItem8Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem8Line1Chars.TabIndex = 76
        Me.lblItem8Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars8H
        '
        Me.lblPageTitleChars8H.AutoSize = True
        Me.lblPageTitleChars8H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars8H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars8H.Name = "lblPageTitleChars8H"
        Me.lblPageTitleChars8H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars8H.TabIndex = 75
        Me.lblPageTitleChars8H.Text = "Max. 50 characters"
        '
        'tbPageTitle8
        '
        Me.tbPageTitle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle8.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle8.MaxLength = 50
        Me.tbPageTitle8.Name = "tbPageTitle8"
        Me.tbPageTitle8.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle8.TabIndex = 68
        '
        'lblPageTitle8H
        '
        Me.lblPageTitle8H.AutoSize = True
        Me.lblPageTitle8H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle8H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle8H.Name = "lblPageTitle8H"
        Me.lblPageTitle8H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle8H.TabIndex = 67
        Me.lblPageTitle8H.Text = "Page Title"
        '
        'tbItem8Line3
        '
        Me.tbItem8Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem8Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem8Line3.MaxLength = 75
        Me.tbItem8Line3.Name = "tbItem8Line3"
        Me.tbItem8Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem8Line3.TabIndex = 73
        '
        'tbItem8Line2
        '
        Me.tbItem8Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem8Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem8Line2.MaxLength = 75
        Me.tbItem8Line2.Name = "tbItem8Line2"
        Me.tbItem8Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem8Line2.TabIndex = 72
        '
        'tbItem8Line1
        '
        Me.tbItem8Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem8Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem8Line1.MaxLength = 75
        Me.tbItem8Line1.Name = "tbItem8Line1"
        Me.tbItem8Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem8Line1.TabIndex = 69
        '
        'lblItem8Line3
        '
        Me.lblItem8Line3.AutoSize = True
        Me.lblItem8Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem8Line3.Name = "lblItem8Line3"
        Me.lblItem8Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem8Line3.TabIndex = 74
        Me.lblItem8Line3.Text = "Item 8: Line 3"
        '
        'lblItem8Line2
        '
        Me.lblItem8Line2.AutoSize = True
        Me.lblItem8Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem8Line2.Name = "lblItem8Line2"
        Me.lblItem8Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem8Line2.TabIndex = 71
        Me.lblItem8Line2.Text = "Item 8: Line 2"
        '
        'lblItem8Line1
        '
        Me.lblItem8Line1.AutoSize = True
        Me.lblItem8Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem8Line1.Name = "lblItem8Line1"
        Me.lblItem8Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem8Line1.TabIndex = 70
        Me.lblItem8Line1.Text = "Item 8: Line 1"
        '
        'lblAddInfo8Sec
        '
        Me.lblAddInfo8Sec.AutoSize = True
        Me.lblAddInfo8Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo8Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo8Sec.Name = "lblAddInfo8Sec"
        Me.lblAddInfo8Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo8Sec.TabIndex = 35
        Me.lblAddInfo8Sec.Text = "Section A"
        '
        'UploadImage9
        '
        Me.UploadImage9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage9.Controls.Add(Me.lblUploadImage9Sec)
        Me.UploadImage9.Controls.Add(Me.btnUploadImage9H)
        Me.UploadImage9.Controls.Add(Me.pbUploadImage9)
        Me.UploadImage9.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage9.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage9.Icon = CType(resources.GetObject("UploadImage9.Icon"), System.Drawing.Image)
        Me.UploadImage9.Name = "UploadImage9"
        Me.UploadImage9.Subtitle = "Image to display for Item # 9"
        Me.UploadImage9.Title = "Upload Image For Item # 9"
        Me.UploadImage9.WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage9Sec
        '
        Me.lblUploadImage9Sec.AutoSize = True
        Me.lblUploadImage9Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage9Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage9Sec.Name = "lblUploadImage9Sec"
        Me.lblUploadImage9Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage9Sec.TabIndex = 35
        Me.lblUploadImage9Sec.Text = "Section A"
        '
        'btnUploadImage9H
        '
        Me.btnUploadImage9H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage9H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage9H.Name = "btnUploadImage9H"
        Me.btnUploadImage9H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage9H.TabIndex = 10
        Me.btnUploadImage9H.Text = "Upload Picture For Item # 9"
        Me.btnUploadImage9H.UseVisualStyleBackColor = True
        '
        'pbUploadImage9
        '
        Me.pbUploadImage9.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage9.Name = "pbUploadImage9"
        Me.pbUploadImage9.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage9.TabIndex = 9
        Me.pbUploadImage9.TabStop = False
        '
        'AddInfo9
        '
        Me.AddInfo9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo9.Controls.Add(Me.lblItem9Line3Chars)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line2Chars)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line1Chars)
        Me.AddInfo9.Controls.Add(Me.lblPageTitleChars9H)
        Me.AddInfo9.Controls.Add(Me.tbPageTitle9)
        Me.AddInfo9.Controls.Add(Me.lblPageTitle9H)
        Me.AddInfo9.Controls.Add(Me.tbItem9Line3)
        Me.AddInfo9.Controls.Add(Me.tbItem9Line2)
        Me.AddInfo9.Controls.Add(Me.tbItem9Line1)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line3)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line2)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line1)
        Me.AddInfo9.Controls.Add(Me.lblAddInfo9Sec)
        Me.AddInfo9.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo9.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo9.Icon = CType(resources.GetObject("AddInfo9.Icon"), System.Drawing.Image)
        Me.AddInfo9.Name = "AddInfo9"
        Me.AddInfo9.Subtitle = "Provide details for Item # 9"
        Me.AddInfo9.Title = "Add Details For Item # 9"
        Me.AddInfo9.WizardColor = System.Drawing.Color.White
        '
        'lblItem9Line3Chars
        '
        Me.lblItem9Line3Chars.AutoSize = True
        Me.lblItem9Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem9Line3Chars.Name = "lblItem9Line3Chars"
        Me.lblItem9Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem9Line3Chars.TabIndex = 82
        Me.lblItem9Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem9Line2Chars
        '
        Me.lblItem9Line2Chars.AutoSize = True
        Me.lblItem9Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem9Line2Chars.Name = "lblItem9Line2Chars"
        Me.lblItem9Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem9Line2Chars.TabIndex = 81
        Me.lblItem9Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem9Line1Chars
        '
        Me.lblItem9Line1Chars.AutoSize = True
        Me.lblItem9Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem9Line1Chars.Name = "lblItem9Line1Chars"
        Me.lblItem9Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem9Line1Chars.TabIndex = 80
        Me.lblItem9Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars9H
        '
        Me.lblPageTitleChars9H.AutoSize = True
        Me.lblPageTitleChars9H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars9H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars9H.Name = "lblPageTitleChars9H"
        Me.lblPageTitleChars9H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars9H.TabIndex = 79
        Me.lblPageTitleChars9H.Text = "Max. 50 characters"
        '
        'tbPageTitle9
        '
        Me.tbPageTitle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle9.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle9.MaxLength = 50
        Me.tbPageTitle9.Name = "tbPageTitle9"
        Me.tbPageTitle9.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle9.TabIndex = 72
        '
        'lblPageTitle9H
        '
        Me.lblPageTitle9H.AutoSize = True
        Me.lblPageTitle9H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle9H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle9H.Name = "lblPageTitle9H"
        Me.lblPageTitle9H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle9H.TabIndex = 71
        Me.lblPageTitle9H.Text = "Page Title"
        '
        'tbItem9Line3
        '
        Me.tbItem9Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem9Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem9Line3.MaxLength = 75
        Me.tbItem9Line3.Name = "tbItem9Line3"
        Me.tbItem9Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem9Line3.TabIndex = 77
        '
        'tbItem9Line2
        '
        Me.tbItem9Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem9Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem9Line2.MaxLength = 75
        Me.tbItem9Line2.Name = "tbItem9Line2"
        Me.tbItem9Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem9Line2.TabIndex = 76
        '
        'tbItem9Line1
        '
        Me.tbItem9Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem9Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem9Line1.MaxLength = 75
        Me.tbItem9Line1.Name = "tbItem9Line1"
        Me.tbItem9Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem9Line1.TabIndex = 73
        '
        'lblItem9Line3
        '
        Me.lblItem9Line3.AutoSize = True
        Me.lblItem9Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem9Line3.Name = "lblItem9Line3"
        Me.lblItem9Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem9Line3.TabIndex = 78
        Me.lblItem9Line3.Text = "Item 9: Line 3"
        '
        'lblItem9Line2
        '
        Me.lblItem9Line2.AutoSize = True
        Me.lblItem9Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem9Line2.Name = "lblItem9Line2"
        Me.lblItem9Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem9Line2.TabIndex = 75
        Me.lblItem9Line2.Text = "Item 9: Line 2"
        '
        'lblItem9Line1
        '
        Me.lblItem9Line1.AutoSize = True
        Me.lblItem9Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem9Line1.Name = "lblItem9Line1"
        Me.lblItem9Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem9Line1.TabIndex = 74
        Me.lblItem9Line1.Text = "Item 9: Line 1"
        '
        'lblAddInfo9Sec
        '
        Me.lblAddInfo9Sec.AutoSize = True
        Me.lblAddInfo9Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo9Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo9Sec.Name = "lblAddInfo9Sec"
        Me.lblAddInfo9Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo9Sec.TabIndex = 35
        Me.lblAddInfo9Sec.Text = "Section A"
        '
        'UploadImage10
        '
        Me.UploadImage10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage10.Controls.Add(Me.lblUploadImage10Sec)
        Me.UploadImage10.Controls.Add(Me.btnUploadImage10H)
        Me.UploadImage10.Controls.Add(Me.pbUploadImage10)
        Me.UploadImage10.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage10.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage10.Icon = CType(resources.GetObject("UploadImage10.Icon"), System.Drawing.Image)
        Me.UploadImage10.Name = "UploadImage10"
        Me.UploadImage10.Subtitle = "Image to display for Item # 10"
        Me.UploadImage10.Title = "Upload Image For Item # 10"
        Me.UploadImage10.WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage10Sec
        '
        Me.lblUploadImage10Sec.AutoSize = True
        Me.lblUploadImage10Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage10Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage10Sec.Name = "lblUploadImage10Sec"
        Me.lblUploadImage10Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage10Sec.TabIndex = 35
        Me.lblUploadImage10Sec.Text = "Section A"
        '
        'btnUploadImage10H
        '
        Me.btnUploadImage10H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage10H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage10H.Name = "btnUploadImage10H"
        Me.btnUploadImage10H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage10H.TabIndex = 10
        Me.btnUploadImage10H.Text = "Upload Picture For Item # 10"
        Me.btnUploadImage10H.UseVisualStyleBackColor = True
        '
        'pbUploadImage10
        '
        Me.pbUploadImage10.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage10.Name = "pbUploadImage10"
        Me.pbUploadImage10.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage10.TabIndex = 9
        Me.pbUploadImage10.TabStop = False
        '
        'AddInfo10
        '
        Me.AddInfo10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo10.Controls.Add(Me.lblItem10Line3Chars)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line2Chars)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line1Chars)
        Me.AddInfo10.Controls.Add(Me.lblPageTitleChars10H)
        Me.AddInfo10.Controls.Add(Me.tbPageTitle10)
        Me.AddInfo10.Controls.Add(Me.lblPageTitle10H)
        Me.AddInfo10.Controls.Add(Me.tbItem10Line3)
        Me.AddInfo10.Controls.Add(Me.tbItem10Line2)
        Me.AddInfo10.Controls.Add(Me.tbItem10Line1)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line3)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line2)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line1)
        Me.AddInfo10.Controls.Add(Me.lblAddInfo10Sec)
        Me.AddInfo10.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo10.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo10.Icon = CType(resources.GetObject("AddInfo10.Icon"), System.Drawing.Image)
        Me.AddInfo10.Name = "AddInfo10"
        Me.AddInfo10.Subtitle = "Provide details for Item # 10"
        Me.AddInfo10.Title = "Add Details For Item # 10"
        Me.AddInfo10.WizardColor = System.Drawing.Color.White
        '
        'lblItem10Line3Chars
        '
        Me.lblItem10Line3Chars.AutoSize = True
        Me.lblItem10Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem10Line3Chars.Name = "lblItem10Line3Chars"
        Me.lblItem10Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem10Line3Chars.TabIndex = 86
        Me.lblItem10Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem10Line2Chars
        '
        Me.lblItem10Line2Chars.AutoSize = True
        Me.lblItem10Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem10Line2Chars.Name = "lblItem10Line2Chars"
        Me.lblItem10Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem10Line2Chars.TabIndex = 85
        Me.lblItem10Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem10Line1Chars
        '
        Me.lblItem10Line1Chars.AutoSize = True
        Me.lblItem10Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem10Line1Chars.Name = "lblItem10Line1Chars"
        Me.lblItem10Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem10Line1Chars.TabIndex = 84
        Me.lblItem10Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars10H
        '
        Me.lblPageTitleChars10H.AutoSize = True
        Me.lblPageTitleChars10H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars10H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars10H.Name = "lblPageTitleChars10H"
        Me.lblPageTitleChars10H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars10H.TabIndex = 83
        Me.lblPageTitleChars10H.Text = "Max. 50 characters"
        '
        'tbPageTitle10
        '
        Me.tbPageTitle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle10.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle10.MaxLength = 50
        Me.tbPageTitle10.Name = "tbPageTitle10"
        Me.tbPageTitle10.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle10.TabIndex = 76
        '
        'lblPageTitle10H
        '
        Me.lblPageTitle10H.AutoSize = True
        Me.lblPageTitle10H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle10H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle10H.Name = "lblPageTitle10H"
        Me.lblPageTitle10H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle10H.TabIndex = 75
        Me.lblPageTitle10H.Text = "Page Title"
        '
        'tbItem10Line3
        '
        Me.tbItem10Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem10Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem10Line3.MaxLength = 75
        Me.tbItem10Line3.Name = "tbItem10Line3"
        Me.tbItem10Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem10Line3.TabIndex = 81
        '
        'tbItem10Line2
        '
        Me.tbItem10Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem10Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem10Line2.MaxLength = 75
        Me.tbItem10Line2.Name = "tbItem10Line2"
        Me.tbItem10Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem10Line2.TabIndex = 80
        '
        'tbItem10Line1
        '
        Me.tbItem10Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem10Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem10Line1.MaxLength = 75
        Me.tbItem10Line1.Name = "tbItem10Line1"
        Me.tbItem10Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem10Line1.TabIndex = 77
        '
        'lblItem10Line3
        '
        Me.lblItem10Line3.AutoSize = True
        Me.lblItem10Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem10Line3.Name = "lblItem10Line3"
        Me.lblItem10Line3.Size = New System.Drawing.Size(103, 15)
        Me.lblItem10Line3.TabIndex = 82
        Me.lblItem10Line3.Text = "Item 10: Line 3"
        '
        'lblItem10Line2
        '
        Me.lblItem10Line2.AutoSize = True
        Me.lblItem10Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem10Line2.Name = "lblItem10Line2"
        Me.lblItem10Line2.Size = New System.Drawing.Size(103, 15)
        Me.lblItem10Line2.TabIndex = 79
        Me.lblItem10Line2.Text = "Item 10: Line 2"
        '
        'lblItem10Line1
        '
        Me.lblItem10Line1.AutoSize = True
        Me.lblItem10Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem10Line1.Name = "lblItem10Line1"
        Me.lblItem10Line1.Size = New System.Drawing.Size(103, 15)
        Me.lblItem10Line1.TabIndex = 78
        Me.lblItem10Line1.Text = "Item 10: Line 1"
        '
        'lblAddInfo10Sec
        '
        Me.lblAddInfo10Sec.AutoSize = True
        Me.lblAddInfo10Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo10Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo10Sec.Name = "lblAddInfo10Sec"
        Me.lblAddInfo10Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo10Sec.TabIndex = 35
        Me.lblAddInfo10Sec.Text = "Section A"
        '
        'AddAudio
        '
        Me.AddAudio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddAudio.Controls.Add(Me.lblAddAudioSec)
        Me.AddAudio.Controls.Add(Me.btnAddAudio)
        Me.AddAudio.HeaderPanelBackgroundImage = CType(resources.GetObject("AddAudio.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddAudio.Icon = CType(resources.GetObject("AddAudio.Icon"), System.Drawing.Image)
        Me.AddAudio.Name = "AddAudio"
        Me.AddAudio.Subtitle = "Add audio file to play, along with display"
        Me.AddAudio.Title = "Add Audio"
        Me.AddAudio.WizardColor = System.Drawing.Color.White
        '
        'lblAddAudioSec
        '
        Me.lblAddAudioSec.AutoSize = True
        Me.lblAddAudioSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddAudioSec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddAudioSec.Name = "lblAddAudioSec"
        Me.lblAddAudioSec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddAudioSec.TabIndex = 36
        Me.lblAddAudioSec.Text = "Section A"
        '
        'btnAddAudio
        '
        Me.btnAddAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAudio.Location = New System.Drawing.Point(168, 210)
        Me.btnAddAudio.Name = "btnAddAudio"
        Me.btnAddAudio.Size = New System.Drawing.Size(225, 23)
        Me.btnAddAudio.TabIndex = 6
        Me.btnAddAudio.Text = "Upload Your Audio File"
        Me.btnAddAudio.UseVisualStyleBackColor = True
        '
        'UploadCustomContent
        '
        Me.UploadCustomContent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadCustomContent.Controls.Add(Me.lblUploadCustomContentSec)
        Me.UploadCustomContent.Controls.Add(Me.btnUploadCustomContentH)
        Me.UploadCustomContent.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadCustomContent.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadCustomContent.Icon = CType(resources.GetObject("UploadCustomContent.Icon"), System.Drawing.Image)
        Me.UploadCustomContent.Name = "UploadCustomContent"
        Me.UploadCustomContent.Subtitle = "Upload your custom content"
        Me.UploadCustomContent.Title = "Upload Custom Content"
        Me.UploadCustomContent.WizardColor = System.Drawing.Color.White
        '
        'lblUploadCustomContentSec
        '
        Me.lblUploadCustomContentSec.AutoSize = True
        Me.lblUploadCustomContentSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadCustomContentSec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadCustomContentSec.Name = "lblUploadCustomContentSec"
        Me.lblUploadCustomContentSec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadCustomContentSec.TabIndex = 35
        Me.lblUploadCustomContentSec.Text = "Section A"
        '
        'btnUploadCustomContentH
        '
        Me.btnUploadCustomContentH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadCustomContentH.Location = New System.Drawing.Point(168, 210)
        Me.btnUploadCustomContentH.Name = "btnUploadCustomContentH"
        Me.btnUploadCustomContentH.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadCustomContentH.TabIndex = 5
        Me.btnUploadCustomContentH.Text = "Upload Your Content"
        Me.btnUploadCustomContentH.UseVisualStyleBackColor = True
        '
        'AddURL
        '
        Me.AddURL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddURL.Controls.Add(Me.lblExample)
        Me.AddURL.Controls.Add(Me.tbURL)
        Me.AddURL.Controls.Add(Me.lblURL)
        Me.AddURL.Controls.Add(Me.lblAddURLSec)
        Me.AddURL.HeaderPanelBackgroundImage = CType(resources.GetObject("AddURL.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddURL.Icon = CType(resources.GetObject("AddURL.Icon"), System.Drawing.Image)
        Me.AddURL.Name = "AddURL"
        Me.AddURL.Subtitle = "Enter web page URL to display"
        Me.AddURL.Title = "Setup Web Page"
        Me.AddURL.WizardColor = System.Drawing.Color.White
        '
        'lblExample
        '
        Me.lblExample.AutoSize = True
        Me.lblExample.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExample.Location = New System.Drawing.Point(68, 235)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.Size = New System.Drawing.Size(284, 15)
        Me.lblExample.TabIndex = 42
        Me.lblExample.Text = "Example: http://www.somesite.com/somepage.htm"
        '
        'tbURL
        '
        Me.tbURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbURL.Location = New System.Drawing.Point(68, 207)
        Me.tbURL.MaxLength = 90
        Me.tbURL.Name = "tbURL"
        Me.tbURL.Size = New System.Drawing.Size(425, 21)
        Me.tbURL.TabIndex = 41
        '
        'lblURL
        '
        Me.lblURL.AutoSize = True
        Me.lblURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblURL.Location = New System.Drawing.Point(68, 185)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(104, 15)
        Me.lblURL.TabIndex = 40
        Me.lblURL.Text = "Web Page URL"
        '
        'lblAddURLSec
        '
        Me.lblAddURLSec.AutoSize = True
        Me.lblAddURLSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddURLSec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddURLSec.Name = "lblAddURLSec"
        Me.lblAddURLSec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddURLSec.TabIndex = 39
        Me.lblAddURLSec.Text = "Section A"
        '
        'ProceedToNextPanel
        '
        Me.ProceedToNextPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ProceedToNextPanel.Controls.Add(Me.rbDONE)
        Me.ProceedToNextPanel.Controls.Add(Me.lblPanelDStatus)
        Me.ProceedToNextPanel.Controls.Add(Me.lblPanelCStatus)
        Me.ProceedToNextPanel.Controls.Add(Me.lblPanelBStatus)
        Me.ProceedToNextPanel.Controls.Add(Me.lblPanelAStatus)
        Me.ProceedToNextPanel.Controls.Add(Me.pbNextPanel)
        Me.ProceedToNextPanel.Controls.Add(Me.rbNextPanelD)
        Me.ProceedToNextPanel.Controls.Add(Me.rbNextPanelC)
        Me.ProceedToNextPanel.Controls.Add(Me.rbNextPanelB)
        Me.ProceedToNextPanel.Controls.Add(Me.rbNextPanelA)
        Me.ProceedToNextPanel.HeaderPanelBackgroundImage = CType(resources.GetObject("ProceedToNextPanel.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.ProceedToNextPanel.Icon = CType(resources.GetObject("ProceedToNextPanel.Icon"), System.Drawing.Image)
        Me.ProceedToNextPanel.Name = "ProceedToNextPanel"
        Me.ProceedToNextPanel.Subtitle = "Select section to setup"
        Me.ProceedToNextPanel.Title = "Select Setup Section"
        Me.ProceedToNextPanel.WizardColor = System.Drawing.Color.White
        '
        'rbDONE
        '
        Me.rbDONE.AutoSize = True
        Me.rbDONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDONE.Location = New System.Drawing.Point(316, 327)
        Me.rbDONE.Name = "rbDONE"
        Me.rbDONE.Size = New System.Drawing.Size(64, 19)
        Me.rbDONE.TabIndex = 25
        Me.rbDONE.TabStop = True
        Me.rbDONE.Text = "Finish"
        Me.rbDONE.UseVisualStyleBackColor = True
        '
        'lblPanelDStatus
        '
        Me.lblPanelDStatus.AutoSize = True
        Me.lblPanelDStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelDStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPanelDStatus.Location = New System.Drawing.Point(335, 290)
        Me.lblPanelDStatus.Name = "lblPanelDStatus"
        Me.lblPanelDStatus.Size = New System.Drawing.Size(59, 15)
        Me.lblPanelDStatus.TabIndex = 24
        Me.lblPanelDStatus.Text = "Not setup"
        '
        'lblPanelCStatus
        '
        Me.lblPanelCStatus.AutoSize = True
        Me.lblPanelCStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelCStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPanelCStatus.Location = New System.Drawing.Point(335, 230)
        Me.lblPanelCStatus.Name = "lblPanelCStatus"
        Me.lblPanelCStatus.Size = New System.Drawing.Size(59, 15)
        Me.lblPanelCStatus.TabIndex = 23
        Me.lblPanelCStatus.Text = "Not setup"
        '
        'lblPanelBStatus
        '
        Me.lblPanelBStatus.AutoSize = True
        Me.lblPanelBStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelBStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPanelBStatus.Location = New System.Drawing.Point(335, 175)
        Me.lblPanelBStatus.Name = "lblPanelBStatus"
        Me.lblPanelBStatus.Size = New System.Drawing.Size(59, 15)
        Me.lblPanelBStatus.TabIndex = 22
        Me.lblPanelBStatus.Text = "Not setup"
    End Sub

End Class
