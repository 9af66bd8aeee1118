Partial Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditScreenEdit))
        '
        'cbFr27
        '
        Me.cbFr27.Location = New System.Drawing.Point(209, 199)
        Me.cbFr27.Name = "cbFr27"
        Me.cbFr27.Size = New System.Drawing.Size(133, 17)
        Me.cbFr27.TabIndex = 27
        Me.cbFr27.Text = "01.00 PM to 01.30 PM"
        Me.cbFr27.UseVisualStyleBackColor = True
        '
        'cbFr26
        '
        Me.cbFr26.AutoSize = True
        Me.cbFr26.Checked = True
        Me.cbFr26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr26.Location = New System.Drawing.Point(209, 179)
        Me.cbFr26.Name = "cbFr26"
        Me.cbFr26.Size = New System.Drawing.Size(133, 17)
        Me.cbFr26.TabIndex = 26
        Me.cbFr26.Text = "12.30 PM to 01.00 PM"
        Me.cbFr26.UseVisualStyleBackColor = True
        '
        'cbFr25
        '
        Me.cbFr25.AutoSize = True
        Me.cbFr25.Checked = True
        Me.cbFr25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr25.Location = New System.Drawing.Point(209, 159)
        Me.cbFr25.Name = "cbFr25"
        Me.cbFr25.Size = New System.Drawing.Size(133, 17)
        Me.cbFr25.TabIndex = 25
        Me.cbFr25.Text = "12.00 PM to 12.30 PM"
        Me.cbFr25.UseVisualStyleBackColor = True
        '
        'cbFr24
        '
        Me.cbFr24.AutoSize = True
        Me.cbFr24.Checked = True
        Me.cbFr24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr24.Location = New System.Drawing.Point(209, 139)
        Me.cbFr24.Name = "cbFr24"
        Me.cbFr24.Size = New System.Drawing.Size(133, 17)
        Me.cbFr24.TabIndex = 24
        Me.cbFr24.Text = "11.30 AM to 12.00 PM"
        Me.cbFr24.UseVisualStyleBackColor = True
        '
        'cbFr23
        '
        Me.cbFr23.AutoSize = True
        Me.cbFr23.Checked = True
        Me.cbFr23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr23.Location = New System.Drawing.Point(209, 119)
        Me.cbFr23.Name = "cbFr23"
        Me.cbFr23.Size = New System.Drawing.Size(133, 17)
        Me.cbFr23.TabIndex = 23
        Me.cbFr23.Text = "11.00 AM to 11.30 AM"
        Me.cbFr23.UseVisualStyleBackColor = True
        '
        'cbFr22
        '
        Me.cbFr22.AutoSize = True
        Me.cbFr22.Checked = True
        Me.cbFr22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr22.Location = New System.Drawing.Point(209, 99)
        Me.cbFr22.Name = "cbFr22"
        Me.cbFr22.Size = New System.Drawing.Size(133, 17)
        Me.cbFr22.TabIndex = 22
        Me.cbFr22.Text = "10.30 AM to 11.00 AM"
        Me.cbFr22.UseVisualStyleBackColor = True
        '
        'cbFr21
        '
        Me.cbFr21.AutoSize = True
        Me.cbFr21.Checked = True
        Me.cbFr21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr21.Location = New System.Drawing.Point(209, 79)
        Me.cbFr21.Name = "cbFr21"
        Me.cbFr21.Size = New System.Drawing.Size(133, 17)
        Me.cbFr21.TabIndex = 21
        Me.cbFr21.Text = "10.00 AM to 10.30 AM"
        Me.cbFr21.UseVisualStyleBackColor = True
        '
        'cbFr20
        '
        Me.cbFr20.AutoSize = True
        Me.cbFr20.Checked = True
        Me.cbFr20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr20.Location = New System.Drawing.Point(209, 59)
        Me.cbFr20.Name = "cbFr20"
        Me.cbFr20.Size = New System.Drawing.Size(133, 17)
        Me.cbFr20.TabIndex = 20
        Me.cbFr20.Text = "09.30 AM to 10.00 AM"
        Me.cbFr20.UseVisualStyleBackColor = True
        '
        'cbFr19
        '
        Me.cbFr19.AutoSize = True
        Me.cbFr19.Checked = True
        Me.cbFr19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr19.Location = New System.Drawing.Point(209, 39)
        Me.cbFr19.Name = "cbFr19"
        Me.cbFr19.Size = New System.Drawing.Size(133, 17)
        Me.cbFr19.TabIndex = 19
        Me.cbFr19.Text = "09.00 AM to 09.30 AM"
        Me.cbFr19.UseVisualStyleBackColor = True
        '
        'cbFr18
        '
        Me.cbFr18.AutoSize = True
        Me.cbFr18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr18.Location = New System.Drawing.Point(209, 19)
        Me.cbFr18.Name = "cbFr18"
        Me.cbFr18.Size = New System.Drawing.Size(133, 17)
        Me.cbFr18.TabIndex = 18
        Me.cbFr18.Text = "08.30 AM to 09.00 AM"
        Me.cbFr18.UseVisualStyleBackColor = True
        '
        'cbFr17
        '
        Me.cbFr17.AutoSize = True
        Me.cbFr17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr17.Location = New System.Drawing.Point(209, -1)
        Me.cbFr17.Name = "cbFr17"
        Me.cbFr17.Size = New System.Drawing.Size(133, 17)
        Me.cbFr17.TabIndex = 17
        Me.cbFr17.Text = "08.00 AM to 08.30 AM"
        Me.cbFr17.UseVisualStyleBackColor = True
        '
        'cbFr16
        '
        Me.cbFr16.AutoSize = True
        Me.cbFr16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr16.Location = New System.Drawing.Point(30, 299)
        Me.cbFr16.Name = "cbFr16"
        Me.cbFr16.Size = New System.Drawing.Size(133, 17)
        Me.cbFr16.TabIndex = 16
        Me.cbFr16.Text = "07.30 AM to 08.00 AM"
        Me.cbFr16.UseVisualStyleBackColor = True
        '
        'cbFr15
        '
        Me.cbFr15.AutoSize = True
        Me.cbFr15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr15.Location = New System.Drawing.Point(30, 279)
        Me.cbFr15.Name = "cbFr15"
        Me.cbFr15.Size = New System.Drawing.Size(133, 17)
        Me.cbFr15.TabIndex = 15
        Me.cbFr15.Text = "07.00 AM to 07.30 AM"
        Me.cbFr15.UseVisualStyleBackColor = True
        '
        'cbFr14
        '
        Me.cbFr14.AutoSize = True
        Me.cbFr14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr14.Location = New System.Drawing.Point(30, 259)
        Me.cbFr14.Name = "cbFr14"
        Me.cbFr14.Size = New System.Drawing.Size(133, 17)
        Me.cbFr14.TabIndex = 14
        Me.cbFr14.Text = "06.30 AM to 07.00 AM"
        Me.cbFr14.UseVisualStyleBackColor = True
        '
        'cbFr13
        '
        Me.cbFr13.AutoSize = True
        Me.cbFr13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr13.Location = New System.Drawing.Point(30, 239)
        Me.cbFr13.Name = "cbFr13"
        Me.cbFr13.Size = New System.Drawing.Size(133, 17)
        Me.cbFr13.TabIndex = 13
        Me.cbFr13.Text = "06.00 AM to 06.30 AM"
        Me.cbFr13.UseVisualStyleBackColor = True
        '
        'cbFr12
        '
        Me.cbFr12.AutoSize = True
        Me.cbFr12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr12.Location = New System.Drawing.Point(30, 219)
        Me.cbFr12.Name = "cbFr12"
        Me.cbFr12.Size = New System.Drawing.Size(133, 17)
        Me.cbFr12.TabIndex = 12
        Me.cbFr12.Text = "05.30 AM to 06.00 AM"
        Me.cbFr12.UseVisualStyleBackColor = True
        '
        'cbFr11
        '
        Me.cbFr11.AutoSize = True
        Me.cbFr11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr11.Location = New System.Drawing.Point(30, 199)
        Me.cbFr11.Name = "cbFr11"
        Me.cbFr11.Size = New System.Drawing.Size(133, 17)
        Me.cbFr11.TabIndex = 11
        Me.cbFr11.Text = "05.00 AM to 05.30 AM"
        Me.cbFr11.UseVisualStyleBackColor = True
        '
        'cbFr10
        '
        Me.cbFr10.AutoSize = True
        Me.cbFr10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr10.Location = New System.Drawing.Point(30, 179)
        Me.cbFr10.Name = "cbFr10"
        Me.cbFr10.Size = New System.Drawing.Size(133, 17)
        Me.cbFr10.TabIndex = 10
        Me.cbFr10.Text = "04.30 AM to 05.00 AM"
        Me.cbFr10.UseVisualStyleBackColor = True
        '
        'cbFr9
        '
        Me.cbFr9.AutoSize = True
        Me.cbFr9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr9.Location = New System.Drawing.Point(30, 159)
        Me.cbFr9.Name = "cbFr9"
        Me.cbFr9.Size = New System.Drawing.Size(133, 17)
        Me.cbFr9.TabIndex = 9
        Me.cbFr9.Text = "04.00 AM to 04.30 AM"
        Me.cbFr9.UseVisualStyleBackColor = True
        '
        'cbFr8
        '
        Me.cbFr8.AutoSize = True
        Me.cbFr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr8.Location = New System.Drawing.Point(30, 139)
        Me.cbFr8.Name = "cbFr8"
        Me.cbFr8.Size = New System.Drawing.Size(133, 17)
        Me.cbFr8.TabIndex = 8
        Me.cbFr8.Text = "03.30 AM to 04.00 AM"
        Me.cbFr8.UseVisualStyleBackColor = True
        '
        'cbFr7
        '
        Me.cbFr7.AutoSize = True
        Me.cbFr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr7.Location = New System.Drawing.Point(30, 119)
        Me.cbFr7.Name = "cbFr7"
        Me.cbFr7.Size = New System.Drawing.Size(133, 17)
        Me.cbFr7.TabIndex = 7
        Me.cbFr7.Text = "03.00 AM to 03.30 AM"
        Me.cbFr7.UseVisualStyleBackColor = True
        '
        'cbFr6
        '
        Me.cbFr6.AutoSize = True
        Me.cbFr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr6.Location = New System.Drawing.Point(30, 99)
        Me.cbFr6.Name = "cbFr6"
        Me.cbFr6.Size = New System.Drawing.Size(133, 17)
        Me.cbFr6.TabIndex = 5
        Me.cbFr6.Text = "02.30 AM to 03.00 AM"
        Me.cbFr6.UseVisualStyleBackColor = True
        '
        'cbFr5
        '
        Me.cbFr5.AutoSize = True
        Me.cbFr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr5.Location = New System.Drawing.Point(30, 79)
        Me.cbFr5.Name = "cbFr5"
        Me.cbFr5.Size = New System.Drawing.Size(133, 17)
        Me.cbFr5.TabIndex = 4
        Me.cbFr5.Text = "02.00 AM to 02.30 AM"
        Me.cbFr5.UseVisualStyleBackColor = True
        '
        'cbFr4
        '
        Me.cbFr4.AutoSize = True
        Me.cbFr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr4.Location = New System.Drawing.Point(30, 59)
        Me.cbFr4.Name = "cbFr4"
        Me.cbFr4.Size = New System.Drawing.Size(133, 17)
        Me.cbFr4.TabIndex = 3
        Me.cbFr4.Text = "01.30 AM to 02.00 AM"
        Me.cbFr4.UseVisualStyleBackColor = True
        '
        'cbFr3
        '
        Me.cbFr3.AutoSize = True
        Me.cbFr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr3.Location = New System.Drawing.Point(30, 39)
        Me.cbFr3.Name = "cbFr3"
        Me.cbFr3.Size = New System.Drawing.Size(133, 17)
        Me.cbFr3.TabIndex = 2
        Me.cbFr3.Text = "01.00 AM to 01.30 AM"
        Me.cbFr3.UseVisualStyleBackColor = True
        '
        'cbFr2
        '
        Me.cbFr2.AutoSize = True
        Me.cbFr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr2.Location = New System.Drawing.Point(30, 19)
        Me.cbFr2.Name = "cbFr2"
        Me.cbFr2.Size = New System.Drawing.Size(133, 17)
        Me.cbFr2.TabIndex = 1
        Me.cbFr2.Text = "00.30 AM to 01.00 AM"
        Me.cbFr2.UseVisualStyleBackColor = True
        '
        'cbFr1
        '
        Me.cbFr1.AutoSize = True
        Me.cbFr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr1.Location = New System.Drawing.Point(30, -1)
        Me.cbFr1.Name = "cbFr1"
        Me.cbFr1.Size = New System.Drawing.Size(133, 17)
        Me.cbFr1.TabIndex = 0
        Me.cbFr1.Text = "00.00 AM to 00.30 AM"
        Me.cbFr1.UseVisualStyleBackColor = True
        '
        'Saturday
        '
        Me.Saturday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Saturday.Controls.Add(Me.lblR2Saturday)
        Me.Saturday.Controls.Add(Me.pnlSaturday)
        Me.Saturday.HeaderPanelBackgroundImage = CType(resources.GetObject("Saturday.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.Saturday.Icon = CType(resources.GetObject("Saturday.Icon"), System.Drawing.Image)
        Me.Saturday.Name = "Saturday"
        Me.Saturday.Subtitle = "Select your SATURDAY working hours"
        Me.Saturday.Title = "Saturday Working Hours"
        Me.Saturday.WizardColor = System.Drawing.Color.Black
        '
        'lblR2Saturday
        '
        Me.lblR2Saturday.AutoSize = True
        Me.lblR2Saturday.BackColor = System.Drawing.Color.White
        Me.lblR2Saturday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Saturday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2Saturday.Location = New System.Drawing.Point(135, 70)
        Me.lblR2Saturday.Name = "lblR2Saturday"
        Me.lblR2Saturday.Size = New System.Drawing.Size(290, 15)
        Me.lblR2Saturday.TabIndex = 52
        Me.lblR2Saturday.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2Saturday.Visible = False
        '
        'pnlSaturday
        '
        Me.pnlSaturday.Controls.Add(Me.cbSa48)
        Me.pnlSaturday.Controls.Add(Me.cbSa47)
        Me.pnlSaturday.Controls.Add(Me.cbSa46)
        Me.pnlSaturday.Controls.Add(Me.cbSa45)
        Me.pnlSaturday.Controls.Add(Me.cbSa44)
        Me.pnlSaturday.Controls.Add(Me.cbSa43)
        Me.pnlSaturday.Controls.Add(Me.cbSa42)
        Me.pnlSaturday.Controls.Add(Me.cbSa41)
        Me.pnlSaturday.Controls.Add(Me.cbSa40)
        Me.pnlSaturday.Controls.Add(Me.cbSa39)
        Me.pnlSaturday.Controls.Add(Me.cbSa38)
        Me.pnlSaturday.Controls.Add(Me.cbSa37)
        Me.pnlSaturday.Controls.Add(Me.cbSa36)
        Me.pnlSaturday.Controls.Add(Me.cbSa35)
        Me.pnlSaturday.Controls.Add(Me.cbSa34)
        Me.pnlSaturday.Controls.Add(Me.cbSa33)
        Me.pnlSaturday.Controls.Add(Me.cbSa32)
        Me.pnlSaturday.Controls.Add(Me.cbSa31)
        Me.pnlSaturday.Controls.Add(Me.cbSa30)
        Me.pnlSaturday.Controls.Add(Me.cbSa29)
        Me.pnlSaturday.Controls.Add(Me.cbSa28)
        Me.pnlSaturday.Controls.Add(Me.cbSa27)
        Me.pnlSaturday.Controls.Add(Me.cbSa26)
        Me.pnlSaturday.Controls.Add(Me.cbSa25)
        Me.pnlSaturday.Controls.Add(Me.cbSa24)
        Me.pnlSaturday.Controls.Add(Me.cbSa23)
        Me.pnlSaturday.Controls.Add(Me.cbSa22)
        Me.pnlSaturday.Controls.Add(Me.cbSa21)
        Me.pnlSaturday.Controls.Add(Me.cbSa20)
        Me.pnlSaturday.Controls.Add(Me.cbSa19)
        Me.pnlSaturday.Controls.Add(Me.cbSa18)
        Me.pnlSaturday.Controls.Add(Me.cbSa17)
        Me.pnlSaturday.Controls.Add(Me.cbSa16)
        Me.pnlSaturday.Controls.Add(Me.cbSa15)
        Me.pnlSaturday.Controls.Add(Me.cbSa14)
        Me.pnlSaturday.Controls.Add(Me.cbSa13)
        Me.pnlSaturday.Controls.Add(Me.cbSa12)
        Me.pnlSaturday.Controls.Add(Me.cbSa11)
        Me.pnlSaturday.Controls.Add(Me.cbSa10)
        Me.pnlSaturday.Controls.Add(Me.cbSa9)
        Me.pnlSaturday.Controls.Add(Me.cbSa8)
        Me.pnlSaturday.Controls.Add(Me.cbSa7)
        Me.pnlSaturday.Controls.Add(Me.cbSa6)
        Me.pnlSaturday.Controls.Add(Me.cbSa5)
        Me.pnlSaturday.Controls.Add(Me.cbSa4)
        Me.pnlSaturday.Controls.Add(Me.cbSa3)
        Me.pnlSaturday.Controls.Add(Me.cbSa2)
        Me.pnlSaturday.Controls.Add(Me.cbSa1)
        Me.pnlSaturday.Location = New System.Drawing.Point(5, 65)
        Me.pnlSaturday.Name = "pnlSaturday"
        Me.pnlSaturday.Size = New System.Drawing.Size(550, 315)
        Me.pnlSaturday.TabIndex = 4
        '
        'cbSa48
        '
        Me.cbSa48.AutoSize = True
        Me.cbSa48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa48.Location = New System.Drawing.Point(390, 299)
        Me.cbSa48.Name = "cbSa48"
        Me.cbSa48.Size = New System.Drawing.Size(133, 17)
        Me.cbSa48.TabIndex = 49
        Me.cbSa48.Text = "11.30 PM to 12.00 AM"
        Me.cbSa48.UseVisualStyleBackColor = True
        '
        'cbSa47
        '
        Me.cbSa47.AutoSize = True
        Me.cbSa47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa47.Location = New System.Drawing.Point(390, 279)
        Me.cbSa47.Name = "cbSa47"
        Me.cbSa47.Size = New System.Drawing.Size(133, 17)
        Me.cbSa47.TabIndex = 48
        Me.cbSa47.Text = "11.00 PM to 11.30 PM"
        Me.cbSa47.UseVisualStyleBackColor = True
        '
        'cbSa46
        '
        Me.cbSa46.AutoSize = True
        Me.cbSa46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa46.Location = New System.Drawing.Point(390, 259)
        Me.cbSa46.Name = "cbSa46"
        Me.cbSa46.Size = New System.Drawing.Size(133, 17)
        Me.cbSa46.TabIndex = 47
        Me.cbSa46.Text = "10.30 PM to 11.00 PM"
        Me.cbSa46.UseVisualStyleBackColor = True
        '
        'cbSa45
        '
        Me.cbSa45.AutoSize = True
        Me.cbSa45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa45.Location = New System.Drawing.Point(390, 239)
        Me.cbSa45.Name = "cbSa45"
        Me.cbSa45.Size = New System.Drawing.Size(133, 17)
        Me.cbSa45.TabIndex = 46
        Me.cbSa45.Text = "10.00 PM to 10.30 PM"
        Me.cbSa45.UseVisualStyleBackColor = True
        '
        'cbSa44
        '
        Me.cbSa44.AutoSize = True
        Me.cbSa44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa44.Location = New System.Drawing.Point(390, 219)
        Me.cbSa44.Name = "cbSa44"
        Me.cbSa44.Size = New System.Drawing.Size(133, 17)
        Me.cbSa44.TabIndex = 45
        Me.cbSa44.Text = "09.30 PM to 10.00 PM"
        Me.cbSa44.UseVisualStyleBackColor = True
        '
        'cbSa43
        '
        Me.cbSa43.AutoSize = True
        Me.cbSa43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa43.Location = New System.Drawing.Point(390, 199)
        Me.cbSa43.Name = "cbSa43"
        Me.cbSa43.Size = New System.Drawing.Size(133, 17)
        Me.cbSa43.TabIndex = 44
        Me.cbSa43.Text = "09.00 PM to 09.30 PM"
        Me.cbSa43.UseVisualStyleBackColor = True
        '
        'cbSa42
        '
        Me.cbSa42.AutoSize = True
        Me.cbSa42.Checked = True
        Me.cbSa42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa42.Location = New System.Drawing.Point(390, 179)
        Me.cbSa42.Name = "cbSa42"
        Me.cbSa42.Size = New System.Drawing.Size(133, 17)
        Me.cbSa42.TabIndex = 42
        Me.cbSa42.Text = "08.30 PM to 09.00 PM"
        Me.cbSa42.UseVisualStyleBackColor = True
        '
        'cbSa41
        '
        Me.cbSa41.AutoSize = True
        Me.cbSa41.Checked = True
        Me.cbSa41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa41.Location = New System.Drawing.Point(390, 159)
        Me.cbSa41.Name = "cbSa41"
        Me.cbSa41.Size = New System.Drawing.Size(133, 17)
        Me.cbSa41.TabIndex = 41
        Me.cbSa41.Text = "08.00 PM to 08.30 PM"
        Me.cbSa41.UseVisualStyleBackColor = True
        '
        'cbSa40
        '
        Me.cbSa40.AutoSize = True
        Me.cbSa40.Checked = True
        Me.cbSa40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa40.Location = New System.Drawing.Point(390, 139)
        Me.cbSa40.Name = "cbSa40"
        Me.cbSa40.Size = New System.Drawing.Size(133, 17)
        Me.cbSa40.TabIndex = 40
        Me.cbSa40.Text = "07.30 PM to 08.00 PM"
        Me.cbSa40.UseVisualStyleBackColor = True
        '
        'cbSa39
        '
        Me.cbSa39.AutoSize = True
        Me.cbSa39.Checked = True
        Me.cbSa39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa39.Location = New System.Drawing.Point(390, 119)
        Me.cbSa39.Name = "cbSa39"
        Me.cbSa39.Size = New System.Drawing.Size(133, 17)
        Me.cbSa39.TabIndex = 39
        Me.cbSa39.Text = "07.00 PM to 07.30 PM"
        Me.cbSa39.UseVisualStyleBackColor = True
        '
        'cbSa38
        '
        Me.cbSa38.AutoSize = True
        Me.cbSa38.Checked = True
        Me.cbSa38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa38.Location = New System.Drawing.Point(390, 99)
        Me.cbSa38.Name = "cbSa38"
        Me.cbSa38.Size = New System.Drawing.Size(133, 17)
        Me.cbSa38.TabIndex = 38
        Me.cbSa38.Text = "06.30 PM to 07.00 PM"
        Me.cbSa38.UseVisualStyleBackColor = True
        '
        'cbSa37
        '
        Me.cbSa37.AutoSize = True
        Me.cbSa37.Checked = True
        Me.cbSa37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa37.Location = New System.Drawing.Point(390, 79)
        Me.cbSa37.Name = "cbSa37"
        Me.cbSa37.Size = New System.Drawing.Size(133, 17)
        Me.cbSa37.TabIndex = 37
        Me.cbSa37.Text = "06.00 PM to 06.30 PM"
        Me.cbSa37.UseVisualStyleBackColor = True
        '
        'cbSa36
        '
        Me.cbSa36.AutoSize = True
        Me.cbSa36.Checked = True
        Me.cbSa36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa36.Location = New System.Drawing.Point(390, 59)
        Me.cbSa36.Name = "cbSa36"
        Me.cbSa36.Size = New System.Drawing.Size(133, 17)
        Me.cbSa36.TabIndex = 36
        Me.cbSa36.Text = "05.30 PM to 06.00 PM"
        Me.cbSa36.UseVisualStyleBackColor = True
        '
        'cbSa35
        '
        Me.cbSa35.AutoSize = True
        Me.cbSa35.Checked = True
        Me.cbSa35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa35.Location = New System.Drawing.Point(390, 39)
        Me.cbSa35.Name = "cbSa35"
        Me.cbSa35.Size = New System.Drawing.Size(133, 17)
        Me.cbSa35.TabIndex = 35
        Me.cbSa35.Text = "05.00 PM to 05.30 PM"
        Me.cbSa35.UseVisualStyleBackColor = True
        '
        'cbSa34
        '
        Me.cbSa34.AutoSize = True
        Me.cbSa34.Checked = True
        Me.cbSa34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa34.Location = New System.Drawing.Point(390, 19)
        Me.cbSa34.Name = "cbSa34"
        Me.cbSa34.Size = New System.Drawing.Size(133, 17)
        Me.cbSa34.TabIndex = 34
        Me.cbSa34.Text = "04.30 PM to 05.00 PM"
        Me.cbSa34.UseVisualStyleBackColor = True
        '
        'cbSa33
        '
        Me.cbSa33.AutoSize = True
        Me.cbSa33.Checked = True
        Me.cbSa33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa33.Location = New System.Drawing.Point(390, -1)
        Me.cbSa33.Name = "cbSa33"
        Me.cbSa33.Size = New System.Drawing.Size(133, 17)
        Me.cbSa33.TabIndex = 33
        Me.cbSa33.Text = "04.00 PM to 04.30 PM"
        Me.cbSa33.UseVisualStyleBackColor = True
        '
        'cbSa32
        '
        Me.cbSa32.AutoSize = True
        Me.cbSa32.Checked = True
        Me.cbSa32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa32.Location = New System.Drawing.Point(209, 299)
        Me.cbSa32.Name = "cbSa32"
        Me.cbSa32.Size = New System.Drawing.Size(133, 17)
        Me.cbSa32.TabIndex = 32
        Me.cbSa32.Text = "03.30 PM to 04.00 PM"
        Me.cbSa32.UseVisualStyleBackColor = True
        '
        'cbSa31
        '
        Me.cbSa31.AutoSize = True
        Me.cbSa31.Checked = True
        Me.cbSa31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa31.Location = New System.Drawing.Point(209, 279)
        Me.cbSa31.Name = "cbSa31"
        Me.cbSa31.Size = New System.Drawing.Size(133, 17)
        Me.cbSa31.TabIndex = 31
        Me.cbSa31.Text = "03.00 PM to 03.30 PM"
        Me.cbSa31.UseVisualStyleBackColor = True
        '
        'cbSa30
        '
        Me.cbSa30.AutoSize = True
        Me.cbSa30.Checked = True
        Me.cbSa30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa30.Location = New System.Drawing.Point(209, 259)
        Me.cbSa30.Name = "cbSa30"
        Me.cbSa30.Size = New System.Drawing.Size(133, 17)
        Me.cbSa30.TabIndex = 30
        Me.cbSa30.Text = "02.30 PM to 03.00 PM"
        Me.cbSa30.UseVisualStyleBackColor = True
        '
        'cbSa29
        '
        Me.cbSa29.AutoSize = True
        Me.cbSa29.Checked = True
        Me.cbSa29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa29.Location = New System.Drawing.Point(209, 239)
        Me.cbSa29.Name = "cbSa29"
        Me.cbSa29.Size = New System.Drawing.Size(133, 17)
        Me.cbSa29.TabIndex = 29
        Me.cbSa29.Text = "02.00 PM to 02.30 PM"
        Me.cbSa29.UseVisualStyleBackColor = True
        '
        'cbSa28
        '
        Me.cbSa28.AutoSize = True
        Me.cbSa28.Checked = True
        Me.cbSa28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa28.Location = New System.Drawing.Point(209, 219)
        Me.cbSa28.Name = "cbSa28"
        Me.cbSa28.Size = New System.Drawing.Size(133, 17)
        Me.cbSa28.TabIndex = 28
        Me.cbSa28.Text = "01.30 PM to 02.00 PM"
        Me.cbSa28.UseVisualStyleBackColor = True
        '
        'cbSa27
        '
        Me.cbSa27.AutoSize = True
        Me.cbSa27.Checked = True
        Me.cbSa27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa27.Location = New System.Drawing.Point(209, 199)
        Me.cbSa27.Name = "cbSa27"
        Me.cbSa27.Size = New System.Drawing.Size(133, 17)
        Me.cbSa27.TabIndex = 27
        Me.cbSa27.Text = "01.00 PM to 01.30 PM"
        Me.cbSa27.UseVisualStyleBackColor = True
        '
        'cbSa26
        '
        Me.cbSa26.AutoSize = True
        Me.cbSa26.Checked = True
        Me.cbSa26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa26.Location = New System.Drawing.Point(209, 179)
        Me.cbSa26.Name = "cbSa26"
        Me.cbSa26.Size = New System.Drawing.Size(133, 17)
        Me.cbSa26.TabIndex = 26
        Me.cbSa26.Text = "12.30 PM to 01.00 PM"
        Me.cbSa26.UseVisualStyleBackColor = True
        '
        'cbSa25
        '
        Me.cbSa25.AutoSize = True
        Me.cbSa25.Checked = True
        Me.cbSa25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa25.Location = New System.Drawing.Point(209, 159)
        Me.cbSa25.Name = "cbSa25"
        Me.cbSa25.Size = New System.Drawing.Size(133, 17)
        Me.cbSa25.TabIndex = 25
        Me.cbSa25.Text = "12.00 PM to 12.30 PM"
        Me.cbSa25.UseVisualStyleBackColor = True
        '
        'cbSa24
        '
        Me.cbSa24.AutoSize = True
        Me.cbSa24.Checked = True
        Me.cbSa24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa24.Location = New System.Drawing.Point(209, 139)
        Me.cbSa24.Name = "cbSa24"
        Me.cbSa24.Size = New System.Drawing.Size(133, 17)
        Me.cbSa24.TabIndex = 24
        Me.cbSa24.Text = "11.30 AM to 12.00 PM"
        Me.cbSa24.UseVisualStyleBackColor = True
        '
        'cbSa23
        '
        Me.cbSa23.AutoSize = True
        Me.cbSa23.Checked = True
        Me.cbSa23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa23.Location = New System.Drawing.Point(209, 119)
        Me.cbSa23.Name = "cbSa23"
        Me.cbSa23.Size = New System.Drawing.Size(133, 17)
        Me.cbSa23.TabIndex = 23
        Me.cbSa23.Text = "11.00 AM to 11.30 AM"
        Me.cbSa23.UseVisualStyleBackColor = True
        '
        'cbSa22
        '
        Me.cbSa22.AutoSize = True
        Me.cbSa22.Checked = True
        Me.cbSa22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa22.Location = New System.Drawing.Point(209, 99)
        Me.cbSa22.Name = "cbSa22"
        Me.cbSa22.Size = New System.Drawing.Size(133, 17)
        Me.cbSa22.TabIndex = 22
        Me.cbSa22.Text = "10.30 AM to 11.00 AM"
        Me.cbSa22.UseVisualStyleBackColor = True
        '
        'cbSa21
        '
        Me.cbSa21.AutoSize = True
        Me.cbSa21.Checked = True
        Me.cbSa21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa21.Location = New System.Drawing.Point(209, 79)
        Me.cbSa21.Name = "cbSa21"
        Me.cbSa21.Size = New System.Drawing.Size(133, 17)
        Me.cbSa21.TabIndex = 21
        Me.cbSa21.Text = "10.00 AM to 10.30 AM"
        Me.cbSa21.UseVisualStyleBackColor = True
        '
        'cbSa20
        '
        Me.cbSa20.AutoSize = True
        Me.cbSa20.Checked = True
        Me.cbSa20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa20.Location = New System.Drawing.Point(209, 59)
        Me.cbSa20.Name = "cbSa20"
        Me.cbSa20.Size = New System.Drawing.Size(133, 17)
        Me.cbSa20.TabIndex = 20
        Me.cbSa20.Text = "09.30 AM to 10.00 AM"
        Me.cbSa20.UseVisualStyleBackColor = True
        '
        'cbSa19
        '
        Me.cbSa19.AutoSize = True
        Me.cbSa19.Checked = True
        Me.cbSa19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSa19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa19.Location = New System.Drawing.Point(209, 39)
        Me.cbSa19.Name = "cbSa19"
        Me.cbSa19.Size = New System.Drawing.Size(133, 17)
        Me.cbSa19.TabIndex = 19
        Me.cbSa19.Text = "09.00 AM to 09.30 AM"
        Me.cbSa19.UseVisualStyleBackColor = True
        '
        'cbSa18
        '
        Me.cbSa18.AutoSize = True
        Me.cbSa18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa18.Location = New System.Drawing.Point(209, 19)
        Me.cbSa18.Name = "cbSa18"
        Me.cbSa18.Size = New System.Drawing.Size(133, 17)
        Me.cbSa18.TabIndex = 18
        Me.cbSa18.Text = "08.30 AM to 09.00 AM"
        Me.cbSa18.UseVisualStyleBackColor = True
        '
        'cbSa17
        '
        Me.cbSa17.AutoSize = True
        Me.cbSa17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa17.Location = New System.Drawing.Point(209, -1)
        Me.cbSa17.Name = "cbSa17"
        Me.cbSa17.Size = New System.Drawing.Size(133, 17)
        Me.cbSa17.TabIndex = 17
        Me.cbSa17.Text = "08.00 AM to 08.30 AM"
        Me.cbSa17.UseVisualStyleBackColor = True
        '
        'cbSa16
        '
        Me.cbSa16.AutoSize = True
        Me.cbSa16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa16.Location = New System.Drawing.Point(30, 299)
        Me.cbSa16.Name = "cbSa16"
        Me.cbSa16.Size = New System.Drawing.Size(133, 17)
        Me.cbSa16.TabIndex = 16
        Me.cbSa16.Text = "07.30 AM to 08.00 AM"
        Me.cbSa16.UseVisualStyleBackColor = True
        '
        'cbSa15
        '
        Me.cbSa15.AutoSize = True
        Me.cbSa15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa15.Location = New System.Drawing.Point(30, 279)
        Me.cbSa15.Name = "cbSa15"
        Me.cbSa15.Size = New System.Drawing.Size(133, 17)
        Me.cbSa15.TabIndex = 15
        Me.cbSa15.Text = "07.00 AM to 07.30 AM"
        Me.cbSa15.UseVisualStyleBackColor = True
        '
        'cbSa14
        '
        Me.cbSa14.AutoSize = True
        Me.cbSa14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa14.Location = New System.Drawing.Point(30, 259)
        Me.cbSa14.Name = "cbSa14"
        Me.cbSa14.Size = New System.Drawing.Size(133, 17)
        Me.cbSa14.TabIndex = 14
        Me.cbSa14.Text = "06.30 AM to 07.00 AM"
        Me.cbSa14.UseVisualStyleBackColor = True
        '
        'cbSa13
        '
        Me.cbSa13.AutoSize = True
        Me.cbSa13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa13.Location = New System.Drawing.Point(30, 239)
        Me.cbSa13.Name = "cbSa13"
        Me.cbSa13.Size = New System.Drawing.Size(133, 17)
        Me.cbSa13.TabIndex = 13
        Me.cbSa13.Text = "06.00 AM to 06.30 AM"
        Me.cbSa13.UseVisualStyleBackColor = True
        '
        'cbSa12
        '
        Me.cbSa12.AutoSize = True
        Me.cbSa12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa12.Location = New System.Drawing.Point(30, 219)
        Me.cbSa12.Name = "cbSa12"
        Me.cbSa12.Size = New System.Drawing.Size(133, 17)
        Me.cbSa12.TabIndex = 12
        Me.cbSa12.Text = "05.30 AM to 06.00 AM"
        Me.cbSa12.UseVisualStyleBackColor = True
        '
        'cbSa11
        '
        Me.cbSa11.AutoSize = True
        Me.cbSa11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa11.Location = New System.Drawing.Point(30, 199)
        Me.cbSa11.Name = "cbSa11"
        Me.cbSa11.Size = New System.Drawing.Size(133, 17)
        Me.cbSa11.TabIndex = 11
        Me.cbSa11.Text = "05.00 AM to 05.30 AM"
        Me.cbSa11.UseVisualStyleBackColor = True
        '
        'cbSa10
        '
        Me.cbSa10.AutoSize = True
        Me.cbSa10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa10.Location = New System.Drawing.Point(30, 179)
        Me.cbSa10.Name = "cbSa10"
        Me.cbSa10.Size = New System.Drawing.Size(133, 17)
        Me.cbSa10.TabIndex = 10
        Me.cbSa10.Text = "04.30 AM to 05.00 AM"
        Me.cbSa10.UseVisualStyleBackColor = True
        '
        'cbSa9
        '
        Me.cbSa9.AutoSize = True
        Me.cbSa9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa9.Location = New System.Drawing.Point(30, 159)
        Me.cbSa9.Name = "cbSa9"
        Me.cbSa9.Size = New System.Drawing.Size(133, 17)
        Me.cbSa9.TabIndex = 9
        Me.cbSa9.Text = "04.00 AM to 04.30 AM"
        Me.cbSa9.UseVisualStyleBackColor = True
        '
        'cbSa8
        '
        Me.cbSa8.AutoSize = True
        Me.cbSa8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa8.Location = New System.Drawing.Point(30, 139)
        Me.cbSa8.Name = "cbSa8"
        Me.cbSa8.Size = New System.Drawing.Size(133, 17)
        Me.cbSa8.TabIndex = 8
        Me.cbSa8.Text = "03.30 AM to 04.00 AM"
        Me.cbSa8.UseVisualStyleBackColor = True
        '
        'cbSa7
        '
        Me.cbSa7.AutoSize = True
        Me.cbSa7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa7.Location = New System.Drawing.Point(30, 119)
        Me.cbSa7.Name = "cbSa7"
        Me.cbSa7.Size = New System.Drawing.Size(133, 17)
        Me.cbSa7.TabIndex = 7
        Me.cbSa7.Text = "03.00 AM to 03.30 AM"
        Me.cbSa7.UseVisualStyleBackColor = True
        '
        'cbSa6
        '
        Me.cbSa6.AutoSize = True
        Me.cbSa6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa6.Location = New System.Drawing.Point(30, 99)
        Me.cbSa6.Name = "cbSa6"
        Me.cbSa6.Size = New System.Drawing.Size(133, 17)
        Me.cbSa6.TabIndex = 5
        Me.cbSa6.Text = "02.30 AM to 03.00 AM"
        Me.cbSa6.UseVisualStyleBackColor = True
        '
        'cbSa5
        '
        Me.cbSa5.AutoSize = True
        Me.cbSa5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa5.Location = New System.Drawing.Point(30, 79)
        Me.cbSa5.Name = "cbSa5"
        Me.cbSa5.Size = New System.Drawing.Size(133, 17)
        Me.cbSa5.TabIndex = 4
        Me.cbSa5.Text = "02.00 AM to 02.30 AM"
        Me.cbSa5.UseVisualStyleBackColor = True
        '
        'cbSa4
        '
        Me.cbSa4.AutoSize = True
        Me.cbSa4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa4.Location = New System.Drawing.Point(30, 59)
        Me.cbSa4.Name = "cbSa4"
        Me.cbSa4.Size = New System.Drawing.Size(133, 17)
        Me.cbSa4.TabIndex = 3
        Me.cbSa4.Text = "01.30 AM to 02.00 AM"
        Me.cbSa4.UseVisualStyleBackColor = True
        '
        'cbSa3
        '
        Me.cbSa3.AutoSize = True
        Me.cbSa3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa3.Location = New System.Drawing.Point(30, 39)
        Me.cbSa3.Name = "cbSa3"
        Me.cbSa3.Size = New System.Drawing.Size(133, 17)
        Me.cbSa3.TabIndex = 2
        Me.cbSa3.Text = "01.00 AM to 01.30 AM"
        Me.cbSa3.UseVisualStyleBackColor = True
        '
        'cbSa2
        '
        Me.cbSa2.AutoSize = True
        Me.cbSa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa2.Location = New System.Drawing.Point(30, 19)
        Me.cbSa2.Name = "cbSa2"
        Me.cbSa2.Size = New System.Drawing.Size(133, 17)
        Me.cbSa2.TabIndex = 1
        Me.cbSa2.Text = "00.30 AM to 01.00 AM"
        Me.cbSa2.UseVisualStyleBackColor = True
        '
        'cbSa1
        '
        Me.cbSa1.AutoSize = True
        Me.cbSa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSa1.Location = New System.Drawing.Point(30, -1)
        Me.cbSa1.Name = "cbSa1"
        Me.cbSa1.Size = New System.Drawing.Size(133, 17)
        Me.cbSa1.TabIndex = 0
        Me.cbSa1.Text = "00.00 AM to 00.30 AM"
        Me.cbSa1.UseVisualStyleBackColor = True
        '
        'Sunday
        '
        Me.Sunday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Sunday.Controls.Add(Me.lblR2Sunday)
        Me.Sunday.Controls.Add(Me.pnlSunday)
        Me.Sunday.HeaderPanelBackgroundImage = CType(resources.GetObject("Sunday.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.Sunday.Icon = CType(resources.GetObject("Sunday.Icon"), System.Drawing.Image)
        Me.Sunday.Name = "Sunday"
        Me.Sunday.Subtitle = "Select your SUNDAY working hours"
        Me.Sunday.Title = "Sunday Working Hours"
        Me.Sunday.WizardColor = System.Drawing.Color.Black
        '
        'lblR2Sunday
        '
        Me.lblR2Sunday.AutoSize = True
        Me.lblR2Sunday.BackColor = System.Drawing.Color.White
        Me.lblR2Sunday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Sunday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2Sunday.Location = New System.Drawing.Point(135, 70)
        Me.lblR2Sunday.Name = "lblR2Sunday"
        Me.lblR2Sunday.Size = New System.Drawing.Size(290, 15)
        Me.lblR2Sunday.TabIndex = 52
        Me.lblR2Sunday.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2Sunday.Visible = False
        '
        'pnlSunday
        '
        Me.pnlSunday.Controls.Add(Me.cbSu48)
        Me.pnlSunday.Controls.Add(Me.cbSu47)
        Me.pnlSunday.Controls.Add(Me.cbSu46)
        Me.pnlSunday.Controls.Add(Me.cbSu45)
        Me.pnlSunday.Controls.Add(Me.cbSu44)
        Me.pnlSunday.Controls.Add(Me.cbSu43)
        Me.pnlSunday.Controls.Add(Me.cbSu42)
        Me.pnlSunday.Controls.Add(Me.cbSu41)
        Me.pnlSunday.Controls.Add(Me.cbSu40)
        Me.pnlSunday.Controls.Add(Me.cbSu39)
        Me.pnlSunday.Controls.Add(Me.cbSu38)
        Me.pnlSunday.Controls.Add(Me.cbSu37)
        Me.pnlSunday.Controls.Add(Me.cbSu36)
        Me.pnlSunday.Controls.Add(Me.cbSu35)
        Me.pnlSunday.Controls.Add(Me.cbSu34)
        Me.pnlSunday.Controls.Add(Me.cbSu33)
        Me.pnlSunday.Controls.Add(Me.cbSu32)
        Me.pnlSunday.Controls.Add(Me.cbSu31)
        Me.pnlSunday.Controls.Add(Me.cbSu30)
        Me.pnlSunday.Controls.Add(Me.cbSu29)
        Me.pnlSunday.Controls.Add(Me.cbSu28)
        Me.pnlSunday.Controls.Add(Me.cbSu27)
        Me.pnlSunday.Controls.Add(Me.cbSu26)
        Me.pnlSunday.Controls.Add(Me.cbSu25)
        Me.pnlSunday.Controls.Add(Me.cbSu24)
        Me.pnlSunday.Controls.Add(Me.cbSu23)
        Me.pnlSunday.Controls.Add(Me.cbSu22)
        Me.pnlSunday.Controls.Add(Me.cbSu21)
        Me.pnlSunday.Controls.Add(Me.cbSu20)
        Me.pnlSunday.Controls.Add(Me.cbSu19)
        Me.pnlSunday.Controls.Add(Me.cbSu18)
        Me.pnlSunday.Controls.Add(Me.cbSu17)
        Me.pnlSunday.Controls.Add(Me.cbSu16)
        Me.pnlSunday.Controls.Add(Me.cbSu15)
        Me.pnlSunday.Controls.Add(Me.cbSu14)
        Me.pnlSunday.Controls.Add(Me.cbSu13)
        Me.pnlSunday.Controls.Add(Me.cbSu12)
        Me.pnlSunday.Controls.Add(Me.cbSu11)
        Me.pnlSunday.Controls.Add(Me.cbSu10)
        Me.pnlSunday.Controls.Add(Me.cbSu9)
        Me.pnlSunday.Controls.Add(Me.cbSu8)

    End Sub
End Class
