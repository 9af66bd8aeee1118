Partial Class EditContentEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditContentEdit))
        '
        'lblItem2Line3Chars
        '
        Me.lblItem2Line3Chars.Name = "lblItem2Line3Chars"
        Me.lblItem2Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem2Line3Chars.TabIndex = 54
        Me.lblItem2Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem2Line2Chars
        '
        Me.lblItem2Line2Chars.AutoSize = True
        Me.lblItem2Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem2Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem2Line2Chars.Name = "lblItem2Line2Chars"
        Me.lblItem2Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem2Line2Chars.TabIndex = 53
        Me.lblItem2Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem2Line1Chars
        '
        Me.lblItem2Line1Chars.AutoSize = True
        Me.lblItem2Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem2Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem2Line1Chars.Name = "lblItem2Line1Chars"
        Me.lblItem2Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem2Line1Chars.TabIndex = 52
        Me.lblItem2Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars2H
        '
        Me.lblPageTitleChars2H.AutoSize = True
        Me.lblPageTitleChars2H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars2H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars2H.Name = "lblPageTitleChars2H"
        Me.lblPageTitleChars2H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars2H.TabIndex = 51
        Me.lblPageTitleChars2H.Text = "Max. 50 characters"
        '
        'tbPageTitle2
        '
        Me.tbPageTitle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle2.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle2.MaxLength = 50
        Me.tbPageTitle2.Name = "tbPageTitle2"
        Me.tbPageTitle2.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle2.TabIndex = 43
        '
        'lblPageTitle2H
        '
        Me.lblPageTitle2H.AutoSize = True
        Me.lblPageTitle2H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle2H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle2H.Name = "lblPageTitle2H"
        Me.lblPageTitle2H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle2H.TabIndex = 44
        Me.lblPageTitle2H.Text = "Page Title"
        '
        'tbItem2Line3
        '
        Me.tbItem2Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem2Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem2Line3.MaxLength = 75
        Me.tbItem2Line3.Name = "tbItem2Line3"
        Me.tbItem2Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem2Line3.TabIndex = 50
        '
        'tbItem2Line2
        '
        Me.tbItem2Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem2Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem2Line2.MaxLength = 75
        Me.tbItem2Line2.Name = "tbItem2Line2"
        Me.tbItem2Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem2Line2.TabIndex = 48
        '
        'tbItem2Line1
        '
        Me.tbItem2Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem2Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem2Line1.MaxLength = 75
        Me.tbItem2Line1.Name = "tbItem2Line1"
        Me.tbItem2Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem2Line1.TabIndex = 45
        '
        'lblItem2Line3
        '
        Me.lblItem2Line3.AutoSize = True
        Me.lblItem2Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem2Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem2Line3.Name = "lblItem2Line3"
        Me.lblItem2Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem2Line3.TabIndex = 49
        Me.lblItem2Line3.Text = "Item 2: Line 3"
        '
        'lblItem2Line2
        '
        Me.lblItem2Line2.AutoSize = True
        Me.lblItem2Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem2Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem2Line2.Name = "lblItem2Line2"
        Me.lblItem2Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem2Line2.TabIndex = 47
        Me.lblItem2Line2.Text = "Item 2: Line 2"
        '
        'lblItem2Line1
        '
        Me.lblItem2Line1.AutoSize = True
        Me.lblItem2Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem2Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem2Line1.Name = "lblItem2Line1"
        Me.lblItem2Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem2Line1.TabIndex = 46
        Me.lblItem2Line1.Text = "Item 2: Line 1"
        '
        'lblAddInfo2Sec
        '
        Me.lblAddInfo2Sec.AutoSize = True
        Me.lblAddInfo2Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo2Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo2Sec.Name = "lblAddInfo2Sec"
        Me.lblAddInfo2Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo2Sec.TabIndex = 35
        Me.lblAddInfo2Sec.Text = "Section A"
        '
        'UploadImage3
        '
        Me.UploadImage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage3.Controls.Add(Me.lblUploadImage3Sec)
        Me.UploadImage3.Controls.Add(Me.btnUploadImage3H)
        Me.UploadImage3.Controls.Add(Me.pbUploadImage3)
        Me.UploadImage3.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage3.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage3.Icon = CType(resources.GetObject("UploadImage3.Icon"), System.Drawing.Image)
        Me.UploadImage3.Name = "UploadImage3"
        Me.UploadImage3.Subtitle = "Image to display for Item # 3"
        Me.UploadImage3.Title = "Upload Image For Item # 3"
        CType(Me.UploadImage3, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage3Sec
        '
        Me.lblUploadImage3Sec.AutoSize = True
        Me.lblUploadImage3Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage3Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage3Sec.Name = "lblUploadImage3Sec"
        Me.lblUploadImage3Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage3Sec.TabIndex = 35
        Me.lblUploadImage3Sec.Text = "Section A"
        '
        'btnUploadImage3H
        '
        Me.btnUploadImage3H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage3H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage3H.Name = "btnUploadImage3H"
        Me.btnUploadImage3H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage3H.TabIndex = 10
        Me.btnUploadImage3H.Text = "Upload Picture For Item # 3"
        Me.btnUploadImage3H.UseVisualStyleBackColor = True
        '
        'pbUploadImage3
        '
        Me.pbUploadImage3.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage3.Name = "pbUploadImage3"
        Me.pbUploadImage3.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage3.TabIndex = 9
        Me.pbUploadImage3.TabStop = False
        '
        'AddInfo3
        '
        Me.AddInfo3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo3.Controls.Add(Me.lblItem3Line3Chars)
        Me.AddInfo3.Controls.Add(Me.lblItem3Line2Chars)
        Me.AddInfo3.Controls.Add(Me.lblItem3Line1Chars)
        Me.AddInfo3.Controls.Add(Me.lblPageTitleChars3H)
        Me.AddInfo3.Controls.Add(Me.tbPageTitle3)
        Me.AddInfo3.Controls.Add(Me.lblPageTitle3H)
        Me.AddInfo3.Controls.Add(Me.tbItem3Line3)
        Me.AddInfo3.Controls.Add(Me.tbItem3Line2)
        Me.AddInfo3.Controls.Add(Me.tbItem3Line1)
        Me.AddInfo3.Controls.Add(Me.lblItem3Line3)
        Me.AddInfo3.Controls.Add(Me.lblItem3Line2)
        Me.AddInfo3.Controls.Add(Me.lblItem3Line1)
        Me.AddInfo3.Controls.Add(Me.lblAddInfo3Sec)
        Me.AddInfo3.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo3.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo3.Icon = CType(resources.GetObject("AddInfo3.Icon"), System.Drawing.Image)
        Me.AddInfo3.Name = "AddInfo3"
        Me.AddInfo3.Subtitle = "Provide details for Item # 3"
        Me.AddInfo3.Title = "Add Details For Item # 3"
        CType(Me.AddInfo3, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblItem3Line3Chars
        '
        Me.lblItem3Line3Chars.AutoSize = True
        Me.lblItem3Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem3Line3Chars.Name = "lblItem3Line3Chars"
        Me.lblItem3Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem3Line3Chars.TabIndex = 58
        Me.lblItem3Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem3Line2Chars
        '
        Me.lblItem3Line2Chars.AutoSize = True
        Me.lblItem3Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem3Line2Chars.Name = "lblItem3Line2Chars"
        Me.lblItem3Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem3Line2Chars.TabIndex = 57
        Me.lblItem3Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem3Line1Chars
        '
        Me.lblItem3Line1Chars.AutoSize = True
        Me.lblItem3Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem3Line1Chars.Name = "lblItem3Line1Chars"
        Me.lblItem3Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem3Line1Chars.TabIndex = 56
        Me.lblItem3Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars3H
        '
        Me.lblPageTitleChars3H.AutoSize = True
        Me.lblPageTitleChars3H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars3H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars3H.Name = "lblPageTitleChars3H"
        Me.lblPageTitleChars3H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars3H.TabIndex = 55
        Me.lblPageTitleChars3H.Text = "Max. 50 characters"
        '
        'tbPageTitle3
        '
        Me.tbPageTitle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle3.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle3.MaxLength = 50
        Me.tbPageTitle3.Name = "tbPageTitle3"
        Me.tbPageTitle3.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle3.TabIndex = 48
        '
        'lblPageTitle3H
        '
        Me.lblPageTitle3H.AutoSize = True
        Me.lblPageTitle3H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle3H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle3H.Name = "lblPageTitle3H"
        Me.lblPageTitle3H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle3H.TabIndex = 47
        Me.lblPageTitle3H.Text = "Page Title"
        '
        'tbItem3Line3
        '
        Me.tbItem3Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem3Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem3Line3.MaxLength = 75
        Me.tbItem3Line3.Name = "tbItem3Line3"
        Me.tbItem3Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem3Line3.TabIndex = 53
        '
        'tbItem3Line2
        '
        Me.tbItem3Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem3Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem3Line2.MaxLength = 75
        Me.tbItem3Line2.Name = "tbItem3Line2"
        Me.tbItem3Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem3Line2.TabIndex = 52
        '
        'tbItem3Line1
        '
        Me.tbItem3Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem3Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem3Line1.MaxLength = 75
        Me.tbItem3Line1.Name = "tbItem3Line1"
        Me.tbItem3Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem3Line1.TabIndex = 49
        '
        'lblItem3Line3
        '
        Me.lblItem3Line3.AutoSize = True
        Me.lblItem3Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem3Line3.Name = "lblItem3Line3"
        Me.lblItem3Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem3Line3.TabIndex = 54
        Me.lblItem3Line3.Text = "Item 3: Line 3"
        '
        'lblItem3Line2
        '
        Me.lblItem3Line2.AutoSize = True
        Me.lblItem3Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem3Line2.Name = "lblItem3Line2"
        Me.lblItem3Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem3Line2.TabIndex = 51
        Me.lblItem3Line2.Text = "Item 3: Line 2"
        '
        'lblItem3Line1
        '
        Me.lblItem3Line1.AutoSize = True
        Me.lblItem3Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem3Line1.Name = "lblItem3Line1"
        Me.lblItem3Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem3Line1.TabIndex = 50
        Me.lblItem3Line1.Text = "Item 3: Line 1"
        '
        'lblAddInfo3Sec
        '
        Me.lblAddInfo3Sec.AutoSize = True
        Me.lblAddInfo3Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo3Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo3Sec.Name = "lblAddInfo3Sec"
        Me.lblAddInfo3Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo3Sec.TabIndex = 35
        Me.lblAddInfo3Sec.Text = "Section A"
        '
        'UploadImage4
        '
        Me.UploadImage4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage4.Controls.Add(Me.lblUploadImage4Sec)
        Me.UploadImage4.Controls.Add(Me.btnUploadImage4H)
        Me.UploadImage4.Controls.Add(Me.pbUploadImage4)
        Me.UploadImage4.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage4.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage4.Icon = CType(resources.GetObject("UploadImage4.Icon"), System.Drawing.Image)
        Me.UploadImage4.Name = "UploadImage4"
        Me.UploadImage4.Subtitle = "Image to display for Item # 4"
        Me.UploadImage4.Title = "Upload Image For Item # 4"
        CType(Me.UploadImage4, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage4Sec
        '
        Me.lblUploadImage4Sec.AutoSize = True
        Me.lblUploadImage4Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage4Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage4Sec.Name = "lblUploadImage4Sec"
        Me.lblUploadImage4Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage4Sec.TabIndex = 35
        Me.lblUploadImage4Sec.Text = "Section A"
        '
        'btnUploadImage4H
        '
        Me.btnUploadImage4H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage4H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage4H.Name = "btnUploadImage4H"
        Me.btnUploadImage4H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage4H.TabIndex = 10
        Me.btnUploadImage4H.Text = "Upload Picture For Item # 4"
        Me.btnUploadImage4H.UseVisualStyleBackColor = True
        '
        'pbUploadImage4
        '
        Me.pbUploadImage4.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage4.Name = "pbUploadImage4"
        Me.pbUploadImage4.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage4.TabIndex = 9
        Me.pbUploadImage4.TabStop = False
        '
        'AddInfo4
        '
        Me.AddInfo4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo4.Controls.Add(Me.lblItem4Line3Chars)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line2Chars)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line1Chars)
        Me.AddInfo4.Controls.Add(Me.lblPageTitleChars4H)
        Me.AddInfo4.Controls.Add(Me.tbPageTitle4)
        Me.AddInfo4.Controls.Add(Me.lblPageTitle4H)
        Me.AddInfo4.Controls.Add(Me.tbItem4Line3)
        Me.AddInfo4.Controls.Add(Me.tbItem4Line2)
        Me.AddInfo4.Controls.Add(Me.tbItem4Line1)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line3)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line2)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line1)
        Me.AddInfo4.Controls.Add(Me.lblAddInfo4Sec)
        Me.AddInfo4.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo4.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo4.Icon = CType(resources.GetObject("AddInfo4.Icon"), System.Drawing.Image)
        Me.AddInfo4.Name = "AddInfo4"
        Me.AddInfo4.Subtitle = "Provide details for Item # 4"
        Me.AddInfo4.Title = "Add Details For Item # 4"
        CType(Me.AddInfo4, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblItem4Line3Chars
        '
        Me.lblItem4Line3Chars.AutoSize = True
        Me.lblItem4Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem4Line3Chars.Name = "lblItem4Line3Chars"
        Me.lblItem4Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem4Line3Chars.TabIndex = 62
        Me.lblItem4Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem4Line2Chars
        '
        Me.lblItem4Line2Chars.AutoSize = True
        Me.lblItem4Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem4Line2Chars.Name = "lblItem4Line2Chars"
        Me.lblItem4Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem4Line2Chars.TabIndex = 61
        Me.lblItem4Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem4Line1Chars
        '
        Me.lblItem4Line1Chars.AutoSize = True
        Me.lblItem4Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem4Line1Chars.Name = "lblItem4Line1Chars"
        Me.lblItem4Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem4Line1Chars.TabIndex = 60
        Me.lblItem4Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars4H
        '
        Me.lblPageTitleChars4H.AutoSize = True
        Me.lblPageTitleChars4H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars4H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars4H.Name = "lblPageTitleChars4H"
        Me.lblPageTitleChars4H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars4H.TabIndex = 59
        Me.lblPageTitleChars4H.Text = "Max. 50 characters"
        '
        'tbPageTitle4
        '
        Me.tbPageTitle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle4.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle4.MaxLength = 50
        Me.tbPageTitle4.Name = "tbPageTitle4"
        Me.tbPageTitle4.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle4.TabIndex = 52
        '
        'lblPageTitle4H
        '
        Me.lblPageTitle4H.AutoSize = True
        Me.lblPageTitle4H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle4H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle4H.Name = "lblPageTitle4H"
        Me.lblPageTitle4H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle4H.TabIndex = 51
        Me.lblPageTitle4H.Text = "Page Title"
        '
        'tbItem4Line3
        '
        Me.tbItem4Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem4Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem4Line3.MaxLength = 75
        Me.tbItem4Line3.Name = "tbItem4Line3"
        Me.tbItem4Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem4Line3.TabIndex = 57
        '
        'tbItem4Line2
        '
        Me.tbItem4Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem4Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem4Line2.MaxLength = 75
        Me.tbItem4Line2.Name = "tbItem4Line2"
        Me.tbItem4Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem4Line2.TabIndex = 56
        '
        'tbItem4Line1
        '
        Me.tbItem4Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem4Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem4Line1.MaxLength = 75
        Me.tbItem4Line1.Name = "tbItem4Line1"
        Me.tbItem4Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem4Line1.TabIndex = 53
        '
        'lblItem4Line3
        '
        Me.lblItem4Line3.AutoSize = True
        Me.lblItem4Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem4Line3.Name = "lblItem4Line3"
        Me.lblItem4Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem4Line3.TabIndex = 58
        Me.lblItem4Line3.Text = "Item 4: Line 3"
        '
        'lblItem4Line2
        '
        Me.lblItem4Line2.AutoSize = True
        Me.lblItem4Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem4Line2.Name = "lblItem4Line2"
        Me.lblItem4Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem4Line2.TabIndex = 55
        Me.lblItem4Line2.Text = "Item 4: Line 2"
        '
        'lblItem4Line1
        '
        Me.lblItem4Line1.AutoSize = True
        Me.lblItem4Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem4Line1.Name = "lblItem4Line1"
        Me.lblItem4Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem4Line1.TabIndex = 54
        Me.lblItem4Line1.Text = "Item 4: Line 1"
        '
        'lblAddInfo4Sec
        '
        Me.lblAddInfo4Sec.AutoSize = True
        Me.lblAddInfo4Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo4Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo4Sec.Name = "lblAddInfo4Sec"
        Me.lblAddInfo4Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo4Sec.TabIndex = 35
        Me.lblAddInfo4Sec.Text = "Section A"
        '
        'UploadImage5
        '
        Me.UploadImage5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage5.Controls.Add(Me.lblUploadImage5Sec)
        Me.UploadImage5.Controls.Add(Me.btnUploadImage5H)
        Me.UploadImage5.Controls.Add(Me.pbUploadImage5)
        Me.UploadImage5.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage5.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage5.Icon = CType(resources.GetObject("UploadImage5.Icon"), System.Drawing.Image)
        Me.UploadImage5.Name = "UploadImage5"
        Me.UploadImage5.Subtitle = "Image to display for Item # 5"
        Me.UploadImage5.Title = "Upload Image For Item # 5"
        CType(Me.UploadImage5, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage5Sec
        '
        Me.lblUploadImage5Sec.AutoSize = True
        Me.lblUploadImage5Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage5Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage5Sec.Name = "lblUploadImage5Sec"
        Me.lblUploadImage5Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage5Sec.TabIndex = 35
        Me.lblUploadImage5Sec.Text = "Section A"
        '
        'btnUploadImage5H
        '
        Me.btnUploadImage5H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage5H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage5H.Name = "btnUploadImage5H"
        Me.btnUploadImage5H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage5H.TabIndex = 10
        Me.btnUploadImage5H.Text = "Upload Picture For Item # 5"
        Me.btnUploadImage5H.UseVisualStyleBackColor = True
        '
        'pbUploadImage5
        '
        Me.pbUploadImage5.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage5.Name = "pbUploadImage5"
        Me.pbUploadImage5.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage5.TabIndex = 9
        Me.pbUploadImage5.TabStop = False
        '
        'AddInfo5
        '
        Me.AddInfo5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo5.Controls.Add(Me.lblItem5Line3Chars)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line2Chars)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line1Chars)
        Me.AddInfo5.Controls.Add(Me.lblPageTitleChars5H)
        Me.AddInfo5.Controls.Add(Me.tbPageTitle5)
        Me.AddInfo5.Controls.Add(Me.lblPageTitle5H)
        Me.AddInfo5.Controls.Add(Me.tbItem5Line3)
        Me.AddInfo5.Controls.Add(Me.tbItem5Line2)
        Me.AddInfo5.Controls.Add(Me.tbItem5Line1)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line3)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line2)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line1)
        Me.AddInfo5.Controls.Add(Me.lblAddInfo5Sec)
        Me.AddInfo5.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo5.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo5.Icon = CType(resources.GetObject("AddInfo5.Icon"), System.Drawing.Image)
        Me.AddInfo5.Name = "AddInfo5"
        Me.AddInfo5.Subtitle = "Provide details for Item # 5"
        Me.AddInfo5.Title = "Add Details For Item # 5"
        CType(Me.AddInfo5, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblItem5Line3Chars
        '
        Me.lblItem5Line3Chars.AutoSize = True
        Me.lblItem5Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem5Line3Chars.Name = "lblItem5Line3Chars"
        Me.lblItem5Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem5Line3Chars.TabIndex = 66
        Me.lblItem5Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem5Line2Chars
        '
        Me.lblItem5Line2Chars.AutoSize = True
        Me.lblItem5Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem5Line2Chars.Name = "lblItem5Line2Chars"
        Me.lblItem5Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem5Line2Chars.TabIndex = 65
        Me.lblItem5Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem5Line1Chars
        '
        Me.lblItem5Line1Chars.AutoSize = True
        Me.lblItem5Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem5Line1Chars.Name = "lblItem5Line1Chars"
        Me.lblItem5Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem5Line1Chars.TabIndex = 64
        Me.lblItem5Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars5H
        '
        Me.lblPageTitleChars5H.AutoSize = True
        Me.lblPageTitleChars5H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars5H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars5H.Name = "lblPageTitleChars5H"
        Me.lblPageTitleChars5H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars5H.TabIndex = 63
        Me.lblPageTitleChars5H.Text = "Max. 50 characters"
        '
        'tbPageTitle5
        '
        Me.tbPageTitle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle5.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle5.MaxLength = 50
        Me.tbPageTitle5.Name = "tbPageTitle5"
        Me.tbPageTitle5.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle5.TabIndex = 56
        '
        'lblPageTitle5H
        '
        Me.lblPageTitle5H.AutoSize = True
        Me.lblPageTitle5H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle5H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle5H.Name = "lblPageTitle5H"
        Me.lblPageTitle5H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle5H.TabIndex = 55
        Me.lblPageTitle5H.Text = "Page Title"
        '
        'tbItem5Line3
        '
        Me.tbItem5Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem5Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem5Line3.MaxLength = 75
        Me.tbItem5Line3.Name = "tbItem5Line3"
        Me.tbItem5Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem5Line3.TabIndex = 61
        '
        'tbItem5Line2
        '
        Me.tbItem5Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem5Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem5Line2.MaxLength = 75
        Me.tbItem5Line2.Name = "tbItem5Line2"
        Me.tbItem5Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem5Line2.TabIndex = 60
        '
        'tbItem5Line1
        '
        Me.tbItem5Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem5Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem5Line1.MaxLength = 75
        Me.tbItem5Line1.Name = "tbItem5Line1"
        Me.tbItem5Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem5Line1.TabIndex = 57
        '
        'lblItem5Line3
        '
        Me.lblItem5Line3.AutoSize = True
        Me.lblItem5Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem5Line3.Name = "lblItem5Line3"
        Me.lblItem5Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem5Line3.TabIndex = 62
        Me.lblItem5Line3.Text = "Item 5: Line 3"
        '
        'lblItem5Line2
        '
        Me.lblItem5Line2.AutoSize = True
        Me.lblItem5Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem5Line2.Name = "lblItem5Line2"
        Me.lblItem5Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem5Line2.TabIndex = 59
        Me.lblItem5Line2.Text = "Item 5: Line 2"
        '
        'lblItem5Line1
        '
        Me.lblItem5Line1.AutoSize = True
        Me.lblItem5Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem5Line1.Name = "lblItem5Line1"
        Me.lblItem5Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem5Line1.TabIndex = 58
        Me.lblItem5Line1.Text = "Item 5: Line 1"
        '
        'lblAddInfo5Sec
        '
        Me.lblAddInfo5Sec.AutoSize = True
        Me.lblAddInfo5Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo5Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo5Sec.Name = "lblAddInfo5Sec"
        Me.lblAddInfo5Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo5Sec.TabIndex = 35
        Me.lblAddInfo5Sec.Text = "Section A"
        '
        'UploadImage6
        '
        Me.UploadImage6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage6.Controls.Add(Me.lblUploadImage6Sec)
        Me.UploadImage6.Controls.Add(Me.btnUploadImage6H)
        Me.UploadImage6.Controls.Add(Me.pbUploadImage6)
        Me.UploadImage6.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage6.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage6.Icon = CType(resources.GetObject("UploadImage6.Icon"), System.Drawing.Image)
        Me.UploadImage6.Name = "UploadImage6"
        Me.UploadImage6.Subtitle = "Image to display for Item # 6"
        Me.UploadImage6.Title = "Upload Image For Item # 6"
        CType(Me.UploadImage6, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage6Sec
        '
        Me.lblUploadImage6Sec.AutoSize = True
        Me.lblUploadImage6Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage6Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage6Sec.Name = "lblUploadImage6Sec"
        Me.lblUploadImage6Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage6Sec.TabIndex = 35
        Me.lblUploadImage6Sec.Text = "Section A"
        '
        'btnUploadImage6H
        '
        Me.btnUploadImage6H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage6H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage6H.Name = "btnUploadImage6H"
        Me.btnUploadImage6H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage6H.TabIndex = 10
        Me.btnUploadImage6H.Text = "Upload Picture For Item # 6"
        Me.btnUploadImage6H.UseVisualStyleBackColor = True
        '
        'pbUploadImage6
        '
        Me.pbUploadImage6.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage6.Name = "pbUploadImage6"
        Me.pbUploadImage6.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage6.TabIndex = 9
        Me.pbUploadImage6.TabStop = False
        '
        'AddInfo6
        '
        Me.AddInfo6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo6.Controls.Add(Me.lblItem6Line3Chars)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line2Chars)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line1Chars)
        Me.AddInfo6.Controls.Add(Me.lblPageTitleChars6H)
        Me.AddInfo6.Controls.Add(Me.tbPageTitle6)
        Me.AddInfo6.Controls.Add(Me.lblPageTitle6H)
        Me.AddInfo6.Controls.Add(Me.tbItem6Line3)
        Me.AddInfo6.Controls.Add(Me.tbItem6Line2)
        Me.AddInfo6.Controls.Add(Me.tbItem6Line1)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line3)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line2)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line1)
        Me.AddInfo6.Controls.Add(Me.lblAddInfo6Sec)
        Me.AddInfo6.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo6.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo6.Icon = CType(resources.GetObject("AddInfo6.Icon"), System.Drawing.Image)
        Me.AddInfo6.Name = "AddInfo6"
        Me.AddInfo6.Subtitle = "Provide details for Item # 6"
        Me.AddInfo6.Title = "Add Details For Item # 6"
        CType(Me.AddInfo6, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblItem6Line3Chars
        '
        Me.lblItem6Line3Chars.AutoSize = True
        Me.lblItem6Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem6Line3Chars.Name = "lblItem6Line3Chars"
        Me.lblItem6Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem6Line3Chars.TabIndex = 70
        Me.lblItem6Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem6Line2Chars
        '
        Me.lblItem6Line2Chars.AutoSize = True
        Me.lblItem6Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem6Line2Chars.Name = "lblItem6Line2Chars"
        Me.lblItem6Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem6Line2Chars.TabIndex = 69
        Me.lblItem6Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem6Line1Chars
        '
        Me.lblItem6Line1Chars.AutoSize = True
        Me.lblItem6Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem6Line1Chars.Name = "lblItem6Line1Chars"
        Me.lblItem6Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem6Line1Chars.TabIndex = 68
        Me.lblItem6Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars6H
        '
        Me.lblPageTitleChars6H.AutoSize = True
        Me.lblPageTitleChars6H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars6H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars6H.Name = "lblPageTitleChars6H"
        Me.lblPageTitleChars6H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars6H.TabIndex = 67
        Me.lblPageTitleChars6H.Text = "Max. 50 characters"
        '
        'tbPageTitle6
        '
        Me.tbPageTitle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle6.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle6.MaxLength = 50
        Me.tbPageTitle6.Name = "tbPageTitle6"
        Me.tbPageTitle6.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle6.TabIndex = 60
        '
        'lblPageTitle6H
        '
        Me.lblPageTitle6H.AutoSize = True
        Me.lblPageTitle6H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle6H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle6H.Name = "lblPageTitle6H"
        Me.lblPageTitle6H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle6H.TabIndex = 59
        Me.lblPageTitle6H.Text = "Page Title"
        '
        'tbItem6Line3
        '
        Me.tbItem6Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem6Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem6Line3.MaxLength = 75
        Me.tbItem6Line3.Name = "tbItem6Line3"
        Me.tbItem6Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem6Line3.TabIndex = 65
        '
        'tbItem6Line2
        '
        Me.tbItem6Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem6Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem6Line2.MaxLength = 75
        Me.tbItem6Line2.Name = "tbItem6Line2"
        Me.tbItem6Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem6Line2.TabIndex = 64
        '
        'tbItem6Line1
        '
        Me.tbItem6Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem6Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem6Line1.MaxLength = 75
        Me.tbItem6Line1.Name = "tbItem6Line1"
        Me.tbItem6Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem6Line1.TabIndex = 61
        '
        'lblItem6Line3
        '
        Me.lblItem6Line3.AutoSize = True
        Me.lblItem6Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem6Line3.Name = "lblItem6Line3"
        Me.lblItem6Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem6Line3.TabIndex = 66
        Me.lblItem6Line3.Text = "Item 6: Line 3"
        '
        'lblItem6Line2
        '
        Me.lblItem6Line2.AutoSize = True
        Me.lblItem6Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem6Line2.Name = "lblItem6Line2"
        Me.lblItem6Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem6Line2.TabIndex = 63
        Me.lblItem6Line2.Text = "Item 6: Line 2"
        '
        'lblItem6Line1
        '
        Me.lblItem6Line1.AutoSize = True
        Me.lblItem6Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem6Line1.Name = "lblItem6Line1"
        Me.lblItem6Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem6Line1.TabIndex = 62
        Me.lblItem6Line1.Text = "Item 6: Line 1"
        '
        'lblAddInfo6Sec
        '
        Me.lblAddInfo6Sec.AutoSize = True
        Me.lblAddInfo6Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo6Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo6Sec.Name = "lblAddInfo6Sec"
        Me.lblAddInfo6Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo6Sec.TabIndex = 35
        Me.lblAddInfo6Sec.Text = "Section A"
        '
        'UploadImage7
        '
        Me.UploadImage7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage7.Controls.Add(Me.lblUploadImage7Sec)
        Me.UploadImage7.Controls.Add(Me.btnUploadImage7H)
        Me.UploadImage7.Controls.Add(Me.pbUploadImage7)
        Me.UploadImage7.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage7.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage7.Icon = CType(resources.GetObject("UploadImage7.Icon"), System.Drawing.Image)
        Me.UploadImage7.Name = "UploadImage7"
        Me.UploadImage7.Subtitle = "Image to display for Item # 7"
        Me.UploadImage7.Title = "Upload Image For Item # 7"
        CType(Me.UploadImage7, KellermanSoftware.ThemedWizard.WizardPage).WizardColor = System.Drawing.Color.White
        '
        'lblUploadImage7Sec
        '
        Me.lblUploadImage7Sec.AutoSize = True
        Me.lblUploadImage7Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage7Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage7Sec.Name = "lblUploadImage7Sec"
        Me.lblUploadImage7Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage7Sec.TabIndex = 35
        Me.lblUploadImage7Sec.Text = "Section A"
        '
        'btnUploadImage7H
        '
        Me.btnUploadImage7H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage7H.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage7H.Name = "btnUploadImage7H"
        Me.btnUploadImage7H.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage7H.TabIndex = 10
        Me.btnUploadImage7H.Text = "Upload Picture For Item # 7"
        Me.btnUploadImage7H.UseVisualStyleBackColor = True
        '
        'pbUploadImage7
        '
        Me.pbUploadImage7.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage7.Name = "pbUploadImage7"
    End Sub


End Class
