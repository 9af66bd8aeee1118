Partial Class AddContent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddContent))

        'Label (Section Heading) - for AddInfo3
        Me.lblAddInfo3Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo3Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo3Sec.Name = "lblAddInfo3Sec"
        Me.lblAddInfo3Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo3Sec.TabIndex = 34
        Me.lblAddInfo3Sec.Text = "Section A"
        'TextBox (for Page Title 3)
        Me.tbPageTitle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle3.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle3.MaxLength = 50
        Me.tbPageTitle3.Name = "tbPageTitle3"
        Me.tbPageTitle3.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle3.TabIndex = 6
        'Label
        Me.lblPageTitle3H.AutoSize = True
        Me.lblPageTitle3H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle3H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle3H.Name = "lblPageTitle3H"
        Me.lblPageTitle3H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle3H.TabIndex = 5
        Me.lblPageTitle3H.Text = "Page Title"
        'TextBox (for Item 3 Line 3)
        Me.tbItem3Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem3Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem3Line3.MaxLength = 75
        Me.tbItem3Line3.Name = "tbItem3Line3"
        Me.tbItem3Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem3Line3.TabIndex = 11
        'TextBox (for Item 3 Line 2)
        Me.tbItem3Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem3Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem3Line2.MaxLength = 75
        Me.tbItem3Line2.Name = "tbItem3Line2"
        Me.tbItem3Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem3Line2.TabIndex = 10
        'TextBox (for Item 3 Line 1)
        Me.tbItem3Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem3Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem3Line1.MaxLength = 75
        Me.tbItem3Line1.Name = "tbItem3Line1"
        Me.tbItem3Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem3Line1.TabIndex = 7
        'Label
        Me.lblItem3Line3.AutoSize = True
        Me.lblItem3Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem3Line3.Name = "lblItem3Line3"
        Me.lblItem3Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem3Line3.TabIndex = 12
        Me.lblItem3Line3.Text = "Item 3: Line 3"
        'Label
        Me.lblItem3Line2.AutoSize = True
        Me.lblItem3Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem3Line2.Name = "lblItem3Line2"
        Me.lblItem3Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem3Line2.TabIndex = 9
        Me.lblItem3Line2.Text = "Item 3: Line 2"
        'Label
        Me.lblItem3Line1.AutoSize = True
        Me.lblItem3Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem3Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem3Line1.Name = "lblItem3Line1"
        Me.lblItem3Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem3Line1.TabIndex = 8
        Me.lblItem3Line1.Text = "Item 3: Line 1"

        'Upload4
        Me.UploadImage4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage4.Controls.Add(Me.lblUploadImage4Sec)
        Me.UploadImage4.Controls.Add(Me.btnUploadImage4)
        Me.UploadImage4.Controls.Add(Me.pbUploadImage4)
        Me.UploadImage4.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage4.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage4.Icon = CType(resources.GetObject("UploadImage4.Icon"), System.Drawing.Image)
        Me.UploadImage4.Name = "UploadImage4"
        Me.UploadImage4.Subtitle = "Image to display for Item # 4"
        Me.UploadImage4.Title = "Upload Image For Item # 4"
        Me.UploadImage4.WizardColor = System.Drawing.Color.Black
        'Label (Section Heading)
        Me.lblUploadImage4Sec.AutoSize = True
        Me.lblUploadImage4Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage4Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage4Sec.Name = "lblUploadImage4Sec"
        Me.lblUploadImage4Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage4Sec.TabIndex = 34
        Me.lblUploadImage4Sec.Text = "Section A"
        'Button
        Me.btnUploadImage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage4.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage4.Name = "btnUploadImage4"
        Me.btnUploadImage4.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage4.TabIndex = 8
        Me.btnUploadImage4.Text = "Upload Picture For Item # 4"
        Me.btnUploadImage4.UseVisualStyleBackColor = True
        'Image
        Me.pbUploadImage4.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage4.Name = "pbUploadImage4"
        Me.pbUploadImage4.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage4.TabIndex = 7
        Me.pbUploadImage4.TabStop = False

        'AddInfo4
        Me.AddInfo4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo4.Controls.Add(Me.lblItem4Line3Chars)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line2Chars)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line1Chars)
        Me.AddInfo4.Controls.Add(Me.lblPageTitleChars4H)
        Me.AddInfo4.Controls.Add(Me.lblAddInfo4Sec)
        Me.AddInfo4.Controls.Add(Me.tbPageTitle4)
        Me.AddInfo4.Controls.Add(Me.lblPageTitle4H)
        Me.AddInfo4.Controls.Add(Me.tbItem4Line3)
        Me.AddInfo4.Controls.Add(Me.tbItem4Line2)
        Me.AddInfo4.Controls.Add(Me.tbItem4Line1)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line3)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line2)
        Me.AddInfo4.Controls.Add(Me.lblItem4Line1)
        Me.AddInfo4.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo4.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo4.Icon = CType(resources.GetObject("AddInfo4.Icon"), System.Drawing.Image)
        Me.AddInfo4.Name = "AddInfo4"
        Me.AddInfo4.Subtitle = "Provide details for Item # 4"
        Me.AddInfo4.Title = "Add Details For Item # 4"
        Me.AddInfo4.WizardColor = System.Drawing.Color.Black
        'Label
        Me.lblItem4Line3Chars.AutoSize = True
        Me.lblItem4Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem4Line3Chars.Name = "lblItem4Line3Chars"
        Me.lblItem4Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem4Line3Chars.TabIndex = 50
        Me.lblItem4Line3Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem4Line2Chars.AutoSize = True
        Me.lblItem4Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem4Line2Chars.Name = "lblItem4Line2Chars"
        Me.lblItem4Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem4Line2Chars.TabIndex = 49
        Me.lblItem4Line2Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem4Line1Chars.AutoSize = True
        Me.lblItem4Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem4Line1Chars.Name = "lblItem4Line1Chars"
        Me.lblItem4Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem4Line1Chars.TabIndex = 48
        Me.lblItem4Line1Chars.Text = "Max. 50 characters"
        'Label
        Me.lblPageTitleChars4H.AutoSize = True
        Me.lblPageTitleChars4H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars4H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars4H.Name = "lblPageTitleChars4H"
        Me.lblPageTitleChars4H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars4H.TabIndex = 47
        Me.lblPageTitleChars4H.Text = "Max. 50 characters"
        'Label (Section Heading)
        Me.lblAddInfo4Sec.AutoSize = True
        Me.lblAddInfo4Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo4Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo4Sec.Name = "lblAddInfo4Sec"
        Me.lblAddInfo4Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo4Sec.TabIndex = 34
        Me.lblAddInfo4Sec.Text = "Section A"
        'TextBox (for Page Title 4)
        Me.tbPageTitle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle4.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle4.MaxLength = 50
        Me.tbPageTitle4.Name = "tbPageTitle4"
        Me.tbPageTitle4.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle4.TabIndex = 6
        'Label
        Me.lblPageTitle4H.AutoSize = True
        Me.lblPageTitle4H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle4H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle4H.Name = "lblPageTitle4H"
        Me.lblPageTitle4H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle4H.TabIndex = 5
        Me.lblPageTitle4H.Text = "Page Title"
        'TextBox (for Item 4 Line 3)
        Me.tbItem4Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem4Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem4Line3.MaxLength = 75
        Me.tbItem4Line3.Name = "tbItem4Line3"
        Me.tbItem4Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem4Line3.TabIndex = 11
        'TextBox (for Item 4 Line 2)
        Me.tbItem4Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem4Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem4Line2.MaxLength = 75
        Me.tbItem4Line2.Name = "tbItem4Line2"
        Me.tbItem4Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem4Line2.TabIndex = 10
        'TextBox (for Item 4 Line 1)
        Me.tbItem4Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem4Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem4Line1.MaxLength = 75
        Me.tbItem4Line1.Name = "tbItem4Line1"
        Me.tbItem4Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem4Line1.TabIndex = 7
        'Label
        Me.lblItem4Line3.AutoSize = True
        Me.lblItem4Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem4Line3.Name = "lblItem4Line3"
        Me.lblItem4Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem4Line3.TabIndex = 12
        Me.lblItem4Line3.Text = "Item 4: Line 3"
        'Label
        Me.lblItem4Line2.AutoSize = True
        Me.lblItem4Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem4Line2.Name = "lblItem4Line2"
        Me.lblItem4Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem4Line2.TabIndex = 9
        Me.lblItem4Line2.Text = "Item 4: Line 2"
        'Label
        Me.lblItem4Line1.AutoSize = True
        Me.lblItem4Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem4Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem4Line1.Name = "lblItem4Line1"
        Me.lblItem4Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem4Line1.TabIndex = 8
        Me.lblItem4Line1.Text = "Item 4: Line 1"

        'Upload5
        Me.UploadImage5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage5.Controls.Add(Me.lblUploadImage5Sec)
        Me.UploadImage5.Controls.Add(Me.btnUploadImage5)
        Me.UploadImage5.Controls.Add(Me.pbUploadImage5)
        Me.UploadImage5.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage5.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage5.Icon = CType(resources.GetObject("UploadImage5.Icon"), System.Drawing.Image)
        Me.UploadImage5.Name = "UploadImage5"
        Me.UploadImage5.Subtitle = "Image to display for Item # 5"
        Me.UploadImage5.Title = "Upload Image For Item # 5"
        Me.UploadImage5.WizardColor = System.Drawing.Color.Black
        'Label (Section Heading)
        Me.lblUploadImage5Sec.AutoSize = True
        Me.lblUploadImage5Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage5Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage5Sec.Name = "lblUploadImage5Sec"
        Me.lblUploadImage5Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage5Sec.TabIndex = 34
        Me.lblUploadImage5Sec.Text = "Section A"
        'Button
        Me.btnUploadImage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage5.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage5.Name = "btnUploadImage5"
        Me.btnUploadImage5.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage5.TabIndex = 8
        Me.btnUploadImage5.Text = "Upload Picture For Item # 5"
        Me.btnUploadImage5.UseVisualStyleBackColor = True
        'Image
        Me.pbUploadImage5.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage5.Name = "pbUploadImage5"
        Me.pbUploadImage5.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage5.TabIndex = 7
        Me.pbUploadImage5.TabStop = False

        'AddInfo5
        Me.AddInfo5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo5.Controls.Add(Me.lblItem5Line3Chars)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line2Chars)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line1Chars)
        Me.AddInfo5.Controls.Add(Me.lblPageTitleChars5H)
        Me.AddInfo5.Controls.Add(Me.lblAddInfo5Sec)
        Me.AddInfo5.Controls.Add(Me.tbPageTitle5)
        Me.AddInfo5.Controls.Add(Me.lblPageTitle5H)
        Me.AddInfo5.Controls.Add(Me.tbItem5Line3)
        Me.AddInfo5.Controls.Add(Me.tbItem5Line2)
        Me.AddInfo5.Controls.Add(Me.tbItem5Line1)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line3)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line2)
        Me.AddInfo5.Controls.Add(Me.lblItem5Line1)
        Me.AddInfo5.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo5.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo5.Icon = CType(resources.GetObject("AddInfo5.Icon"), System.Drawing.Image)
        Me.AddInfo5.Name = "AddInfo5"
        Me.AddInfo5.Subtitle = "Provide details for Item # 5"
        Me.AddInfo5.Title = "Add Details For Item # 5"
        Me.AddInfo5.WizardColor = System.Drawing.Color.Black
        'Label
        Me.lblItem5Line3Chars.AutoSize = True
        Me.lblItem5Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem5Line3Chars.Name = "lblItem5Line3Chars"
        Me.lblItem5Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem5Line3Chars.TabIndex = 54
        Me.lblItem5Line3Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem5Line2Chars.AutoSize = True
        Me.lblItem5Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem5Line2Chars.Name = "lblItem5Line2Chars"
        Me.lblItem5Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem5Line2Chars.TabIndex = 53
        Me.lblItem5Line2Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem5Line1Chars.AutoSize = True
        Me.lblItem5Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem5Line1Chars.Name = "lblItem5Line1Chars"
        Me.lblItem5Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem5Line1Chars.TabIndex = 52
        Me.lblItem5Line1Chars.Text = "Max. 50 characters"
        'Label
        Me.lblPageTitleChars5H.AutoSize = True
        Me.lblPageTitleChars5H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars5H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars5H.Name = "lblPageTitleChars5H"
        Me.lblPageTitleChars5H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars5H.TabIndex = 51
        Me.lblPageTitleChars5H.Text = "Max. 50 characters"
        'Label (Section Heading)
        Me.lblAddInfo5Sec.AutoSize = True
        Me.lblAddInfo5Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo5Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo5Sec.Name = "lblAddInfo5Sec"
        Me.lblAddInfo5Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo5Sec.TabIndex = 34
        Me.lblAddInfo5Sec.Text = "Section A"
        'TextBox (for Page Title 5)
        Me.tbPageTitle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle5.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle5.MaxLength = 50
        Me.tbPageTitle5.Name = "tbPageTitle5"
        Me.tbPageTitle5.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle5.TabIndex = 6
        'Label
        Me.lblPageTitle5H.AutoSize = True
        Me.lblPageTitle5H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle5H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle5H.Name = "lblPageTitle5H"
        Me.lblPageTitle5H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle5H.TabIndex = 5
        Me.lblPageTitle5H.Text = "Page Title"

        'TextBox (for Item 5 Line 3)
        Me.tbItem5Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem5Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem5Line3.MaxLength = 75
        Me.tbItem5Line3.Name = "tbItem5Line3"
        Me.tbItem5Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem5Line3.TabIndex = 11
        'TextBox (for Item 5 Line 2)
        Me.tbItem5Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem5Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem5Line2.MaxLength = 75
        Me.tbItem5Line2.Name = "tbItem5Line2"
        Me.tbItem5Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem5Line2.TabIndex = 10
        'TextBox (for Item 5 Line 1)
        Me.tbItem5Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem5Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem5Line1.MaxLength = 75
        Me.tbItem5Line1.Name = "tbItem5Line1"
        Me.tbItem5Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem5Line1.TabIndex = 7
        'Label
        Me.lblItem5Line3.AutoSize = True
        Me.lblItem5Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem5Line3.Name = "lblItem5Line3"
        Me.lblItem5Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem5Line3.TabIndex = 12
        Me.lblItem5Line3.Text = "Item 5: Line 3"
        'Label
        Me.lblItem5Line2.AutoSize = True
        Me.lblItem5Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem5Line2.Name = "lblItem5Line2"
        Me.lblItem5Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem5Line2.TabIndex = 9
        Me.lblItem5Line2.Text = "Item 5: Line 2"
        'Label
        Me.lblItem5Line1.AutoSize = True
        Me.lblItem5Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem5Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem5Line1.Name = "lblItem5Line1"
        Me.lblItem5Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem5Line1.TabIndex = 8
        Me.lblItem5Line1.Text = "Item 5: Line 1"

        'Upload6
        Me.UploadImage6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage6.Controls.Add(Me.lblUploadImage6Sec)
        Me.UploadImage6.Controls.Add(Me.btnUploadImage6)
        Me.UploadImage6.Controls.Add(Me.pbUploadImage6)
        Me.UploadImage6.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage6.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage6.Icon = CType(resources.GetObject("UploadImage6.Icon"), System.Drawing.Image)
        Me.UploadImage6.Name = "UploadImage6"
        Me.UploadImage6.Subtitle = "Image to display for Item # 6"
        Me.UploadImage6.Title = "Upload Image For Item # 6"
        Me.UploadImage6.WizardColor = System.Drawing.Color.Black
        'Label (Section Heading)
        Me.lblUploadImage6Sec.AutoSize = True
        Me.lblUploadImage6Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage6Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage6Sec.Name = "lblUploadImage6Sec"
        Me.lblUploadImage6Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage6Sec.TabIndex = 34
        Me.lblUploadImage6Sec.Text = "Section A"
        'Button
        Me.btnUploadImage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage6.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage6.Name = "btnUploadImage6"
        Me.btnUploadImage6.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage6.TabIndex = 8
        Me.btnUploadImage6.Text = "Upload Picture For Item # 6"
        Me.btnUploadImage6.UseVisualStyleBackColor = True
        'Image
        Me.pbUploadImage6.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage6.Name = "pbUploadImage6"
        Me.pbUploadImage6.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage6.TabIndex = 7
        Me.pbUploadImage6.TabStop = False

        'AddInfo6
        Me.AddInfo6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo6.Controls.Add(Me.lblItem6Line3Chars)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line2Chars)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line1Chars)
        Me.AddInfo6.Controls.Add(Me.lblPageTitleChars6H)
        Me.AddInfo6.Controls.Add(Me.lblAddInfo6Sec)
        Me.AddInfo6.Controls.Add(Me.tbPageTitle6)
        Me.AddInfo6.Controls.Add(Me.lblPageTitle6H)
        Me.AddInfo6.Controls.Add(Me.tbItem6Line3)
        Me.AddInfo6.Controls.Add(Me.tbItem6Line2)
        Me.AddInfo6.Controls.Add(Me.tbItem6Line1)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line3)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line2)
        Me.AddInfo6.Controls.Add(Me.lblItem6Line1)
        Me.AddInfo6.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo6.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo6.Icon = CType(resources.GetObject("AddInfo6.Icon"), System.Drawing.Image)
        Me.AddInfo6.Name = "AddInfo6"
        Me.AddInfo6.Subtitle = "Provide details for Item # 6"
        Me.AddInfo6.Title = "Add Details For Item # 6"
        Me.AddInfo6.WizardColor = System.Drawing.Color.Black
        'Label
        Me.lblItem6Line3Chars.AutoSize = True
        Me.lblItem6Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem6Line3Chars.Name = "lblItem6Line3Chars"
        Me.lblItem6Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem6Line3Chars.TabIndex = 58
        Me.lblItem6Line3Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem6Line2Chars.AutoSize = True
        Me.lblItem6Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem6Line2Chars.Name = "lblItem6Line2Chars"
        Me.lblItem6Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem6Line2Chars.TabIndex = 57
        Me.lblItem6Line2Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem6Line1Chars.AutoSize = True
        Me.lblItem6Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem6Line1Chars.Name = "lblItem6Line1Chars"
        Me.lblItem6Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem6Line1Chars.TabIndex = 56
        Me.lblItem6Line1Chars.Text = "Max. 50 characters"
        'Label
        Me.lblPageTitleChars6H.AutoSize = True
        Me.lblPageTitleChars6H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars6H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars6H.Name = "lblPageTitleChars6H"
        Me.lblPageTitleChars6H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars6H.TabIndex = 55
        Me.lblPageTitleChars6H.Text = "Max. 50 characters"
        'Label (Section Heading)
        Me.lblAddInfo6Sec.AutoSize = True
        Me.lblAddInfo6Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo6Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo6Sec.Name = "lblAddInfo6Sec"
        Me.lblAddInfo6Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo6Sec.TabIndex = 34
        Me.lblAddInfo6Sec.Text = "Section A"
        'TextBox (for Page Title 6)
        Me.tbPageTitle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle6.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle6.MaxLength = 50
        Me.tbPageTitle6.Name = "tbPageTitle6"
        Me.tbPageTitle6.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle6.TabIndex = 6
        'Label
        Me.lblPageTitle6H.AutoSize = True
        Me.lblPageTitle6H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle6H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle6H.Name = "lblPageTitle6H"
        Me.lblPageTitle6H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle6H.TabIndex = 5
        Me.lblPageTitle6H.Text = "Page Title"
        'TextBox (for Item 6 Line 3)
        Me.tbItem6Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem6Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem6Line3.MaxLength = 75
        Me.tbItem6Line3.Name = "tbItem6Line3"
        Me.tbItem6Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem6Line3.TabIndex = 11
        'TextBox (for Item 6 Line 2)
        Me.tbItem6Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem6Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem6Line2.MaxLength = 75
        Me.tbItem6Line2.Name = "tbItem6Line2"
        Me.tbItem6Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem6Line2.TabIndex = 10
        'TextBox (for Item 6 Line 1)
        Me.tbItem6Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem6Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem6Line1.MaxLength = 75
        Me.tbItem6Line1.Name = "tbItem6Line1"
        Me.tbItem6Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem6Line1.TabIndex = 7
        'Label
        Me.lblItem6Line3.AutoSize = True
        Me.lblItem6Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem6Line3.Name = "lblItem6Line3"
        Me.lblItem6Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem6Line3.TabIndex = 12
        Me.lblItem6Line3.Text = "Item 6: Line 3"
        'Label
        Me.lblItem6Line2.AutoSize = True
        Me.lblItem6Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem6Line2.Name = "lblItem6Line2"
        Me.lblItem6Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem6Line2.TabIndex = 9
        Me.lblItem6Line2.Text = "Item 6: Line 2"
        'Label
        Me.lblItem6Line1.AutoSize = True
        Me.lblItem6Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem6Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem6Line1.Name = "lblItem6Line1"
        Me.lblItem6Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem6Line1.TabIndex = 8
        Me.lblItem6Line1.Text = "Item 6: Line 1"

        'Upload7
        Me.UploadImage7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage7.Controls.Add(Me.lblUploadImage7Sec)
        Me.UploadImage7.Controls.Add(Me.btnUploadImage7)
        Me.UploadImage7.Controls.Add(Me.pbUploadImage7)
        Me.UploadImage7.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage7.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage7.Icon = CType(resources.GetObject("UploadImage7.Icon"), System.Drawing.Image)
        Me.UploadImage7.Name = "UploadImage7"
        Me.UploadImage7.Subtitle = "Image to display for Item # 7"
        Me.UploadImage7.Title = "Upload Image For Item # 7"
        Me.UploadImage7.WizardColor = System.Drawing.Color.Black
        'Label (Section Heading)
        Me.lblUploadImage7Sec.AutoSize = True
        Me.lblUploadImage7Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage7Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage7Sec.Name = "lblUploadImage7Sec"
        Me.lblUploadImage7Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage7Sec.TabIndex = 34
        Me.lblUploadImage7Sec.Text = "Section A"
        'Button
        Me.btnUploadImage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage7.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage7.Name = "btnUploadImage7"
        Me.btnUploadImage7.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage7.TabIndex = 8
        Me.btnUploadImage7.Text = "Upload Picture For Item # 7"
        Me.btnUploadImage7.UseVisualStyleBackColor = True
        'Image
        Me.pbUploadImage7.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage7.Name = "pbUploadImage7"
        Me.pbUploadImage7.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage7.TabIndex = 7
        Me.pbUploadImage7.TabStop = False

        'AddInfo7
        Me.AddInfo7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo7.Controls.Add(Me.lblItem7Line3Chars)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line2Chars)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line1Chars)
        Me.AddInfo7.Controls.Add(Me.lblPageTitleChars7H)
        Me.AddInfo7.Controls.Add(Me.lblAddInfo7Sec)
        Me.AddInfo7.Controls.Add(Me.tbPageTitle7)
        Me.AddInfo7.Controls.Add(Me.lblPageTitle7H)
        Me.AddInfo7.Controls.Add(Me.tbItem7Line3)
        Me.AddInfo7.Controls.Add(Me.tbItem7Line2)
        Me.AddInfo7.Controls.Add(Me.tbItem7Line1)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line3)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line2)
        Me.AddInfo7.Controls.Add(Me.lblItem7Line1)
        Me.AddInfo7.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo7.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo7.Icon = CType(resources.GetObject("AddInfo7.Icon"), System.Drawing.Image)
        Me.AddInfo7.Name = "AddInfo7"
        Me.AddInfo7.Subtitle = "Provide details for Item # 7"
        Me.AddInfo7.Title = "Add Details For Item # 7"
        Me.AddInfo7.WizardColor = System.Drawing.Color.Black
        'Label
        Me.lblItem7Line3Chars.AutoSize = True
        Me.lblItem7Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem7Line3Chars.Name = "lblItem7Line3Chars"
        Me.lblItem7Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem7Line3Chars.TabIndex = 62
        Me.lblItem7Line3Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem7Line2Chars.AutoSize = True
        Me.lblItem7Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem7Line2Chars.Name = "lblItem7Line2Chars"
        Me.lblItem7Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem7Line2Chars.TabIndex = 61
        Me.lblItem7Line2Chars.Text = "Max. 50 characters"
        'Label
        Me.lblItem7Line1Chars.AutoSize = True
        Me.lblItem7Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem7Line1Chars.Name = "lblItem7Line1Chars"
        Me.lblItem7Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem7Line1Chars.TabIndex = 60
        Me.lblItem7Line1Chars.Text = "Max. 50 characters"
        'Label
        Me.lblPageTitleChars7H.AutoSize = True
        Me.lblPageTitleChars7H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars7H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars7H.Name = "lblPageTitleChars7H"
        Me.lblPageTitleChars7H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars7H.TabIndex = 59
        Me.lblPageTitleChars7H.Text = "Max. 50 characters"
        'Label (Section Heading)
        Me.lblAddInfo7Sec.AutoSize = True
        Me.lblAddInfo7Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo7Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo7Sec.Name = "lblAddInfo7Sec"
        Me.lblAddInfo7Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo7Sec.TabIndex = 34
        Me.lblAddInfo7Sec.Text = "Section A"
        'TextBox (for Page Title 7)
        Me.tbPageTitle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle7.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle7.MaxLength = 50
        Me.tbPageTitle7.Name = "tbPageTitle7"
        Me.tbPageTitle7.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle7.TabIndex = 6
        'Label
        Me.lblPageTitle7H.AutoSize = True
        Me.lblPageTitle7H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle7H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle7H.Name = "lblPageTitle7H"
        Me.lblPageTitle7H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle7H.TabIndex = 5
        Me.lblPageTitle7H.Text = "Page Title"
        'TextBox (for Item 7 Line 3)
        Me.tbItem7Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem7Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem7Line3.MaxLength = 75
        Me.tbItem7Line3.Name = "tbItem7Line3"
        Me.tbItem7Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem7Line3.TabIndex = 11
        'TextBox (for Item 7 Line 2)
        Me.tbItem7Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem7Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem7Line2.MaxLength = 75
        Me.tbItem7Line2.Name = "tbItem7Line2"
        Me.tbItem7Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem7Line2.TabIndex = 10
        'TextBox (for Item 7 Line 1)
        Me.tbItem7Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem7Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem7Line1.MaxLength = 75
        Me.tbItem7Line1.Name = "tbItem7Line1"
        Me.tbItem7Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem7Line1.TabIndex = 7
        'Label
        Me.lblItem7Line3.AutoSize = True
        Me.lblItem7Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem7Line3.Name = "lblItem7Line3"
        Me.lblItem7Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem7Line3.TabIndex = 12
        Me.lblItem7Line3.Text = "Item 7: Line 3"
        'Label
        Me.lblItem7Line2.AutoSize = True
        Me.lblItem7Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem7Line2.Name = "lblItem7Line2"
        Me.lblItem7Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem7Line2.TabIndex = 9
        Me.lblItem7Line2.Text = "Item 7: Line 2"
        'Label
        Me.lblItem7Line1.AutoSize = True
        Me.lblItem7Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem7Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem7Line1.Name = "lblItem7Line1"
        Me.lblItem7Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem7Line1.TabIndex = 8
        Me.lblItem7Line1.Text = "Item 7: Line 1"

        'Upload8
        Me.UploadImage8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage8.Controls.Add(Me.lblUploadImage8Sec)
        Me.UploadImage8.Controls.Add(Me.btnUploadImage8)
        Me.UploadImage8.Controls.Add(Me.pbUploadImage8)
        Me.UploadImage8.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage8.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage8.Icon = CType(resources.GetObject("UploadImage8.Icon"), System.Drawing.Image)
        Me.UploadImage8.Name = "UploadImage8"
        Me.UploadImage8.Subtitle = "Image to display for Item # 8"
        Me.UploadImage8.Title = "Upload Image For Item # 8"
        Me.UploadImage8.WizardColor = System.Drawing.Color.Black
        'Label (Section Heading)
        Me.lblUploadImage8Sec.AutoSize = True
        Me.lblUploadImage8Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage8Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage8Sec.Name = "lblUploadImage8Sec"
        Me.lblUploadImage8Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage8Sec.TabIndex = 34
        Me.lblUploadImage8Sec.Text = "Section A"
        'Button
        Me.btnUploadImage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage8.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage8.Name = "btnUploadImage8"
        Me.btnUploadImage8.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage8.TabIndex = 8
        Me.btnUploadImage8.Text = "Upload Picture For Item # 8"
        Me.btnUploadImage8.UseVisualStyleBackColor = True
        'Image
        Me.pbUploadImage8.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage8.Name = "pbUploadImage8"
        Me.pbUploadImage8.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage8.TabIndex = 7
        Me.pbUploadImage8.TabStop = False

        'AddInfo8
        Me.AddInfo8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo8.Controls.Add(Me.lblItem8Line3Chars)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line2Chars)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line1Chars)
        Me.AddInfo8.Controls.Add(Me.lblPageTitleChars8H)
        Me.AddInfo8.Controls.Add(Me.lblAddInfo8Sec)
        Me.AddInfo8.Controls.Add(Me.tbPageTitle8)
        Me.AddInfo8.Controls.Add(Me.lblPageTitle8H)
        Me.AddInfo8.Controls.Add(Me.tbItem8Line3)
        Me.AddInfo8.Controls.Add(Me.tbItem8Line2)
        Me.AddInfo8.Controls.Add(Me.tbItem8Line1)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line3)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line2)
        Me.AddInfo8.Controls.Add(Me.lblItem8Line1)
        Me.AddInfo8.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo8.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo8.Icon = CType(resources.GetObject("AddInfo8.Icon"), System.Drawing.Image)
        Me.AddInfo8.Name = "AddInfo8"
        Me.AddInfo8.Subtitle = "Provide details for Item # 8"
        Me.AddInfo8.Title = "Add Details For Item # 8"
        Me.AddInfo8.WizardColor = System.Drawing.Color.Black
        'Label
        Me.lblItem8Line3Chars.AutoSize = True
        Me.lblItem8Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

End Class
