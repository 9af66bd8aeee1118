Partial Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditScreenEdit))
        Me.WorkingDays.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WorkingDays.Controls.Add(Me.lblR2WorkingDays)
        Me.WorkingDays.Controls.Add(Me.cbSunday)
        Me.WorkingDays.Controls.Add(Me.cbSaturday)
        Me.WorkingDays.Controls.Add(Me.cbFriday)
        Me.WorkingDays.Controls.Add(Me.cbThursday)
        Me.WorkingDays.Controls.Add(Me.cbWednesday)
        Me.WorkingDays.Controls.Add(Me.cbTuesday)
        Me.WorkingDays.Controls.Add(Me.cbMonday)
        Me.WorkingDays.HeaderPanelBackgroundImage = CType(resources.GetObject("WorkingDays.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.WorkingDays.Icon = CType(resources.GetObject("WorkingDays.Icon"), System.Drawing.Image)
        Me.WorkingDays.Name = "WorkingDays"
        Me.WorkingDays.Subtitle = "Set the working days of week"
        Me.WorkingDays.Title = "Set Working Days"
        Me.WorkingDays.WizardColor = System.Drawing.Color.Black
        '
        'lblR2WorkingDays
        '
        Me.lblR2WorkingDays.AutoSize = True
        Me.lblR2WorkingDays.BackColor = System.Drawing.Color.White
        Me.lblR2WorkingDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2WorkingDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2WorkingDays.Location = New System.Drawing.Point(135, 70)
        Me.lblR2WorkingDays.Name = "lblR2WorkingDays"
        Me.lblR2WorkingDays.Size = New System.Drawing.Size(290, 15)
        Me.lblR2WorkingDays.TabIndex = 16
        Me.lblR2WorkingDays.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2WorkingDays.Visible = False
        '
        'cbSunday
        '
        Me.cbSunday.AutoSize = True
        Me.cbSunday.Checked = True
        Me.cbSunday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSunday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSunday.Location = New System.Drawing.Point(234, 270)
        Me.cbSunday.Name = "cbSunday"
        Me.cbSunday.Size = New System.Drawing.Size(67, 19)
        Me.cbSunday.TabIndex = 15
        Me.cbSunday.Text = "Sunday"
        Me.cbSunday.UseVisualStyleBackColor = True
        '
        'cbSaturday
        '
        Me.cbSaturday.AutoSize = True
        Me.cbSaturday.Checked = True
        Me.cbSaturday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSaturday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSaturday.Location = New System.Drawing.Point(350, 215)
        Me.cbSaturday.Name = "cbSaturday"
        Me.cbSaturday.Size = New System.Drawing.Size(74, 19)
        Me.cbSaturday.TabIndex = 14
        Me.cbSaturday.Text = "Saturday"
        Me.cbSaturday.UseVisualStyleBackColor = True
        '
        'cbFriday
        '
        Me.cbFriday.AutoSize = True
        Me.cbFriday.Checked = True
        Me.cbFriday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFriday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFriday.Location = New System.Drawing.Point(234, 215)
        Me.cbFriday.Name = "cbFriday"
        Me.cbFriday.Size = New System.Drawing.Size(59, 19)
        Me.cbFriday.TabIndex = 13
        Me.cbFriday.Text = "Friday"
        Me.cbFriday.UseVisualStyleBackColor = True
        '
        'cbThursday
        '
        Me.cbThursday.AutoSize = True
        Me.cbThursday.Checked = True
        Me.cbThursday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbThursday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbThursday.Location = New System.Drawing.Point(120, 215)
        Me.cbThursday.Name = "cbThursday"
        Me.cbThursday.Size = New System.Drawing.Size(76, 19)
        Me.cbThursday.TabIndex = 12
        Me.cbThursday.Text = "Thursday"
        Me.cbThursday.UseVisualStyleBackColor = True
        '
        'cbWednesday
        '
        Me.cbWednesday.AutoSize = True
        Me.cbWednesday.Checked = True
        Me.cbWednesday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWednesday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWednesday.Location = New System.Drawing.Point(350, 160)
        Me.cbWednesday.Name = "cbWednesday"
        Me.cbWednesday.Size = New System.Drawing.Size(90, 19)
        Me.cbWednesday.TabIndex = 11
        Me.cbWednesday.Text = "Wednesday"
        Me.cbWednesday.UseVisualStyleBackColor = True
        '
        'cbTuesday
        '
        Me.cbTuesday.AutoSize = True
        Me.cbTuesday.Checked = True
        Me.cbTuesday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTuesday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTuesday.Location = New System.Drawing.Point(234, 160)
        Me.cbTuesday.Name = "cbTuesday"
        Me.cbTuesday.Size = New System.Drawing.Size(72, 19)
        Me.cbTuesday.TabIndex = 10
        Me.cbTuesday.Text = "Tuesday"
        Me.cbTuesday.UseVisualStyleBackColor = True
        '
        'cbMonday
        '
        Me.cbMonday.AutoSize = True
        Me.cbMonday.Checked = True
        Me.cbMonday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMonday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMonday.Location = New System.Drawing.Point(120, 160)
        Me.cbMonday.Name = "cbMonday"
        Me.cbMonday.Size = New System.Drawing.Size(70, 19)
        Me.cbMonday.TabIndex = 9
        Me.cbMonday.Text = "Monday"
        Me.cbMonday.UseVisualStyleBackColor = True
        '
        'Monday
        '
        Me.Monday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Monday.Controls.Add(Me.lblR2Monday)
        Me.Monday.Controls.Add(Me.pnlMonday)
        Me.Monday.HeaderPanelBackgroundImage = CType(resources.GetObject("Monday.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.Monday.Icon = CType(resources.GetObject("Monday.Icon"), System.Drawing.Image)
        Me.Monday.Name = "Monday"
        Me.Monday.Subtitle = "Select your MONDAY working hours"
        Me.Monday.Title = "Monday Working Hours"
        Me.Monday.WizardColor = System.Drawing.Color.Black
        '
        'lblR2Monday
        '
        Me.lblR2Monday.AutoSize = True
        Me.lblR2Monday.BackColor = System.Drawing.Color.White
        Me.lblR2Monday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Monday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2Monday.Location = New System.Drawing.Point(135, 70)
        Me.lblR2Monday.Name = "lblR2Monday"
        Me.lblR2Monday.Size = New System.Drawing.Size(290, 15)
        Me.lblR2Monday.TabIndex = 51
        Me.lblR2Monday.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2Monday.Visible = False
        '
        'pnlMonday
        '
        Me.pnlMonday.Controls.Add(Me.cbMo48)
        Me.pnlMonday.Controls.Add(Me.cbMo47)
        Me.pnlMonday.Controls.Add(Me.cbMo46)
        Me.pnlMonday.Controls.Add(Me.cbMo45)
        Me.pnlMonday.Controls.Add(Me.cbMo44)
        Me.pnlMonday.Controls.Add(Me.cbMo43)
        Me.pnlMonday.Controls.Add(Me.cbMo42)
        Me.pnlMonday.Controls.Add(Me.cbMo41)
        Me.pnlMonday.Controls.Add(Me.cbMo40)
        Me.pnlMonday.Controls.Add(Me.cbMo39)
        Me.pnlMonday.Controls.Add(Me.cbMo38)
        Me.pnlMonday.Controls.Add(Me.cbMo37)
        Me.pnlMonday.Controls.Add(Me.cbMo36)
        Me.pnlMonday.Controls.Add(Me.cbMo35)
        Me.pnlMonday.Controls.Add(Me.cbMo34)
        Me.pnlMonday.Controls.Add(Me.cbMo33)
        Me.pnlMonday.Controls.Add(Me.cbMo32)
        Me.pnlMonday.Controls.Add(Me.cbMo31)
        Me.pnlMonday.Controls.Add(Me.cbMo30)
        Me.pnlMonday.Controls.Add(Me.cbMo29)
        Me.pnlMonday.Controls.Add(Me.cbMo28)
        Me.pnlMonday.Controls.Add(Me.cbMo27)
        Me.pnlMonday.Controls.Add(Me.cbMo26)
        Me.pnlMonday.Controls.Add(Me.cbMo25)
        Me.pnlMonday.Controls.Add(Me.cbMo24)
        Me.pnlMonday.Controls.Add(Me.cbMo23)
        Me.pnlMonday.Controls.Add(Me.cbMo22)
        Me.pnlMonday.Controls.Add(Me.cbMo21)
        Me.pnlMonday.Controls.Add(Me.cbMo20)
        Me.pnlMonday.Controls.Add(Me.cbMo19)
        Me.pnlMonday.Controls.Add(Me.cbMo18)
        Me.pnlMonday.Controls.Add(Me.cbMo17)
        Me.pnlMonday.Controls.Add(Me.cbMo16)
        Me.pnlMonday.Controls.Add(Me.cbMo15)
        Me.pnlMonday.Controls.Add(Me.cbMo14)
        Me.pnlMonday.Controls.Add(Me.cbMo13)
        Me.pnlMonday.Controls.Add(Me.cbMo12)
        Me.pnlMonday.Controls.Add(Me.cbMo11)
        Me.pnlMonday.Controls.Add(Me.cbMo10)
        Me.pnlMonday.Controls.Add(Me.cbMo9)
        Me.pnlMonday.Controls.Add(Me.cbMo8)
        Me.pnlMonday.Controls.Add(Me.cbMo7)
        Me.pnlMonday.Controls.Add(Me.cbMo6)
        Me.pnlMonday.Controls.Add(Me.cbMo5)
        Me.pnlMonday.Controls.Add(Me.cbMo4)
        Me.pnlMonday.Controls.Add(Me.cbMo3)
        Me.pnlMonday.Controls.Add(Me.cbMo2)
        Me.pnlMonday.Controls.Add(Me.cbMo1)
        Me.pnlMonday.Location = New System.Drawing.Point(5, 65)
        Me.pnlMonday.Name = "pnlMonday"
        Me.pnlMonday.Size = New System.Drawing.Size(550, 315)
        Me.pnlMonday.TabIndex = 2
        '
        'cbMo48
        '
        Me.cbMo48.AutoSize = True
        Me.cbMo48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo48.Location = New System.Drawing.Point(390, 299)
        Me.cbMo48.Name = "cbMo48"
        Me.cbMo48.Size = New System.Drawing.Size(133, 17)
        Me.cbMo48.TabIndex = 49
        Me.cbMo48.Text = "11.30 PM to 12.00 AM"
        Me.cbMo48.UseVisualStyleBackColor = True
        '
        'cbMo47
        '
        Me.cbMo47.AutoSize = True
        Me.cbMo47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo47.Location = New System.Drawing.Point(390, 279)
        Me.cbMo47.Name = "cbMo47"
        Me.cbMo47.Size = New System.Drawing.Size(133, 17)
        Me.cbMo47.TabIndex = 48
        Me.cbMo47.Text = "11.00 PM to 11.30 PM"
        Me.cbMo47.UseVisualStyleBackColor = True
        '
        'cbMo46
        '
        Me.cbMo46.AutoSize = True
        Me.cbMo46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo46.Location = New System.Drawing.Point(390, 259)
        Me.cbMo46.Name = "cbMo46"
        Me.cbMo46.Size = New System.Drawing.Size(133, 17)
        Me.cbMo46.TabIndex = 47
        Me.cbMo46.Text = "10.30 PM to 11.00 PM"
        Me.cbMo46.UseVisualStyleBackColor = True
        '
        'cbMo45
        '
        Me.cbMo45.AutoSize = True
        Me.cbMo45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo45.Location = New System.Drawing.Point(390, 239)
        Me.cbMo45.Name = "cbMo45"
        Me.cbMo45.Size = New System.Drawing.Size(133, 17)
        Me.cbMo45.TabIndex = 46
        Me.cbMo45.Text = "10.00 PM to 10.30 PM"
        Me.cbMo45.UseVisualStyleBackColor = True
        '
        'cbMo44
        '
        Me.cbMo44.AutoSize = True
        Me.cbMo44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo44.Location = New System.Drawing.Point(390, 219)
        Me.cbMo44.Name = "cbMo44"
        Me.cbMo44.Size = New System.Drawing.Size(133, 17)
        Me.cbMo44.TabIndex = 45
        Me.cbMo44.Text = "09.30 PM to 10.00 PM"
        Me.cbMo44.UseVisualStyleBackColor = True
        '
        'cbMo43
        '
        Me.cbMo43.AutoSize = True
        Me.cbMo43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo43.Location = New System.Drawing.Point(390, 199)
        Me.cbMo43.Name = "cbMo43"
        Me.cbMo43.Size = New System.Drawing.Size(133, 17)
        Me.cbMo43.TabIndex = 44
        Me.cbMo43.Text = "09.00 PM to 09.30 PM"
        Me.cbMo43.UseVisualStyleBackColor = True
        '
        'cbMo42
        '
        Me.cbMo42.AutoSize = True
        Me.cbMo42.Checked = True
        Me.cbMo42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo42.Location = New System.Drawing.Point(390, 179)
        Me.cbMo42.Name = "cbMo42"
        Me.cbMo42.Size = New System.Drawing.Size(133, 17)
        Me.cbMo42.TabIndex = 42
        Me.cbMo42.Text = "08.30 PM to 09.00 PM"
        Me.cbMo42.UseVisualStyleBackColor = True
        '
        'cbMo41
        '
        Me.cbMo41.AutoSize = True
        Me.cbMo41.Checked = True
        Me.cbMo41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo41.Location = New System.Drawing.Point(390, 159)
        Me.cbMo41.Name = "cbMo41"
        Me.cbMo41.Size = New System.Drawing.Size(133, 17)
        Me.cbMo41.TabIndex = 41
        Me.cbMo41.Text = "08.00 PM to 08.30 PM"
        Me.cbMo41.UseVisualStyleBackColor = True
        '
        'cbMo40
        '
        Me.cbMo40.AutoSize = True
        Me.cbMo40.Checked = True
        Me.cbMo40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo40.Location = New System.Drawing.Point(390, 139)
        Me.cbMo40.Name = "cbMo40"
        Me.cbMo40.Size = New System.Drawing.Size(133, 17)
        Me.cbMo40.TabIndex = 40
        Me.cbMo40.Text = "07.30 PM to 08.00 PM"
        Me.cbMo40.UseVisualStyleBackColor = True
        '
        'cbMo39
        '
        Me.cbMo39.AutoSize = True
        Me.cbMo39.Checked = True
        Me.cbMo39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo39.Location = New System.Drawing.Point(390, 119)
        Me.cbMo39.Name = "cbMo39"
        Me.cbMo39.Size = New System.Drawing.Size(133, 17)
        Me.cbMo39.TabIndex = 39
        Me.cbMo39.Text = "07.00 PM to 07.30 PM"
        Me.cbMo39.UseVisualStyleBackColor = True
        '
        'cbMo38
        '
        Me.cbMo38.AutoSize = True
        Me.cbMo38.Checked = True
        Me.cbMo38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo38.Location = New System.Drawing.Point(390, 99)
        Me.cbMo38.Name = "cbMo38"
        Me.cbMo38.Size = New System.Drawing.Size(133, 17)
        Me.cbMo38.TabIndex = 38
        Me.cbMo38.Text = "06.30 PM to 07.00 PM"
        Me.cbMo38.UseVisualStyleBackColor = True
        '
        'cbMo37
        '
        Me.cbMo37.AutoSize = True
        Me.cbMo37.Checked = True
        Me.cbMo37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo37.Location = New System.Drawing.Point(390, 79)
        Me.cbMo37.Name = "cbMo37"
        Me.cbMo37.Size = New System.Drawing.Size(133, 17)
        Me.cbMo37.TabIndex = 37
        Me.cbMo37.Text = "06.00 PM to 06.30 PM"
        Me.cbMo37.UseVisualStyleBackColor = True
        '
        'cbMo36
        '
        Me.cbMo36.AutoSize = True
        Me.cbMo36.Checked = True
        Me.cbMo36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo36.Location = New System.Drawing.Point(390, 59)
        Me.cbMo36.Name = "cbMo36"
        Me.cbMo36.Size = New System.Drawing.Size(133, 17)
        Me.cbMo36.TabIndex = 36
        Me.cbMo36.Text = "05.30 PM to 06.00 PM"
        Me.cbMo36.UseVisualStyleBackColor = True
        '
        'cbMo35
        '
        Me.cbMo35.AutoSize = True
        Me.cbMo35.Checked = True
        Me.cbMo35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo35.Location = New System.Drawing.Point(390, 39)
        Me.cbMo35.Name = "cbMo35"
        Me.cbMo35.Size = New System.Drawing.Size(133, 17)
        Me.cbMo35.TabIndex = 35
        Me.cbMo35.Text = "05.00 PM to 05.30 PM"
        Me.cbMo35.UseVisualStyleBackColor = True
        '
        'cbMo34
        '
        Me.cbMo34.AutoSize = True
        Me.cbMo34.Checked = True
        Me.cbMo34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo34.Location = New System.Drawing.Point(390, 19)
        Me.cbMo34.Name = "cbMo34"
        Me.cbMo34.Size = New System.Drawing.Size(133, 17)
        Me.cbMo34.TabIndex = 34
        Me.cbMo34.Text = "04.30 PM to 05.00 PM"
        Me.cbMo34.UseVisualStyleBackColor = True
        '
        'cbMo33
        '
        Me.cbMo33.AutoSize = True
        Me.cbMo33.Checked = True
        Me.cbMo33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo33.Location = New System.Drawing.Point(390, -1)
        Me.cbMo33.Name = "cbMo33"
        Me.cbMo33.Size = New System.Drawing.Size(133, 17)
        Me.cbMo33.TabIndex = 33
        Me.cbMo33.Text = "04.00 PM to 04.30 PM"
        Me.cbMo33.UseVisualStyleBackColor = True
        '
        'cbMo32
        '
        Me.cbMo32.AutoSize = True
        Me.cbMo32.Checked = True
        Me.cbMo32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo32.Location = New System.Drawing.Point(209, 299)
        Me.cbMo32.Name = "cbMo32"
        Me.cbMo32.Size = New System.Drawing.Size(133, 17)
        Me.cbMo32.TabIndex = 32
        Me.cbMo32.Text = "03.30 PM to 04.00 PM"
        Me.cbMo32.UseVisualStyleBackColor = True
        '
        'cbMo31
        '
        Me.cbMo31.AutoSize = True
        Me.cbMo31.Checked = True
        Me.cbMo31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo31.Location = New System.Drawing.Point(209, 279)
        Me.cbMo31.Name = "cbMo31"
        Me.cbMo31.Size = New System.Drawing.Size(133, 17)
        Me.cbMo31.TabIndex = 31
        Me.cbMo31.Text = "03.00 PM to 03.30 PM"
        Me.cbMo31.UseVisualStyleBackColor = True
        '
        'cbMo30
        '
        Me.cbMo30.AutoSize = True
        Me.cbMo30.Checked = True
        Me.cbMo30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo30.Location = New System.Drawing.Point(209, 259)
        Me.cbMo30.Name = "cbMo30"
        Me.cbMo30.Size = New System.Drawing.Size(133, 17)
        Me.cbMo30.TabIndex = 30
        Me.cbMo30.Text = "02.30 PM to 03.00 PM"
        Me.cbMo30.UseVisualStyleBackColor = True
        '
        'cbMo29
        '
        Me.cbMo29.AutoSize = True
        Me.cbMo29.Checked = True
        Me.cbMo29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo29.Location = New System.Drawing.Point(209, 239)
        Me.cbMo29.Name = "cbMo29"
        Me.cbMo29.Size = New System.Drawing.Size(133, 17)
        Me.cbMo29.TabIndex = 29
        Me.cbMo29.Text = "02.00 PM to 02.30 PM"
        Me.cbMo29.UseVisualStyleBackColor = True
        '
        'cbMo28
        '
        Me.cbMo28.AutoSize = True
        Me.cbMo28.Checked = True
        Me.cbMo28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo28.Location = New System.Drawing.Point(209, 219)
        Me.cbMo28.Name = "cbMo28"
        Me.cbMo28.Size = New System.Drawing.Size(133, 17)
        Me.cbMo28.TabIndex = 28
        Me.cbMo28.Text = "01.30 PM to 02.00 PM"
        Me.cbMo28.UseVisualStyleBackColor = True
        '
        'cbMo27
        '
        Me.cbMo27.AutoSize = True
        Me.cbMo27.Checked = True
        Me.cbMo27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo27.Location = New System.Drawing.Point(209, 199)
        Me.cbMo27.Name = "cbMo27"
        Me.cbMo27.Size = New System.Drawing.Size(133, 17)
        Me.cbMo27.TabIndex = 27
        Me.cbMo27.Text = "01.00 PM to 01.30 PM"
        Me.cbMo27.UseVisualStyleBackColor = True
        '
        'cbMo26
        '
        Me.cbMo26.AutoSize = True
        Me.cbMo26.Checked = True
        Me.cbMo26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo26.Location = New System.Drawing.Point(209, 179)
        Me.cbMo26.Name = "cbMo26"
        Me.cbMo26.Size = New System.Drawing.Size(133, 17)
        Me.cbMo26.TabIndex = 26
        Me.cbMo26.Text = "12.30 PM to 01.00 PM"
        Me.cbMo26.UseVisualStyleBackColor = True
        '
        'cbMo25
        '
        Me.cbMo25.AutoSize = True
        Me.cbMo25.Checked = True
        Me.cbMo25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo25.Location = New System.Drawing.Point(209, 159)
        Me.cbMo25.Name = "cbMo25"
        Me.cbMo25.Size = New System.Drawing.Size(133, 17)
        Me.cbMo25.TabIndex = 25
        Me.cbMo25.Text = "12.00 PM to 12.30 PM"
        Me.cbMo25.UseVisualStyleBackColor = True
        '
        'cbMo24
        '
        Me.cbMo24.AutoSize = True
        Me.cbMo24.Checked = True
        Me.cbMo24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo24.Location = New System.Drawing.Point(209, 139)
        Me.cbMo24.Name = "cbMo24"
        Me.cbMo24.Size = New System.Drawing.Size(133, 17)
        Me.cbMo24.TabIndex = 24
        Me.cbMo24.Text = "11.30 AM to 12.00 PM"
        Me.cbMo24.UseVisualStyleBackColor = True
        '
        'cbMo23
        '
        Me.cbMo23.AutoSize = True
        Me.cbMo23.Checked = True
        Me.cbMo23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo23.Location = New System.Drawing.Point(209, 119)
        Me.cbMo23.Name = "cbMo23"
        Me.cbMo23.Size = New System.Drawing.Size(133, 17)
        Me.cbMo23.TabIndex = 23
        Me.cbMo23.Text = "11.00 AM to 11.30 AM"
        Me.cbMo23.UseVisualStyleBackColor = True
        '
        'cbMo22
        '
        Me.cbMo22.AutoSize = True
        Me.cbMo22.Checked = True
        Me.cbMo22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo22.Location = New System.Drawing.Point(209, 99)
        Me.cbMo22.Name = "cbMo22"
        Me.cbMo22.Size = New System.Drawing.Size(133, 17)
        Me.cbMo22.TabIndex = 22
        Me.cbMo22.Text = "10.30 AM to 11.00 AM"
        Me.cbMo22.UseVisualStyleBackColor = True
        '
        'cbMo21
        '
        Me.cbMo21.AutoSize = True
        Me.cbMo21.Checked = True
        Me.cbMo21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo21.Location = New System.Drawing.Point(209, 79)
        Me.cbMo21.Name = "cbMo21"
        Me.cbMo21.Size = New System.Drawing.Size(133, 17)
        Me.cbMo21.TabIndex = 21
        Me.cbMo21.Text = "10.00 AM to 10.30 AM"
        Me.cbMo21.UseVisualStyleBackColor = True
        '
        'cbMo20
        '
        Me.cbMo20.AutoSize = True
        Me.cbMo20.Checked = True
        Me.cbMo20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo20.Location = New System.Drawing.Point(209, 59)
        Me.cbMo20.Name = "cbMo20"
        Me.cbMo20.Size = New System.Drawing.Size(133, 17)
        Me.cbMo20.TabIndex = 20
        Me.cbMo20.Text = "09.30 AM to 10.00 AM"
        Me.cbMo20.UseVisualStyleBackColor = True
        '
        'cbMo19
        '
        Me.cbMo19.AutoSize = True
        Me.cbMo19.Checked = True
        Me.cbMo19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMo19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo19.Location = New System.Drawing.Point(209, 39)
        Me.cbMo19.Name = "cbMo19"
        Me.cbMo19.Size = New System.Drawing.Size(133, 17)
        Me.cbMo19.TabIndex = 19
        Me.cbMo19.Text = "09.00 AM to 09.30 AM"
        Me.cbMo19.UseVisualStyleBackColor = True
        '
        'cbMo18
        '
        Me.cbMo18.AutoSize = True
        Me.cbMo18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo18.Location = New System.Drawing.Point(209, 19)
        Me.cbMo18.Name = "cbMo18"
        Me.cbMo18.Size = New System.Drawing.Size(133, 17)
        Me.cbMo18.TabIndex = 18
        Me.cbMo18.Text = "08.30 AM to 09.00 AM"
        Me.cbMo18.UseVisualStyleBackColor = True
        '
        'cbMo17
        '
        Me.cbMo17.AutoSize = True
        Me.cbMo17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo17.Location = New System.Drawing.Point(209, -1)
        Me.cbMo17.Name = "cbMo17"
        Me.cbMo17.Size = New System.Drawing.Size(133, 17)
        Me.cbMo17.TabIndex = 17
        Me.cbMo17.Text = "08.00 AM to 08.30 AM"
        Me.cbMo17.UseVisualStyleBackColor = True
        '
        'cbMo16
        '
        Me.cbMo16.AutoSize = True
        Me.cbMo16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo16.Location = New System.Drawing.Point(30, 300)
        Me.cbMo16.Name = "cbMo16"
        Me.cbMo16.Size = New System.Drawing.Size(133, 17)
        Me.cbMo16.TabIndex = 16
        Me.cbMo16.Text = "07.30 AM to 08.00 AM"
        Me.cbMo16.UseVisualStyleBackColor = True
        '
        'cbMo15
        '
        Me.cbMo15.AutoSize = True
        Me.cbMo15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo15.Location = New System.Drawing.Point(30, 279)
        Me.cbMo15.Name = "cbMo15"
        Me.cbMo15.Size = New System.Drawing.Size(133, 17)
        Me.cbMo15.TabIndex = 15
        Me.cbMo15.Text = "07.00 AM to 07.30 AM"
        Me.cbMo15.UseVisualStyleBackColor = True
        '
        'cbMo14
        '
        Me.cbMo14.AutoSize = True
        Me.cbMo14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo14.Location = New System.Drawing.Point(30, 259)
        Me.cbMo14.Name = "cbMo14"
        Me.cbMo14.Size = New System.Drawing.Size(133, 17)
        Me.cbMo14.TabIndex = 14
        Me.cbMo14.Text = "06.30 AM to 07.00 AM"
        Me.cbMo14.UseVisualStyleBackColor = True
        '
        'cbMo13
        '
        Me.cbMo13.AutoSize = True
        Me.cbMo13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo13.Location = New System.Drawing.Point(30, 239)
        Me.cbMo13.Name = "cbMo13"
        Me.cbMo13.Size = New System.Drawing.Size(133, 17)
        Me.cbMo13.TabIndex = 13
        Me.cbMo13.Text = "06.00 AM to 06.30 AM"
        Me.cbMo13.UseVisualStyleBackColor = True
        '
        'cbMo12
        '
        Me.cbMo12.AutoSize = True
        Me.cbMo12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo12.Location = New System.Drawing.Point(30, 219)
        Me.cbMo12.Name = "cbMo12"
        Me.cbMo12.Size = New System.Drawing.Size(133, 17)
        Me.cbMo12.TabIndex = 12
        Me.cbMo12.Text = "05.30 AM to 06.00 AM"
        Me.cbMo12.UseVisualStyleBackColor = True
        '
        'cbMo11
        '
        Me.cbMo11.AutoSize = True
        Me.cbMo11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo11.Location = New System.Drawing.Point(30, 199)
        Me.cbMo11.Name = "cbMo11"
        Me.cbMo11.Size = New System.Drawing.Size(133, 17)
        Me.cbMo11.TabIndex = 11
        Me.cbMo11.Text = "05.00 AM to 05.30 AM"
        Me.cbMo11.UseVisualStyleBackColor = True
        '
        'cbMo10
        '
        Me.cbMo10.AutoSize = True
        Me.cbMo10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo10.Location = New System.Drawing.Point(30, 179)
        Me.cbMo10.Name = "cbMo10"
        Me.cbMo10.Size = New System.Drawing.Size(133, 17)
        Me.cbMo10.TabIndex = 10
        Me.cbMo10.Text = "04.30 AM to 05.00 AM"
        Me.cbMo10.UseVisualStyleBackColor = True
        '
        'cbMo9
        '
        Me.cbMo9.AutoSize = True
        Me.cbMo9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo9.Location = New System.Drawing.Point(30, 159)
        Me.cbMo9.Name = "cbMo9"
        Me.cbMo9.Size = New System.Drawing.Size(133, 17)
        Me.cbMo9.TabIndex = 9
        Me.cbMo9.Text = "04.00 AM to 04.30 AM"
        Me.cbMo9.UseVisualStyleBackColor = True
        '
        'cbMo8
        '
        Me.cbMo8.AutoSize = True
        Me.cbMo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo8.Location = New System.Drawing.Point(30, 139)
        Me.cbMo8.Name = "cbMo8"
        Me.cbMo8.Size = New System.Drawing.Size(133, 17)
        Me.cbMo8.TabIndex = 8
        Me.cbMo8.Text = "03.30 AM to 04.00 AM"
        Me.cbMo8.UseVisualStyleBackColor = True
        '
        'cbMo7
        '
        Me.cbMo7.AutoSize = True
        Me.cbMo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo7.Location = New System.Drawing.Point(30, 119)
        Me.cbMo7.Name = "cbMo7"
        Me.cbMo7.Size = New System.Drawing.Size(133, 17)
        Me.cbMo7.TabIndex = 7
        Me.cbMo7.Text = "03.00 AM to 03.30 AM"
        Me.cbMo7.UseVisualStyleBackColor = True
        '
        'cbMo6
        '
        Me.cbMo6.AutoSize = True
        Me.cbMo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo6.Location = New System.Drawing.Point(30, 99)
        Me.cbMo6.Name = "cbMo6"
        Me.cbMo6.Size = New System.Drawing.Size(133, 17)
        Me.cbMo6.TabIndex = 5
        Me.cbMo6.Text = "02.30 AM to 03.00 AM"
        Me.cbMo6.UseVisualStyleBackColor = True
        '
        'cbMo5
        '
        Me.cbMo5.AutoSize = True
        Me.cbMo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo5.Location = New System.Drawing.Point(30, 79)
        Me.cbMo5.Name = "cbMo5"
        Me.cbMo5.Size = New System.Drawing.Size(133, 17)
        Me.cbMo5.TabIndex = 4
        Me.cbMo5.Text = "02.00 AM to 02.30 AM"
        Me.cbMo5.UseVisualStyleBackColor = True
        '
        'cbMo4
        '
        Me.cbMo4.AutoSize = True
        Me.cbMo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo4.Location = New System.Drawing.Point(30, 59)
        Me.cbMo4.Name = "cbMo4"
        Me.cbMo4.Size = New System.Drawing.Size(133, 17)
        Me.cbMo4.TabIndex = 3
        Me.cbMo4.Text = "01.30 AM to 02.00 AM"
        Me.cbMo4.UseVisualStyleBackColor = True
        '
        'cbMo3
        '
        Me.cbMo3.AutoSize = True
        Me.cbMo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo3.Location = New System.Drawing.Point(30, 39)
        Me.cbMo3.Name = "cbMo3"
        Me.cbMo3.Size = New System.Drawing.Size(133, 17)
        Me.cbMo3.TabIndex = 2
        Me.cbMo3.Text = "01.00 AM to 01.30 AM"
        Me.cbMo3.UseVisualStyleBackColor = True
        '
        'cbMo2
        '
        Me.cbMo2.AutoSize = True
        Me.cbMo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo2.Location = New System.Drawing.Point(30, 19)
        Me.cbMo2.Name = "cbMo2"
        Me.cbMo2.Size = New System.Drawing.Size(133, 17)
        Me.cbMo2.TabIndex = 1
        Me.cbMo2.Text = "00.30 AM to 01.00 AM"
        Me.cbMo2.UseVisualStyleBackColor = True
        '
        'cbMo1
        '
        Me.cbMo1.AutoSize = True
        Me.cbMo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMo1.Location = New System.Drawing.Point(30, -1)
        Me.cbMo1.Name = "cbMo1"
        Me.cbMo1.Size = New System.Drawing.Size(133, 17)
        Me.cbMo1.TabIndex = 0
        Me.cbMo1.Text = "00.00 AM to 00.30 AM"
        Me.cbMo1.UseVisualStyleBackColor = True
        '
        'Tuesday
        '
        Me.Tuesday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tuesday.Controls.Add(Me.lblR2Tuesday)
        Me.Tuesday.Controls.Add(Me.pnlTuesday)
        Me.Tuesday.HeaderPanelBackgroundImage = CType(resources.GetObject("Tuesday.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.Tuesday.Icon = CType(resources.GetObject("Tuesday.Icon"), System.Drawing.Image)
        Me.Tuesday.Name = "Tuesday"
        Me.Tuesday.Subtitle = "Select your TUESDAY working hours"
        Me.Tuesday.Title = "Tuesday Working Hours"
        Me.Tuesday.WizardColor = System.Drawing.Color.Black
        '
        'lblR2Tuesday
        '
        Me.lblR2Tuesday.AutoSize = True
        Me.lblR2Tuesday.BackColor = System.Drawing.Color.White
        Me.lblR2Tuesday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Tuesday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2Tuesday.Location = New System.Drawing.Point(135, 70)
        Me.lblR2Tuesday.Name = "lblR2Tuesday"
        Me.lblR2Tuesday.Size = New System.Drawing.Size(290, 15)
        Me.lblR2Tuesday.TabIndex = 52
        Me.lblR2Tuesday.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2Tuesday.Visible = False
        '
        'pnlTuesday
        '
        Me.pnlTuesday.Controls.Add(Me.cbTu48)
        Me.pnlTuesday.Controls.Add(Me.cbTu47)
        Me.pnlTuesday.Controls.Add(Me.cbTu46)
        Me.pnlTuesday.Controls.Add(Me.cbTu45)
        Me.pnlTuesday.Controls.Add(Me.cbTu44)
        Me.pnlTuesday.Controls.Add(Me.cbTu43)
        Me.pnlTuesday.Controls.Add(Me.cbTu42)
        Me.pnlTuesday.Controls.Add(Me.cbTu41)
        Me.pnlTuesday.Controls.Add(Me.cbTu40)
        Me.pnlTuesday.Controls.Add(Me.cbTu39)
        Me.pnlTuesday.Controls.Add(Me.cbTu38)
        Me.pnlTuesday.Controls.Add(Me.cbTu37)
        Me.pnlTuesday.Controls.Add(Me.cbTu36)
        Me.pnlTuesday.Controls.Add(Me.cbTu35)
        Me.pnlTuesday.Controls.Add(Me.cbTu34)
        Me.pnlTuesday.Controls.Add(Me.cbTu33)
        Me.pnlTuesday.Controls.Add(Me.cbTu32)
        Me.pnlTuesday.Controls.Add(Me.cbTu31)
        Me.pnlTuesday.Controls.Add(Me.cbTu30)
        Me.pnlTuesday.Controls.Add(Me.cbTu29)
        Me.pnlTuesday.Controls.Add(Me.cbTu28)
        Me.pnlTuesday.Controls.Add(Me.cbTu27)
        Me.pnlTuesday.Controls.Add(Me.cbTu26)
        Me.pnlTuesday.Controls.Add(Me.cbTu25)
        Me.pnlTuesday.Controls.Add(Me.cbTu24)
        Me.pnlTuesday.Controls.Add(Me.cbTu23)
        Me.pnlTuesday.Controls.Add(Me.cbTu22)
        Me.pnlTuesday.Controls.Add(Me.cbTu21)
        Me.pnlTuesday.Controls.Add(Me.cbTu20)
        Me.pnlTuesday.Controls.Add(Me.cbTu19)
        Me.pnlTuesday.Controls.Add(Me.cbTu18)
        Me.pnlTuesday.Controls.Add(Me.cbTu17)
        Me.pnlTuesday.Controls.Add(Me.cbTu16)
        Me.pnlTuesday.Controls.Add(Me.cbTu15)
        Me.pnlTuesday.Controls.Add(Me.cbTu14)
        Me.pnlTuesday.Controls.Add(Me.cbTu13)
        Me.pnlTuesday.Controls.Add(Me.cbTu12)
        Me.pnlTuesday.Controls.Add(Me.cbTu11)
        Me.pnlTuesday.Controls.Add(Me.cbTu10)
        Me.pnlTuesday.Controls.Add(Me.cbTu9)
        Me.pnlTuesday.Controls.Add(Me.cbTu8)
        Me.pnlTuesday.Controls.Add(Me.cbTu7)
        Me.pnlTuesday.Controls.Add(Me.cbTu6)
        Me.pnlTuesday.Controls.Add(Me.cbTu5)
        Me.pnlTuesday.Controls.Add(Me.cbTu4)
        Me.pnlTuesday.Controls.Add(Me.cbTu3)
        Me.pnlTuesday.Controls.Add(Me.cbTu2)
        Me.pnlTuesday.Controls.Add(Me.cbTu1)
        Me.pnlTuesday.Location = New System.Drawing.Point(5, 65)
        Me.pnlTuesday.Name = "pnlTuesday"
        Me.pnlTuesday.Size = New System.Drawing.Size(550, 315)
        Me.pnlTuesday.TabIndex = 3
        '
        'cbTu48
        '
        Me.cbTu48.AutoSize = True
        Me.cbTu48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu48.Location = New System.Drawing.Point(390, 299)
        Me.cbTu48.Name = "cbTu48"
        Me.cbTu48.Size = New System.Drawing.Size(133, 17)
        Me.cbTu48.TabIndex = 49
        Me.cbTu48.Text = "11.30 PM to 12.00 AM"
        Me.cbTu48.UseVisualStyleBackColor = True
        '
        'cbTu47
        '
        Me.cbTu47.AutoSize = True
        Me.cbTu47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu47.Location = New System.Drawing.Point(390, 279)
        Me.cbTu47.Name = "cbTu47"
        Me.cbTu47.Size = New System.Drawing.Size(133, 17)
        Me.cbTu47.TabIndex = 48
        Me.cbTu47.Text = "11.00 PM to 11.30 PM"
        Me.cbTu47.UseVisualStyleBackColor = True
        '
        'cbTu46
        '
        Me.cbTu46.AutoSize = True
        Me.cbTu46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu46.Location = New System.Drawing.Point(390, 259)
        Me.cbTu46.Name = "cbTu46"
        Me.cbTu46.Size = New System.Drawing.Size(133, 17)
        Me.cbTu46.TabIndex = 47
        Me.cbTu46.Text = "10.30 PM to 11.00 PM"
        Me.cbTu46.UseVisualStyleBackColor = True
        '
        'cbTu45
        '
        Me.cbTu45.AutoSize = True
        Me.cbTu45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu45.Location = New System.Drawing.Point(390, 239)
        Me.cbTu45.Name = "cbTu45"
        Me.cbTu45.Size = New System.Drawing.Size(133, 17)
        Me.cbTu45.TabIndex = 46
        Me.cbTu45.Text = "10.00 PM to 10.30 PM"
        Me.cbTu45.UseVisualStyleBackColor = True
        '
        'cbTu44
        '
        Me.cbTu44.AutoSize = True
        Me.cbTu44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu44.Location = New System.Drawing.Point(390, 219)
        Me.cbTu44.Name = "cbTu44"
        Me.cbTu44.Size = New System.Drawing.Size(133, 17)
        Me.cbTu44.TabIndex = 45
        Me.cbTu44.Text = "09.30 PM to 10.00 PM"
        Me.cbTu44.UseVisualStyleBackColor = True
        '
        'cbTu43
        '
        Me.cbTu43.AutoSize = True
        Me.cbTu43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu43.Location = New System.Drawing.Point(390, 199)
        Me.cbTu43.Name = "cbTu43"
        Me.cbTu43.Size = New System.Drawing.Size(133, 17)
        Me.cbTu43.TabIndex = 44
        Me.cbTu43.Text = "09.00 PM to 09.30 PM"
        Me.cbTu43.UseVisualStyleBackColor = True
        '
        'cbTu42
        '
        Me.cbTu42.AutoSize = True
        Me.cbTu42.Checked = True
        Me.cbTu42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu42.Location = New System.Drawing.Point(390, 179)
        Me.cbTu42.Name = "cbTu42"
        Me.cbTu42.Size = New System.Drawing.Size(133, 17)
        Me.cbTu42.TabIndex = 42
        Me.cbTu42.Text = "08.30 PM to 09.00 PM"
        Me.cbTu42.UseVisualStyleBackColor = True
        '
        'cbTu41
        '
        Me.cbTu41.AutoSize = True
        Me.cbTu41.Checked = True
        Me.cbTu41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu41.Location = New System.Drawing.Point(390, 159)
        Me.cbTu41.Name = "cbTu41"
        Me.cbTu41.Size = New System.Drawing.Size(133, 17)
        Me.cbTu41.TabIndex = 41
        Me.cbTu41.Text = "08.00 PM to 08.30 PM"
        Me.cbTu41.UseVisualStyleBackColor = True
        '
        'cbTu40
        '
        Me.cbTu40.AutoSize = True
        Me.cbTu40.Checked = True
        Me.cbTu40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu40.Location = New System.Drawing.Point(390, 139)
        Me.cbTu40.Name = "cbTu40"
        Me.cbTu40.Size = New System.Drawing.Size(133, 17)
        Me.cbTu40.TabIndex = 40
        Me.cbTu40.Text = "07.30 PM to 08.00 PM"
        Me.cbTu40.UseVisualStyleBackColor = True
        '
        'cbTu39
        '
        Me.cbTu39.AutoSize = True
        Me.cbTu39.Checked = True
        Me.cbTu39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu39.Location = New System.Drawing.Point(390, 119)
        Me.cbTu39.Name = "cbTu39"
        Me.cbTu39.Size = New System.Drawing.Size(133, 17)
        Me.cbTu39.TabIndex = 39
        Me.cbTu39.Text = "07.00 PM to 07.30 PM"
        Me.cbTu39.UseVisualStyleBackColor = True
        '
        'cbTu38
        '
        Me.cbTu38.AutoSize = True
        Me.cbTu38.Checked = True
        Me.cbTu38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu38.Location = New System.Drawing.Point(390, 99)
        Me.cbTu38.Name = "cbTu38"
        Me.cbTu38.Size = New System.Drawing.Size(133, 17)
        Me.cbTu38.TabIndex = 38
        Me.cbTu38.Text = "06.30 PM to 07.00 PM"
        Me.cbTu38.UseVisualStyleBackColor = True
        '
        'cbTu37
        '
        Me.cbTu37.AutoSize = True
        Me.cbTu37.Checked = True
        Me.cbTu37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu37.Location = New System.Drawing.Point(390, 79)
        Me.cbTu37.Name = "cbTu37"
        Me.cbTu37.Size = New System.Drawing.Size(133, 17)
        Me.cbTu37.TabIndex = 37
        Me.cbTu37.Text = "06.00 PM to 06.30 PM"
        Me.cbTu37.UseVisualStyleBackColor = True
        '
        'cbTu36
        '
        Me.cbTu36.AutoSize = True
        Me.cbTu36.Checked = True
        Me.cbTu36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu36.Location = New System.Drawing.Point(390, 59)
        Me.cbTu36.Name = "cbTu36"
        Me.cbTu36.Size = New System.Drawing.Size(133, 17)
        Me.cbTu36.TabIndex = 36
        Me.cbTu36.Text = "05.30 PM to 06.00 PM"
        Me.cbTu36.UseVisualStyleBackColor = True
        '
        'cbTu35
        '
        Me.cbTu35.AutoSize = True
        Me.cbTu35.Checked = True
        Me.cbTu35.CheckState = System.Windows.Forms.CheckState.Checked
    End Sub
End Class
