Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddContent))
        '
        'lblItem8Line3Chars
        '
        Me.lblItem8Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem8Line3Chars.Name = "lblItem8Line3Chars"
        Me.lblItem8Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem8Line3Chars.TabIndex = 66
        Me.lblItem8Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem8Line2Chars
        '
        Me.lblItem8Line2Chars.AutoSize = True
        Me.lblItem8Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem8Line2Chars.Name = "lblItem8Line2Chars"
        Me.lblItem8Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem8Line2Chars.TabIndex = 65
        Me.lblItem8Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem8Line1Chars
        '
        Me.lblItem8Line1Chars.AutoSize = True
        Me.lblItem8Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem8Line1Chars.Name = "lblItem8Line1Chars"
        Me.lblItem8Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem8Line1Chars.TabIndex = 64
        Me.lblItem8Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars8H
        '
        Me.lblPageTitleChars8H.AutoSize = True
        Me.lblPageTitleChars8H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars8H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars8H.Name = "lblPageTitleChars8H"
        Me.lblPageTitleChars8H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars8H.TabIndex = 63
        Me.lblPageTitleChars8H.Text = "Max. 50 characters"
        '
        'lblAddInfo8Sec
        '
        Me.lblAddInfo8Sec.AutoSize = True
        Me.lblAddInfo8Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo8Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo8Sec.Name = "lblAddInfo8Sec"
        Me.lblAddInfo8Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo8Sec.TabIndex = 34
        Me.lblAddInfo8Sec.Text = "Section A"
        '
        'tbPageTitle8
        '
        Me.tbPageTitle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle8.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle8.MaxLength = 50
        Me.tbPageTitle8.Name = "tbPageTitle8"
        Me.tbPageTitle8.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle8.TabIndex = 6
        '
        'lblPageTitle8H
        '
        Me.lblPageTitle8H.AutoSize = True
        Me.lblPageTitle8H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle8H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle8H.Name = "lblPageTitle8H"
        Me.lblPageTitle8H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle8H.TabIndex = 5
        Me.lblPageTitle8H.Text = "Page Title"
        '
        'tbItem8Line3
        '
        Me.tbItem8Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem8Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem8Line3.MaxLength = 75
        Me.tbItem8Line3.Name = "tbItem8Line3"
        Me.tbItem8Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem8Line3.TabIndex = 11
        '
        'tbItem8Line2
        '
        Me.tbItem8Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem8Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem8Line2.MaxLength = 75
        Me.tbItem8Line2.Name = "tbItem8Line2"
        Me.tbItem8Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem8Line2.TabIndex = 10
        '
        'tbItem8Line1
        '
        Me.tbItem8Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem8Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem8Line1.MaxLength = 75
        Me.tbItem8Line1.Name = "tbItem8Line1"
        Me.tbItem8Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem8Line1.TabIndex = 7
        '
        'lblItem8Line3
        '
        Me.lblItem8Line3.AutoSize = True
        Me.lblItem8Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem8Line3.Name = "lblItem8Line3"
        Me.lblItem8Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem8Line3.TabIndex = 12
        Me.lblItem8Line3.Text = "Item 8: Line 3"
        '
        'lblItem8Line2
        '
        Me.lblItem8Line2.AutoSize = True
        Me.lblItem8Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem8Line2.Name = "lblItem8Line2"
        Me.lblItem8Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem8Line2.TabIndex = 9
        Me.lblItem8Line2.Text = "Item 8: Line 2"
        '
        'lblItem8Line1
        '
        Me.lblItem8Line1.AutoSize = True
        Me.lblItem8Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem8Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem8Line1.Name = "lblItem8Line1"
        Me.lblItem8Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem8Line1.TabIndex = 8
        Me.lblItem8Line1.Text = "Item 8: Line 1"
        '
        'UploadImage9
        '
        Me.UploadImage9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage9.Controls.Add(Me.lblUploadImage9Sec)
        Me.UploadImage9.Controls.Add(Me.btnUploadImage9)
        Me.UploadImage9.Controls.Add(Me.pbUploadImage9)
        Me.UploadImage9.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage9.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage9.Icon = CType(resources.GetObject("UploadImage9.Icon"), System.Drawing.Image)
        Me.UploadImage9.Name = "UploadImage9"
        Me.UploadImage9.Subtitle = "Image to display for Item # 9"
        Me.UploadImage9.Title = "Upload Image For Item # 9"
        Me.UploadImage9.WizardColor = System.Drawing.Color.Black
        '
        'lblUploadImage9Sec
        '
        Me.lblUploadImage9Sec.AutoSize = True
        Me.lblUploadImage9Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage9Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage9Sec.Name = "lblUploadImage9Sec"
        Me.lblUploadImage9Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage9Sec.TabIndex = 34
        Me.lblUploadImage9Sec.Text = "Section A"
        '
        'btnUploadImage9
        '
        Me.btnUploadImage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage9.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage9.Name = "btnUploadImage9"
        Me.btnUploadImage9.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage9.TabIndex = 8
        Me.btnUploadImage9.Text = "Upload Picture For Item # 9"
        Me.btnUploadImage9.UseVisualStyleBackColor = True
        '
        'pbUploadImage9
        '
        Me.pbUploadImage9.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage9.Name = "pbUploadImage9"
        Me.pbUploadImage9.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage9.TabIndex = 7
        Me.pbUploadImage9.TabStop = False
        '
        'AddInfo9
        '
        Me.AddInfo9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo9.Controls.Add(Me.lblItem9Line3Chars)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line2Chars)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line1Chars)
        Me.AddInfo9.Controls.Add(Me.lblPageTitleChars9H)
        Me.AddInfo9.Controls.Add(Me.lblAddInfo9Sec)
        Me.AddInfo9.Controls.Add(Me.tbPageTitle9)
        Me.AddInfo9.Controls.Add(Me.lblPageTitle9H)
        Me.AddInfo9.Controls.Add(Me.tbItem9Line3)
        Me.AddInfo9.Controls.Add(Me.tbItem9Line2)
        Me.AddInfo9.Controls.Add(Me.tbItem9Line1)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line3)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line2)
        Me.AddInfo9.Controls.Add(Me.lblItem9Line1)
        Me.AddInfo9.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo9.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo9.Icon = CType(resources.GetObject("AddInfo9.Icon"), System.Drawing.Image)
        Me.AddInfo9.Name = "AddInfo9"
        Me.AddInfo9.Subtitle = "Provide details for Item # 9"
        Me.AddInfo9.Title = "Add Details For Item # 9"
        Me.AddInfo9.WizardColor = System.Drawing.Color.Black
        '
        'lblItem9Line3Chars
        '
        Me.lblItem9Line3Chars.AutoSize = True
        Me.lblItem9Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem9Line3Chars.Name = "lblItem9Line3Chars"
        Me.lblItem9Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem9Line3Chars.TabIndex = 70
        Me.lblItem9Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem9Line2Chars
        '
        Me.lblItem9Line2Chars.AutoSize = True
        Me.lblItem9Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem9Line2Chars.Name = "lblItem9Line2Chars"
        Me.lblItem9Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem9Line2Chars.TabIndex = 69
        Me.lblItem9Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem9Line1Chars
        '
        Me.lblItem9Line1Chars.AutoSize = True
        Me.lblItem9Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem9Line1Chars.Name = "lblItem9Line1Chars"
        Me.lblItem9Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem9Line1Chars.TabIndex = 68
        Me.lblItem9Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars9H
        '
        Me.lblPageTitleChars9H.AutoSize = True
        Me.lblPageTitleChars9H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars9H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars9H.Name = "lblPageTitleChars9H"
        Me.lblPageTitleChars9H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars9H.TabIndex = 67
        Me.lblPageTitleChars9H.Text = "Max. 50 characters"
        '
        'lblAddInfo9Sec
        '
        Me.lblAddInfo9Sec.AutoSize = True
        Me.lblAddInfo9Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo9Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo9Sec.Name = "lblAddInfo9Sec"
        Me.lblAddInfo9Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo9Sec.TabIndex = 34
        Me.lblAddInfo9Sec.Text = "Section A"
        '
        'tbPageTitle9
        '
        Me.tbPageTitle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle9.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle9.MaxLength = 50
        Me.tbPageTitle9.Name = "tbPageTitle9"
        Me.tbPageTitle9.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle9.TabIndex = 6
        '
        'lblPageTitle9H
        '
        Me.lblPageTitle9H.AutoSize = True
        Me.lblPageTitle9H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle9H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle9H.Name = "lblPageTitle9H"
        Me.lblPageTitle9H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle9H.TabIndex = 5
        Me.lblPageTitle9H.Text = "Page Title"
        '
        'tbItem9Line3
        '
        Me.tbItem9Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem9Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem9Line3.MaxLength = 75
        Me.tbItem9Line3.Name = "tbItem9Line3"
        Me.tbItem9Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem9Line3.TabIndex = 11
        '
        'tbItem9Line2
        '
        Me.tbItem9Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem9Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem9Line2.MaxLength = 75
        Me.tbItem9Line2.Name = "tbItem9Line2"
        Me.tbItem9Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem9Line2.TabIndex = 10
        '
        'tbItem9Line1
        '
        Me.tbItem9Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem9Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem9Line1.MaxLength = 75
        Me.tbItem9Line1.Name = "tbItem9Line1"
        Me.tbItem9Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem9Line1.TabIndex = 7
        '
        'lblItem9Line3
        '
        Me.lblItem9Line3.AutoSize = True
        Me.lblItem9Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem9Line3.Name = "lblItem9Line3"
        Me.lblItem9Line3.Size = New System.Drawing.Size(95, 15)
        Me.lblItem9Line3.TabIndex = 12
        Me.lblItem9Line3.Text = "Item 9: Line 3"
        '
        'lblItem9Line2
        '
        Me.lblItem9Line2.AutoSize = True
        Me.lblItem9Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem9Line2.Name = "lblItem9Line2"
        Me.lblItem9Line2.Size = New System.Drawing.Size(95, 15)
        Me.lblItem9Line2.TabIndex = 9
        Me.lblItem9Line2.Text = "Item 9: Line 2"
        '
        'lblItem9Line1
        '
        Me.lblItem9Line1.AutoSize = True
        Me.lblItem9Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem9Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem9Line1.Name = "lblItem9Line1"
        Me.lblItem9Line1.Size = New System.Drawing.Size(95, 15)
        Me.lblItem9Line1.TabIndex = 8
        Me.lblItem9Line1.Text = "Item 9: Line 1"
        '
        'UploadImage10
        '
        Me.UploadImage10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadImage10.Controls.Add(Me.lblUploadImage10Sec)
        Me.UploadImage10.Controls.Add(Me.btnUploadImage10)
        Me.UploadImage10.Controls.Add(Me.pbUploadImage10)
        Me.UploadImage10.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadImage10.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadImage10.Icon = CType(resources.GetObject("UploadImage10.Icon"), System.Drawing.Image)
        Me.UploadImage10.Name = "UploadImage10"
        Me.UploadImage10.Subtitle = "Image to display for Item # 10"
        Me.UploadImage10.Title = "Upload Image For Item # 10"
        Me.UploadImage10.WizardColor = System.Drawing.Color.Black
        '
        'lblUploadImage10Sec
        '
        Me.lblUploadImage10Sec.AutoSize = True
        Me.lblUploadImage10Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadImage10Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadImage10Sec.Name = "lblUploadImage10Sec"
        Me.lblUploadImage10Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadImage10Sec.TabIndex = 34
        Me.lblUploadImage10Sec.Text = "Section A"
        '
        'btnUploadImage10
        '
        Me.btnUploadImage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadImage10.Location = New System.Drawing.Point(168, 85)
        Me.btnUploadImage10.Name = "btnUploadImage10"
        Me.btnUploadImage10.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadImage10.TabIndex = 8
        Me.btnUploadImage10.Text = "Upload Picture For Item # 10"
        Me.btnUploadImage10.UseVisualStyleBackColor = True
        '
        'pbUploadImage10
        '
        Me.pbUploadImage10.Location = New System.Drawing.Point(120, 125)
        Me.pbUploadImage10.Name = "pbUploadImage10"
        Me.pbUploadImage10.Size = New System.Drawing.Size(320, 230)
        Me.pbUploadImage10.TabIndex = 7
        Me.pbUploadImage10.TabStop = False
        '
        'AddInfo10
        '
        Me.AddInfo10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddInfo10.Controls.Add(Me.lblItem10Line3Chars)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line2Chars)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line1Chars)
        Me.AddInfo10.Controls.Add(Me.lblPageTitleChars10H)
        Me.AddInfo10.Controls.Add(Me.lblAddInfo10Sec)
        Me.AddInfo10.Controls.Add(Me.tbPageTitle10)
        Me.AddInfo10.Controls.Add(Me.lblPageTitle10H)
        Me.AddInfo10.Controls.Add(Me.tbItem10Line3)
        Me.AddInfo10.Controls.Add(Me.tbItem10Line2)
        Me.AddInfo10.Controls.Add(Me.tbItem10Line1)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line3)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line2)
        Me.AddInfo10.Controls.Add(Me.lblItem10Line1)
        Me.AddInfo10.HeaderPanelBackgroundImage = CType(resources.GetObject("AddInfo10.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.AddInfo10.Icon = CType(resources.GetObject("AddInfo10.Icon"), System.Drawing.Image)
        Me.AddInfo10.Name = "AddInfo10"
        Me.AddInfo10.Subtitle = "Provide details for Item # 10"
        Me.AddInfo10.Title = "Add Details For Item # 10"
        Me.AddInfo10.WizardColor = System.Drawing.Color.Black
        '
        'lblItem10Line3Chars
        '
        Me.lblItem10Line3Chars.AutoSize = True
        Me.lblItem10Line3Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line3Chars.Location = New System.Drawing.Point(413, 260)
        Me.lblItem10Line3Chars.Name = "lblItem10Line3Chars"
        Me.lblItem10Line3Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem10Line3Chars.TabIndex = 74
        Me.lblItem10Line3Chars.Text = "Max. 50 characters"
        '
        'lblItem10Line2Chars
        '
        Me.lblItem10Line2Chars.AutoSize = True
        Me.lblItem10Line2Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line2Chars.Location = New System.Drawing.Point(413, 230)
        Me.lblItem10Line2Chars.Name = "lblItem10Line2Chars"
        Me.lblItem10Line2Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem10Line2Chars.TabIndex = 73
        Me.lblItem10Line2Chars.Text = "Max. 50 characters"
        '
        'lblItem10Line1Chars
        '
        Me.lblItem10Line1Chars.AutoSize = True
        Me.lblItem10Line1Chars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line1Chars.Location = New System.Drawing.Point(413, 200)
        Me.lblItem10Line1Chars.Name = "lblItem10Line1Chars"
        Me.lblItem10Line1Chars.Size = New System.Drawing.Size(111, 15)
        Me.lblItem10Line1Chars.TabIndex = 72
        Me.lblItem10Line1Chars.Text = "Max. 50 characters"
        '
        'lblPageTitleChars10H
        '
        Me.lblPageTitleChars10H.AutoSize = True
        Me.lblPageTitleChars10H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitleChars10H.Location = New System.Drawing.Point(413, 168)
        Me.lblPageTitleChars10H.Name = "lblPageTitleChars10H"
        Me.lblPageTitleChars10H.Size = New System.Drawing.Size(111, 15)
        Me.lblPageTitleChars10H.TabIndex = 71
        Me.lblPageTitleChars10H.Text = "Max. 50 characters"
        '
        'lblAddInfo10Sec
        '
        Me.lblAddInfo10Sec.AutoSize = True
        Me.lblAddInfo10Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo10Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddInfo10Sec.Name = "lblAddInfo10Sec"
        Me.lblAddInfo10Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddInfo10Sec.TabIndex = 34
        Me.lblAddInfo10Sec.Text = "Section A"
        '
        'tbPageTitle10
        '
        Me.tbPageTitle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPageTitle10.Location = New System.Drawing.Point(152, 165)
        Me.tbPageTitle10.MaxLength = 50
        Me.tbPageTitle10.Name = "tbPageTitle10"
        Me.tbPageTitle10.Size = New System.Drawing.Size(250, 21)
        Me.tbPageTitle10.TabIndex = 6
        '
        'lblPageTitle10H
        '
        Me.lblPageTitle10H.AutoSize = True
        Me.lblPageTitle10H.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageTitle10H.Location = New System.Drawing.Point(37, 168)
        Me.lblPageTitle10H.Name = "lblPageTitle10H"
        Me.lblPageTitle10H.Size = New System.Drawing.Size(72, 15)
        Me.lblPageTitle10H.TabIndex = 5
        Me.lblPageTitle10H.Text = "Page Title"
        '
        'tbItem10Line3
        '
        Me.tbItem10Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem10Line3.Location = New System.Drawing.Point(152, 257)
        Me.tbItem10Line3.MaxLength = 75
        Me.tbItem10Line3.Name = "tbItem10Line3"
        Me.tbItem10Line3.Size = New System.Drawing.Size(250, 21)
        Me.tbItem10Line3.TabIndex = 11
        '
        'tbItem10Line2
        '
        Me.tbItem10Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem10Line2.Location = New System.Drawing.Point(152, 227)
        Me.tbItem10Line2.MaxLength = 75
        Me.tbItem10Line2.Name = "tbItem10Line2"
        Me.tbItem10Line2.Size = New System.Drawing.Size(250, 21)
        Me.tbItem10Line2.TabIndex = 10
        '
        'tbItem10Line1
        '
        Me.tbItem10Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbItem10Line1.Location = New System.Drawing.Point(152, 197)
        Me.tbItem10Line1.MaxLength = 75
        Me.tbItem10Line1.Name = "tbItem10Line1"
        Me.tbItem10Line1.Size = New System.Drawing.Size(250, 21)
        Me.tbItem10Line1.TabIndex = 7
        '
        'lblItem10Line3
        '
        Me.lblItem10Line3.AutoSize = True
        Me.lblItem10Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line3.Location = New System.Drawing.Point(37, 260)
        Me.lblItem10Line3.Name = "lblItem10Line3"
        Me.lblItem10Line3.Size = New System.Drawing.Size(103, 15)
        Me.lblItem10Line3.TabIndex = 12
        Me.lblItem10Line3.Text = "Item 10: Line 3"
        '
        'lblItem10Line2
        '
        Me.lblItem10Line2.AutoSize = True
        Me.lblItem10Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line2.Location = New System.Drawing.Point(37, 230)
        Me.lblItem10Line2.Name = "lblItem10Line2"
        Me.lblItem10Line2.Size = New System.Drawing.Size(103, 15)
        Me.lblItem10Line2.TabIndex = 9
        Me.lblItem10Line2.Text = "Item 10: Line 2"
        '
        'lblItem10Line1
        '
        Me.lblItem10Line1.AutoSize = True
        Me.lblItem10Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem10Line1.Location = New System.Drawing.Point(37, 200)
        Me.lblItem10Line1.Name = "lblItem10Line1"
        Me.lblItem10Line1.Size = New System.Drawing.Size(103, 15)
        Me.lblItem10Line1.TabIndex = 8
        Me.lblItem10Line1.Text = "Item 10: Line 1"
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
        Me.AddAudio.WizardColor = System.Drawing.Color.Black
        '
        'lblAddAudioSec
        '
        Me.lblAddAudioSec.AutoSize = True
        Me.lblAddAudioSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddAudioSec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddAudioSec.Name = "lblAddAudioSec"
        Me.lblAddAudioSec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddAudioSec.TabIndex = 37
        Me.lblAddAudioSec.Text = "Section A"
        '
        'btnAddAudio
        '
        Me.btnAddAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAudio.Location = New System.Drawing.Point(168, 210)
        Me.btnAddAudio.Name = "btnAddAudio"
        Me.btnAddAudio.Size = New System.Drawing.Size(225, 23)
        Me.btnAddAudio.TabIndex = 5
        Me.btnAddAudio.Text = "Upload Your Audio File"
        Me.btnAddAudio.UseVisualStyleBackColor = True
        '
        'UploadCustomContent
        '
        Me.UploadCustomContent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UploadCustomContent.Controls.Add(Me.lblUploadCustomContentSec)
        Me.UploadCustomContent.Controls.Add(Me.btnUploadCustomContent)
        Me.UploadCustomContent.HeaderPanelBackgroundImage = CType(resources.GetObject("UploadCustomContent.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.UploadCustomContent.Icon = CType(resources.GetObject("UploadCustomContent.Icon"), System.Drawing.Image)
        Me.UploadCustomContent.Name = "UploadCustomContent"
        Me.UploadCustomContent.Subtitle = "Upload your custom content"
        Me.UploadCustomContent.Title = "Upload Custom Content"
        Me.UploadCustomContent.WizardColor = System.Drawing.Color.Black
        '
        'lblUploadCustomContentSec
        '
        Me.lblUploadCustomContentSec.AutoSize = True
        Me.lblUploadCustomContentSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadCustomContentSec.Location = New System.Drawing.Point(485, 70)
        Me.lblUploadCustomContentSec.Name = "lblUploadCustomContentSec"
        Me.lblUploadCustomContentSec.Size = New System.Drawing.Size(67, 15)
        Me.lblUploadCustomContentSec.TabIndex = 34
        Me.lblUploadCustomContentSec.Text = "Section A"
        '
        'btnUploadCustomContent
        '
        Me.btnUploadCustomContent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadCustomContent.Location = New System.Drawing.Point(168, 210)
        Me.btnUploadCustomContent.Name = "btnUploadCustomContent"
        Me.btnUploadCustomContent.Size = New System.Drawing.Size(225, 23)
        Me.btnUploadCustomContent.TabIndex = 4
        Me.btnUploadCustomContent.Text = "Upload Your Content"
        Me.btnUploadCustomContent.UseVisualStyleBackColor = True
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
        Me.AddURL.WizardColor = System.Drawing.Color.Black
        '
        'lblExample
        '
        Me.lblExample.AutoSize = True
        Me.lblExample.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExample.Location = New System.Drawing.Point(68, 235)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.Size = New System.Drawing.Size(284, 15)
        Me.lblExample.TabIndex = 38
        Me.lblExample.Text = "Example: http://www.somesite.com/somepage.htm"
        '
        'tbURL
        '
        Me.tbURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbURL.Location = New System.Drawing.Point(68, 207)
        Me.tbURL.MaxLength = 90
        Me.tbURL.Name = "tbURL"
        Me.tbURL.Size = New System.Drawing.Size(425, 21)
        Me.tbURL.TabIndex = 37
        '
        'lblURL
        '
        Me.lblURL.AutoSize = True
        Me.lblURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblURL.Location = New System.Drawing.Point(68, 185)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(104, 15)
        Me.lblURL.TabIndex = 36
        Me.lblURL.Text = "Web Page URL"
        '
        'lblAddURLSec
        '
        Me.lblAddURLSec.AutoSize = True
        Me.lblAddURLSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddURLSec.Location = New System.Drawing.Point(485, 70)
        Me.lblAddURLSec.Name = "lblAddURLSec"
        Me.lblAddURLSec.Size = New System.Drawing.Size(67, 15)
        Me.lblAddURLSec.TabIndex = 35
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
        Me.ProceedToNextPanel.WizardColor = System.Drawing.Color.Black
        '
        'rbDONE
        '
        Me.rbDONE.AutoSize = True
        Me.rbDONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDONE.Location = New System.Drawing.Point(316, 327)
        Me.rbDONE.Name = "rbDONE"
        Me.rbDONE.Size = New System.Drawing.Size(64, 19)
        Me.rbDONE.TabIndex = 15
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
        Me.lblPanelDStatus.TabIndex = 14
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
        Me.lblPanelCStatus.TabIndex = 13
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
        Me.lblPanelBStatus.TabIndex = 12
        Me.lblPanelBStatus.Text = "Not setup"
        '
        'lblPanelAStatus
        '
        Me.lblPanelAStatus.AutoSize = True
        Me.lblPanelAStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelAStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPanelAStatus.Location = New System.Drawing.Point(335, 115)
        Me.lblPanelAStatus.Name = "lblPanelAStatus"
        Me.lblPanelAStatus.Size = New System.Drawing.Size(59, 15)
        Me.lblPanelAStatus.TabIndex = 11
        Me.lblPanelAStatus.Text = "Not setup"
        '
        'pbNextPanel
        '
        Me.pbNextPanel.ErrorImage = Nothing
        Me.pbNextPanel.Image = My.Resources.Resources.Layout1AH
        Me.pbNextPanel.InitialImage = Nothing
        Me.pbNextPanel.Location = New System.Drawing.Point(116, 185)
        Me.pbNextPanel.Name = "pbNextPanel"
        Me.pbNextPanel.Size = New System.Drawing.Size(125, 70)
        Me.pbNextPanel.TabIndex = 10
        Me.pbNextPanel.TabStop = False
        '
        'rbNextPanelD
        '
        Me.rbNextPanelD.AutoSize = True
        Me.rbNextPanelD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelD.Location = New System.Drawing.Point(316, 269)
        Me.rbNextPanelD.Name = "rbNextPanelD"
        Me.rbNextPanelD.Size = New System.Drawing.Size(128, 19)
        Me.rbNextPanelD.TabIndex = 9
        Me.rbNextPanelD.TabStop = True
        Me.rbNextPanelD.Text = "Setup Section D"
        Me.rbNextPanelD.UseVisualStyleBackColor = True
        '
        'rbNextPanelC
        '
        Me.rbNextPanelC.AutoSize = True
        Me.rbNextPanelC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelC.Location = New System.Drawing.Point(316, 211)
        Me.rbNextPanelC.Name = "rbNextPanelC"
        Me.rbNextPanelC.Size = New System.Drawing.Size(127, 19)
        Me.rbNextPanelC.TabIndex = 8
        Me.rbNextPanelC.TabStop = True
        Me.rbNextPanelC.Text = "Setup Section C"
        Me.rbNextPanelC.UseVisualStyleBackColor = True
        '
        'rbNextPanelB
        '
        Me.rbNextPanelB.AutoSize = True
        Me.rbNextPanelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelB.Location = New System.Drawing.Point(316, 153)
        Me.rbNextPanelB.Name = "rbNextPanelB"
        Me.rbNextPanelB.Size = New System.Drawing.Size(127, 19)
        Me.rbNextPanelB.TabIndex = 7
        Me.rbNextPanelB.TabStop = True
        Me.rbNextPanelB.Text = "Setup Section B"
        Me.rbNextPanelB.UseVisualStyleBackColor = True
        '
        'rbNextPanelA
        '
        Me.rbNextPanelA.AutoSize = True
        Me.rbNextPanelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelA.Location = New System.Drawing.Point(316, 95)
        Me.rbNextPanelA.Name = "rbNextPanelA"
        Me.rbNextPanelA.Size = New System.Drawing.Size(126, 19)
        Me.rbNextPanelA.TabIndex = 6
        Me.rbNextPanelA.Text = "Setup Section A"
        Me.rbNextPanelA.UseVisualStyleBackColor = True
        '
        'WizFinish
        '
        Me.WizFinish.BackgroundImage = CType(resources.GetObject("WizFinish.BackgroundImage"), System.Drawing.Image)
        Me.WizFinish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WizFinish.Name = "WizFinish"
        Me.WizFinish.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'epValidation
        '
        Me.epValidation.ContainerControl = Me
        '
        'TemplateCategoryTableAdapter
        '
        Me.TemplateCategoryTableAdapter.ClearBeforeFill = True
        '
        'TemplatesTableAdapter
        '
        Me.TemplatesTableAdapter.ClearBeforeFill = True
        '
        'InteriorPage1
        '
        Me.InteriorPage1.Name = "InteriorPage1"
        Me.InteriorPage1.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(44, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(472, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "No Templates available in this Category. Please select another Category."
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(155, 320)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Category Selected:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateCategoryBindingSource, "CategoryName", True))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(260, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Label1"
        '
        'ListBox1
        '
        Me.ListBox1.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TemplateNameBindingSource, "Category", True))
        Me.ListBox1.DataSource = Me.TemplateCategoryBindingSource
        Me.ListBox1.DisplayMember = "CategoryName"
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(155, 130)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(250, 169)
        Me.ListBox1.TabIndex = 1
        Me.ListBox1.ValueMember = "TemplateCategoryID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(44, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(472, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "No Templates available in this Category. Please select another Category."
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(155, 320)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Category Selected:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateCategoryBindingSource, "CategoryName", True))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(260, 320)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Label1"
        '
        'ListBox2
        '
        Me.ListBox2.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TemplateNameBindingSource, "Category", True))
        Me.ListBox2.DataSource = Me.TemplateCategoryBindingSource
        Me.ListBox2.DisplayMember = "CategoryName"
        Me.ListBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 15
        Me.ListBox2.Location = New System.Drawing.Point(155, 130)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(250, 169)
        Me.ListBox2.TabIndex = 1
        Me.ListBox2.ValueMember = "TemplateCategoryID"
        '
        'SelectType_SB
        '
        Me.SelectType_SB.Controls.Add(Me.Panel1)
        Me.SelectType_SB.Name = "SelectType_SB"
        Me.SelectType_SB.Subtitle = "Define whether content uses a Template, Custom Content or Web Page"
        Me.SelectType_SB.Title = "Select Content Type for Section B"
        Me.SelectType_SB.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(0, 0)
        Me.Panel1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(111, 277)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 15)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "News feed, Weather or Web site"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(111, 257)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 15)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Display a web page that may show:"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(91, 232)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 19)
        Me.RadioButton1.TabIndex = 29
        Me.RadioButton1.Text = "Web Page"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(111, 197)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(246, 15)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "For Video: SWF, WMV, AVI, MPG and MPEG"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(111, 177)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(212, 15)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "For Images: GIF, JPG, BMP and  PNG"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
    End Sub

End Class
