Partial Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditScreenEdit))
        Me.cbTu35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu35.Location = New System.Drawing.Point(390, 39)
        Me.cbTu35.Name = "cbTu35"
        Me.cbTu35.Size = New System.Drawing.Size(133, 17)
        Me.cbTu35.TabIndex = 35
        Me.cbTu35.Text = "05.00 PM to 05.30 PM"
        Me.cbTu35.UseVisualStyleBackColor = True
        '
        'cbTu34
        '
        Me.cbTu34.AutoSize = True
        Me.cbTu34.Checked = True
        Me.cbTu34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu34.Location = New System.Drawing.Point(390, 19)
        Me.cbTu34.Name = "cbTu34"
        Me.cbTu34.Size = New System.Drawing.Size(133, 17)
        Me.cbTu34.TabIndex = 34
        Me.cbTu34.Text = "04.30 PM to 05.00 PM"
        Me.cbTu34.UseVisualStyleBackColor = True
        '
        'cbTu33
        '
        Me.cbTu33.AutoSize = True
        Me.cbTu33.Checked = True
        Me.cbTu33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu33.Location = New System.Drawing.Point(390, -1)
        Me.cbTu33.Name = "cbTu33"
        Me.cbTu33.Size = New System.Drawing.Size(133, 17)
        Me.cbTu33.TabIndex = 33
        Me.cbTu33.Text = "04.00 PM to 04.30 PM"
        Me.cbTu33.UseVisualStyleBackColor = True
        '
        'cbTu32
        '
        Me.cbTu32.AutoSize = True
        Me.cbTu32.Checked = True
        Me.cbTu32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu32.Location = New System.Drawing.Point(209, 299)
        Me.cbTu32.Name = "cbTu32"
        Me.cbTu32.Size = New System.Drawing.Size(133, 17)
        Me.cbTu32.TabIndex = 32
        Me.cbTu32.Text = "03.30 PM to 04.00 PM"
        Me.cbTu32.UseVisualStyleBackColor = True
        '
        'cbTu31
        '
        Me.cbTu31.AutoSize = True
        Me.cbTu31.Checked = True
        Me.cbTu31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu31.Location = New System.Drawing.Point(209, 279)
        Me.cbTu31.Name = "cbTu31"
        Me.cbTu31.Size = New System.Drawing.Size(133, 17)
        Me.cbTu31.TabIndex = 31
        Me.cbTu31.Text = "03.00 PM to 03.30 PM"
        Me.cbTu31.UseVisualStyleBackColor = True
        '
        'cbTu30
        '
        Me.cbTu30.AutoSize = True
        Me.cbTu30.Checked = True
        Me.cbTu30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu30.Location = New System.Drawing.Point(209, 259)
        Me.cbTu30.Name = "cbTu30"
        Me.cbTu30.Size = New System.Drawing.Size(133, 17)
        Me.cbTu30.TabIndex = 30
        Me.cbTu30.Text = "02.30 PM to 03.00 PM"
        Me.cbTu30.UseVisualStyleBackColor = True
        '
        'cbTu29
        '
        Me.cbTu29.AutoSize = True
        Me.cbTu29.Checked = True
        Me.cbTu29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu29.Location = New System.Drawing.Point(209, 239)
        Me.cbTu29.Name = "cbTu29"
        Me.cbTu29.Size = New System.Drawing.Size(133, 17)
        Me.cbTu29.TabIndex = 29
        Me.cbTu29.Text = "02.00 PM to 02.30 PM"
        Me.cbTu29.UseVisualStyleBackColor = True
        '
        'cbTu28
        '
        Me.cbTu28.AutoSize = True
        Me.cbTu28.Checked = True
        Me.cbTu28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu28.Location = New System.Drawing.Point(209, 219)
        Me.cbTu28.Name = "cbTu28"
        Me.cbTu28.Size = New System.Drawing.Size(133, 17)
        Me.cbTu28.TabIndex = 28
        Me.cbTu28.Text = "01.30 PM to 02.00 PM"
        Me.cbTu28.UseVisualStyleBackColor = True
        '
        'cbTu27
        '
        Me.cbTu27.AutoSize = True
        Me.cbTu27.Checked = True
        Me.cbTu27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu27.Location = New System.Drawing.Point(209, 199)
        Me.cbTu27.Name = "cbTu27"
        Me.cbTu27.Size = New System.Drawing.Size(133, 17)
        Me.cbTu27.TabIndex = 27
        Me.cbTu27.Text = "01.00 PM to 01.30 PM"
        Me.cbTu27.UseVisualStyleBackColor = True
        '
        'cbTu26
        '
        Me.cbTu26.AutoSize = True
        Me.cbTu26.Checked = True
        Me.cbTu26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu26.Location = New System.Drawing.Point(209, 179)
        Me.cbTu26.Name = "cbTu26"
        Me.cbTu26.Size = New System.Drawing.Size(133, 17)
        Me.cbTu26.TabIndex = 26
        Me.cbTu26.Text = "12.30 PM to 01.00 PM"
        Me.cbTu26.UseVisualStyleBackColor = True
        '
        'cbTu25
        '
        Me.cbTu25.AutoSize = True
        Me.cbTu25.Checked = True
        Me.cbTu25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu25.Location = New System.Drawing.Point(209, 159)
        Me.cbTu25.Name = "cbTu25"
        Me.cbTu25.Size = New System.Drawing.Size(133, 17)
        Me.cbTu25.TabIndex = 25
        Me.cbTu25.Text = "12.00 PM to 12.30 PM"
        Me.cbTu25.UseVisualStyleBackColor = True
        '
        'cbTu24
        '
        Me.cbTu24.AutoSize = True
        Me.cbTu24.Checked = True
        Me.cbTu24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu24.Location = New System.Drawing.Point(209, 139)
        Me.cbTu24.Name = "cbTu24"
        Me.cbTu24.Size = New System.Drawing.Size(133, 17)
        Me.cbTu24.TabIndex = 24
        Me.cbTu24.Text = "11.30 AM to 12.00 PM"
        Me.cbTu24.UseVisualStyleBackColor = True
        '
        'cbTu23
        '
        Me.cbTu23.AutoSize = True
        Me.cbTu23.Checked = True
        Me.cbTu23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu23.Location = New System.Drawing.Point(209, 119)
        Me.cbTu23.Name = "cbTu23"
        Me.cbTu23.Size = New System.Drawing.Size(133, 17)
        Me.cbTu23.TabIndex = 23
        Me.cbTu23.Text = "11.00 AM to 11.30 AM"
        Me.cbTu23.UseVisualStyleBackColor = True
        '
        'cbTu22
        '
        Me.cbTu22.AutoSize = True
        Me.cbTu22.Checked = True
        Me.cbTu22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu22.Location = New System.Drawing.Point(209, 99)
        Me.cbTu22.Name = "cbTu22"
        Me.cbTu22.Size = New System.Drawing.Size(133, 17)
        Me.cbTu22.TabIndex = 22
        Me.cbTu22.Text = "10.30 AM to 11.00 AM"
        Me.cbTu22.UseVisualStyleBackColor = True
        '
        'cbTu21
        '
        Me.cbTu21.AutoSize = True
        Me.cbTu21.Checked = True
        Me.cbTu21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu21.Location = New System.Drawing.Point(209, 79)
        Me.cbTu21.Name = "cbTu21"
        Me.cbTu21.Size = New System.Drawing.Size(133, 17)
        Me.cbTu21.TabIndex = 21
        Me.cbTu21.Text = "10.00 AM to 10.30 AM"
        Me.cbTu21.UseVisualStyleBackColor = True
        '
        'cbTu20
        '
        Me.cbTu20.AutoSize = True
        Me.cbTu20.Checked = True
        Me.cbTu20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu20.Location = New System.Drawing.Point(209, 59)
        Me.cbTu20.Name = "cbTu20"
        Me.cbTu20.Size = New System.Drawing.Size(133, 17)
        Me.cbTu20.TabIndex = 20
        Me.cbTu20.Text = "09.30 AM to 10.00 AM"
        Me.cbTu20.UseVisualStyleBackColor = True
        '
        'cbTu19
        '
        Me.cbTu19.AutoSize = True
        Me.cbTu19.Checked = True
        Me.cbTu19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTu19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu19.Location = New System.Drawing.Point(209, 39)
        Me.cbTu19.Name = "cbTu19"
        Me.cbTu19.Size = New System.Drawing.Size(133, 17)
        Me.cbTu19.TabIndex = 19
        Me.cbTu19.Text = "09.00 AM to 09.30 AM"
        Me.cbTu19.UseVisualStyleBackColor = True
        '
        'cbTu18
        '
        Me.cbTu18.AutoSize = True
        Me.cbTu18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu18.Location = New System.Drawing.Point(209, 19)
        Me.cbTu18.Name = "cbTu18"
        Me.cbTu18.Size = New System.Drawing.Size(133, 17)
        Me.cbTu18.TabIndex = 18
        Me.cbTu18.Text = "08.30 AM to 09.00 AM"
        Me.cbTu18.UseVisualStyleBackColor = True
        '
        'cbTu17
        '
        Me.cbTu17.AutoSize = True
        Me.cbTu17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu17.Location = New System.Drawing.Point(209, -1)
        Me.cbTu17.Name = "cbTu17"
        Me.cbTu17.Size = New System.Drawing.Size(133, 17)
        Me.cbTu17.TabIndex = 17
        Me.cbTu17.Text = "08.00 AM to 08.30 AM"
        Me.cbTu17.UseVisualStyleBackColor = True
        '
        'cbTu16
        '
        Me.cbTu16.AutoSize = True
        Me.cbTu16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu16.Location = New System.Drawing.Point(30, 299)
        Me.cbTu16.Name = "cbTu16"
        Me.cbTu16.Size = New System.Drawing.Size(133, 17)
        Me.cbTu16.TabIndex = 16
        Me.cbTu16.Text = "07.30 AM to 08.00 AM"
        Me.cbTu16.UseVisualStyleBackColor = True
        '
        'cbTu15
        '
        Me.cbTu15.AutoSize = True
        Me.cbTu15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu15.Location = New System.Drawing.Point(30, 279)
        Me.cbTu15.Name = "cbTu15"
        Me.cbTu15.Size = New System.Drawing.Size(133, 17)
        Me.cbTu15.TabIndex = 15
        Me.cbTu15.Text = "07.00 AM to 07.30 AM"
        Me.cbTu15.UseVisualStyleBackColor = True
        '
        'cbTu14
        '
        Me.cbTu14.AutoSize = True
        Me.cbTu14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu14.Location = New System.Drawing.Point(30, 259)
        Me.cbTu14.Name = "cbTu14"
        Me.cbTu14.Size = New System.Drawing.Size(133, 17)
        Me.cbTu14.TabIndex = 14
        Me.cbTu14.Text = "06.30 AM to 07.00 AM"
        Me.cbTu14.UseVisualStyleBackColor = True
        '
        'cbTu13
        '
        Me.cbTu13.AutoSize = True
        Me.cbTu13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu13.Location = New System.Drawing.Point(30, 239)
        Me.cbTu13.Name = "cbTu13"
        Me.cbTu13.Size = New System.Drawing.Size(133, 17)
        Me.cbTu13.TabIndex = 13
        Me.cbTu13.Text = "06.00 AM to 06.30 AM"
        Me.cbTu13.UseVisualStyleBackColor = True
        '
        'cbTu12
        '
        Me.cbTu12.AutoSize = True
        Me.cbTu12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu12.Location = New System.Drawing.Point(30, 219)
        Me.cbTu12.Name = "cbTu12"
        Me.cbTu12.Size = New System.Drawing.Size(133, 17)
        Me.cbTu12.TabIndex = 12
        Me.cbTu12.Text = "05.30 AM to 06.00 AM"
        Me.cbTu12.UseVisualStyleBackColor = True
        '
        'cbTu11
        '
        Me.cbTu11.AutoSize = True
        Me.cbTu11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu11.Location = New System.Drawing.Point(30, 199)
        Me.cbTu11.Name = "cbTu11"
        Me.cbTu11.Size = New System.Drawing.Size(133, 17)
        Me.cbTu11.TabIndex = 11
        Me.cbTu11.Text = "05.00 AM to 05.30 AM"
        Me.cbTu11.UseVisualStyleBackColor = True
        '
        'cbTu10
        '
        Me.cbTu10.AutoSize = True
        Me.cbTu10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu10.Location = New System.Drawing.Point(30, 179)
        Me.cbTu10.Name = "cbTu10"
        Me.cbTu10.Size = New System.Drawing.Size(133, 17)
        Me.cbTu10.TabIndex = 10
        Me.cbTu10.Text = "04.30 AM to 05.00 AM"
        Me.cbTu10.UseVisualStyleBackColor = True
        '
        'cbTu9
        '
        Me.cbTu9.AutoSize = True
        Me.cbTu9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu9.Location = New System.Drawing.Point(30, 159)
        Me.cbTu9.Name = "cbTu9"
        Me.cbTu9.Size = New System.Drawing.Size(133, 17)
        Me.cbTu9.TabIndex = 9
        Me.cbTu9.Text = "04.00 AM to 04.30 AM"
        Me.cbTu9.UseVisualStyleBackColor = True
        '
        'cbTu8
        '
        Me.cbTu8.AutoSize = True
        Me.cbTu8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu8.Location = New System.Drawing.Point(30, 139)
        Me.cbTu8.Name = "cbTu8"
        Me.cbTu8.Size = New System.Drawing.Size(133, 17)
        Me.cbTu8.TabIndex = 8
        Me.cbTu8.Text = "03.30 AM to 04.00 AM"
        Me.cbTu8.UseVisualStyleBackColor = True
        '
        'cbTu7
        '
        Me.cbTu7.AutoSize = True
        Me.cbTu7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu7.Location = New System.Drawing.Point(30, 119)
        Me.cbTu7.Name = "cbTu7"
        Me.cbTu7.Size = New System.Drawing.Size(133, 17)
        Me.cbTu7.TabIndex = 7
        Me.cbTu7.Text = "03.00 AM to 03.30 AM"
        Me.cbTu7.UseVisualStyleBackColor = True
        '
        'cbTu6
        '
        Me.cbTu6.AutoSize = True
        Me.cbTu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu6.Location = New System.Drawing.Point(30, 99)
        Me.cbTu6.Name = "cbTu6"
        Me.cbTu6.Size = New System.Drawing.Size(133, 17)
        Me.cbTu6.TabIndex = 5
        Me.cbTu6.Text = "02.30 AM to 03.00 AM"
        Me.cbTu6.UseVisualStyleBackColor = True
        '
        'cbTu5
        '
        Me.cbTu5.AutoSize = True
        Me.cbTu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu5.Location = New System.Drawing.Point(30, 79)
        Me.cbTu5.Name = "cbTu5"
        Me.cbTu5.Size = New System.Drawing.Size(133, 17)
        Me.cbTu5.TabIndex = 4
        Me.cbTu5.Text = "02.00 AM to 02.30 AM"
        Me.cbTu5.UseVisualStyleBackColor = True
        '
        'cbTu4
        '
        Me.cbTu4.AutoSize = True
        Me.cbTu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu4.Location = New System.Drawing.Point(30, 59)
        Me.cbTu4.Name = "cbTu4"
        Me.cbTu4.Size = New System.Drawing.Size(133, 17)
        Me.cbTu4.TabIndex = 3
        Me.cbTu4.Text = "01.30 AM to 02.00 AM"
        Me.cbTu4.UseVisualStyleBackColor = True
        '
        'cbTu3
        '
        Me.cbTu3.AutoSize = True
        Me.cbTu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu3.Location = New System.Drawing.Point(30, 39)
        Me.cbTu3.Name = "cbTu3"
        Me.cbTu3.Size = New System.Drawing.Size(133, 17)
        Me.cbTu3.TabIndex = 2
        Me.cbTu3.Text = "01.00 AM to 01.30 AM"
        Me.cbTu3.UseVisualStyleBackColor = True
        '
        'cbTu2
        '
        Me.cbTu2.AutoSize = True
        Me.cbTu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu2.Location = New System.Drawing.Point(30, 19)
        Me.cbTu2.Name = "cbTu2"
        Me.cbTu2.Size = New System.Drawing.Size(133, 17)
        Me.cbTu2.TabIndex = 1
        Me.cbTu2.Text = "00.30 AM to 01.00 AM"
        Me.cbTu2.UseVisualStyleBackColor = True
        '
        'cbTu1
        '
        Me.cbTu1.AutoSize = True
        Me.cbTu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTu1.Location = New System.Drawing.Point(30, -1)
        Me.cbTu1.Name = "cbTu1"
        Me.cbTu1.Size = New System.Drawing.Size(133, 17)
        Me.cbTu1.TabIndex = 0
        Me.cbTu1.Text = "00.00 AM to 00.30 AM"
        Me.cbTu1.UseVisualStyleBackColor = True
        '
        'Wednesday
        '
        Me.Wednesday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Wednesday.Controls.Add(Me.lblR2Wednesday)
        Me.Wednesday.Controls.Add(Me.pnlWednesday)
        Me.Wednesday.HeaderPanelBackgroundImage = CType(resources.GetObject("Wednesday.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.Wednesday.Icon = CType(resources.GetObject("Wednesday.Icon"), System.Drawing.Image)
        Me.Wednesday.Name = "Wednesday"
        Me.Wednesday.Subtitle = "Select your WEDNESDAY working hours"
        Me.Wednesday.Title = "Wednesday Working Hours"
        Me.Wednesday.WizardColor = System.Drawing.Color.Black
        '
        'lblR2Wednesday
        '
        Me.lblR2Wednesday.AutoSize = True
        Me.lblR2Wednesday.BackColor = System.Drawing.Color.White
        Me.lblR2Wednesday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Wednesday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2Wednesday.Location = New System.Drawing.Point(135, 70)
        Me.lblR2Wednesday.Name = "lblR2Wednesday"
        Me.lblR2Wednesday.Size = New System.Drawing.Size(290, 15)
        Me.lblR2Wednesday.TabIndex = 52
        Me.lblR2Wednesday.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2Wednesday.Visible = False
        '
        'pnlWednesday
        '
        Me.pnlWednesday.Controls.Add(Me.cbWe48)
        Me.pnlWednesday.Controls.Add(Me.cbWe47)
        Me.pnlWednesday.Controls.Add(Me.cbWe46)
        Me.pnlWednesday.Controls.Add(Me.cbWe45)
        Me.pnlWednesday.Controls.Add(Me.cbWe44)
        Me.pnlWednesday.Controls.Add(Me.cbWe43)
        Me.pnlWednesday.Controls.Add(Me.cbWe42)
        Me.pnlWednesday.Controls.Add(Me.cbWe41)
        Me.pnlWednesday.Controls.Add(Me.cbWe40)
        Me.pnlWednesday.Controls.Add(Me.cbWe39)
        Me.pnlWednesday.Controls.Add(Me.cbWe38)
        Me.pnlWednesday.Controls.Add(Me.cbWe37)
        Me.pnlWednesday.Controls.Add(Me.cbWe36)
        Me.pnlWednesday.Controls.Add(Me.cbWe35)
        Me.pnlWednesday.Controls.Add(Me.cbWe34)
        Me.pnlWednesday.Controls.Add(Me.cbWe33)
        Me.pnlWednesday.Controls.Add(Me.cbWe32)
        Me.pnlWednesday.Controls.Add(Me.cbWe31)
        Me.pnlWednesday.Controls.Add(Me.cbWe30)
        Me.pnlWednesday.Controls.Add(Me.cbWe29)
        Me.pnlWednesday.Controls.Add(Me.cbWe28)
        Me.pnlWednesday.Controls.Add(Me.cbWe27)
        Me.pnlWednesday.Controls.Add(Me.cbWe26)
        Me.pnlWednesday.Controls.Add(Me.cbWe25)
        Me.pnlWednesday.Controls.Add(Me.cbWe24)
        Me.pnlWednesday.Controls.Add(Me.cbWe23)
        Me.pnlWednesday.Controls.Add(Me.cbWe22)
        Me.pnlWednesday.Controls.Add(Me.cbWe21)
        Me.pnlWednesday.Controls.Add(Me.cbWe20)
        Me.pnlWednesday.Controls.Add(Me.cbWe19)
        Me.pnlWednesday.Controls.Add(Me.cbWe18)
        Me.pnlWednesday.Controls.Add(Me.cbWe17)
        Me.pnlWednesday.Controls.Add(Me.cbWe16)
        Me.pnlWednesday.Controls.Add(Me.cbWe15)
        Me.pnlWednesday.Controls.Add(Me.cbWe14)
        Me.pnlWednesday.Controls.Add(Me.cbWe13)
        Me.pnlWednesday.Controls.Add(Me.cbWe12)
        Me.pnlWednesday.Controls.Add(Me.cbWe11)
        Me.pnlWednesday.Controls.Add(Me.cbWe10)
        Me.pnlWednesday.Controls.Add(Me.cbWe9)
        Me.pnlWednesday.Controls.Add(Me.cbWe8)
        Me.pnlWednesday.Controls.Add(Me.cbWe7)
        Me.pnlWednesday.Controls.Add(Me.cbWe6)
        Me.pnlWednesday.Controls.Add(Me.cbWe5)
        Me.pnlWednesday.Controls.Add(Me.cbWe4)
        Me.pnlWednesday.Controls.Add(Me.cbWe3)
        Me.pnlWednesday.Controls.Add(Me.cbWe2)
        Me.pnlWednesday.Controls.Add(Me.cbWe1)
        Me.pnlWednesday.Location = New System.Drawing.Point(5, 65)
        Me.pnlWednesday.Name = "pnlWednesday"
        Me.pnlWednesday.Size = New System.Drawing.Size(550, 315)
        Me.pnlWednesday.TabIndex = 4
        '
        'cbWe48
        '
        Me.cbWe48.AutoSize = True
        Me.cbWe48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe48.Location = New System.Drawing.Point(390, 299)
        Me.cbWe48.Name = "cbWe48"
        Me.cbWe48.Size = New System.Drawing.Size(133, 17)
        Me.cbWe48.TabIndex = 49
        Me.cbWe48.Text = "11.30 PM to 12.00 AM"
        Me.cbWe48.UseVisualStyleBackColor = True
        '
        'cbWe47
        '
        Me.cbWe47.AutoSize = True
        Me.cbWe47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe47.Location = New System.Drawing.Point(390, 279)
        Me.cbWe47.Name = "cbWe47"
        Me.cbWe47.Size = New System.Drawing.Size(133, 17)
        Me.cbWe47.TabIndex = 48
        Me.cbWe47.Text = "11.00 PM to 11.30 PM"
        Me.cbWe47.UseVisualStyleBackColor = True
        '
        'cbWe46
        '
        Me.cbWe46.AutoSize = True
        Me.cbWe46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe46.Location = New System.Drawing.Point(390, 259)
        Me.cbWe46.Name = "cbWe46"
        Me.cbWe46.Size = New System.Drawing.Size(133, 17)
        Me.cbWe46.TabIndex = 47
        Me.cbWe46.Text = "10.30 PM to 11.00 PM"
        Me.cbWe46.UseVisualStyleBackColor = True
        '
        'cbWe45
        '
        Me.cbWe45.AutoSize = True
        Me.cbWe45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe45.Location = New System.Drawing.Point(390, 239)
        Me.cbWe45.Name = "cbWe45"
        Me.cbWe45.Size = New System.Drawing.Size(133, 17)
        Me.cbWe45.TabIndex = 46
        Me.cbWe45.Text = "10.00 PM to 10.30 PM"
        Me.cbWe45.UseVisualStyleBackColor = True
        '
        'cbWe44
        '
        Me.cbWe44.AutoSize = True
        Me.cbWe44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe44.Location = New System.Drawing.Point(390, 219)
        Me.cbWe44.Name = "cbWe44"
        Me.cbWe44.Size = New System.Drawing.Size(133, 17)
        Me.cbWe44.TabIndex = 45
        Me.cbWe44.Text = "09.30 PM to 10.00 PM"
        Me.cbWe44.UseVisualStyleBackColor = True
        '
        'cbWe43
        '
        Me.cbWe43.AutoSize = True
        Me.cbWe43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe43.Location = New System.Drawing.Point(390, 199)
        Me.cbWe43.Name = "cbWe43"
        Me.cbWe43.Size = New System.Drawing.Size(133, 17)
        Me.cbWe43.TabIndex = 44
        Me.cbWe43.Text = "09.00 PM to 09.30 PM"
        Me.cbWe43.UseVisualStyleBackColor = True
        '
        'cbWe42
        '
        Me.cbWe42.AutoSize = True
        Me.cbWe42.Checked = True
        Me.cbWe42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe42.Location = New System.Drawing.Point(390, 179)
        Me.cbWe42.Name = "cbWe42"
        Me.cbWe42.Size = New System.Drawing.Size(133, 17)
        Me.cbWe42.TabIndex = 42
        Me.cbWe42.Text = "08.30 PM to 09.00 PM"
        Me.cbWe42.UseVisualStyleBackColor = True
        '
        'cbWe41
        '
        Me.cbWe41.AutoSize = True
        Me.cbWe41.Checked = True
        Me.cbWe41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe41.Location = New System.Drawing.Point(390, 159)
        Me.cbWe41.Name = "cbWe41"
        Me.cbWe41.Size = New System.Drawing.Size(133, 17)
        Me.cbWe41.TabIndex = 41
        Me.cbWe41.Text = "08.00 PM to 08.30 PM"
        Me.cbWe41.UseVisualStyleBackColor = True
        '
        'cbWe40
        '
        Me.cbWe40.AutoSize = True
        Me.cbWe40.Checked = True
        Me.cbWe40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe40.Location = New System.Drawing.Point(390, 139)
        Me.cbWe40.Name = "cbWe40"
        Me.cbWe40.Size = New System.Drawing.Size(133, 17)
        Me.cbWe40.TabIndex = 40
        Me.cbWe40.Text = "07.30 PM to 08.00 PM"
        Me.cbWe40.UseVisualStyleBackColor = True
        '
        'cbWe39
        '
        Me.cbWe39.AutoSize = True
        Me.cbWe39.Checked = True
        Me.cbWe39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe39.Location = New System.Drawing.Point(390, 119)
        Me.cbWe39.Name = "cbWe39"
        Me.cbWe39.Size = New System.Drawing.Size(133, 17)
        Me.cbWe39.TabIndex = 39
        Me.cbWe39.Text = "07.00 PM to 07.30 PM"
        Me.cbWe39.UseVisualStyleBackColor = True
        '
        'cbWe38
        '
        Me.cbWe38.AutoSize = True
        Me.cbWe38.Checked = True
        Me.cbWe38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe38.Location = New System.Drawing.Point(390, 99)
        Me.cbWe38.Name = "cbWe38"
        Me.cbWe38.Size = New System.Drawing.Size(133, 17)
        Me.cbWe38.TabIndex = 38
        Me.cbWe38.Text = "06.30 PM to 07.00 PM"
        Me.cbWe38.UseVisualStyleBackColor = True
        '
        'cbWe37
        '
        Me.cbWe37.AutoSize = True
        Me.cbWe37.Checked = True
        Me.cbWe37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe37.Location = New System.Drawing.Point(390, 79)
        Me.cbWe37.Name = "cbWe37"
        Me.cbWe37.Size = New System.Drawing.Size(133, 17)
        Me.cbWe37.TabIndex = 37
        Me.cbWe37.Text = "06.00 PM to 06.30 PM"
        Me.cbWe37.UseVisualStyleBackColor = True
        '
        'cbWe36
        '
        Me.cbWe36.AutoSize = True
        Me.cbWe36.Checked = True
        Me.cbWe36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe36.Location = New System.Drawing.Point(390, 59)
        Me.cbWe36.Name = "cbWe36"
        Me.cbWe36.Size = New System.Drawing.Size(133, 17)
        Me.cbWe36.TabIndex = 36
        Me.cbWe36.Text = "05.30 PM to 06.00 PM"
        Me.cbWe36.UseVisualStyleBackColor = True
        '
        'cbWe35
        '
        Me.cbWe35.AutoSize = True
        Me.cbWe35.Checked = True
        Me.cbWe35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe35.Location = New System.Drawing.Point(390, 39)
        Me.cbWe35.Name = "cbWe35"
        Me.cbWe35.Size = New System.Drawing.Size(133, 17)
        Me.cbWe35.TabIndex = 35
        Me.cbWe35.Text = "05.00 PM to 05.30 PM"
        Me.cbWe35.UseVisualStyleBackColor = True
        '
        'cbWe34
        '
        Me.cbWe34.AutoSize = True
        Me.cbWe34.Checked = True
        Me.cbWe34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe34.Location = New System.Drawing.Point(390, 19)
        Me.cbWe34.Name = "cbWe34"
        Me.cbWe34.Size = New System.Drawing.Size(133, 17)
        Me.cbWe34.TabIndex = 34
        Me.cbWe34.Text = "04.30 PM to 05.00 PM"
        Me.cbWe34.UseVisualStyleBackColor = True
        '
        'cbWe33
        '
        Me.cbWe33.AutoSize = True
        Me.cbWe33.Checked = True
        Me.cbWe33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe33.Location = New System.Drawing.Point(390, -1)
        Me.cbWe33.Name = "cbWe33"
        Me.cbWe33.Size = New System.Drawing.Size(133, 17)
        Me.cbWe33.TabIndex = 33
        Me.cbWe33.Text = "04.00 PM to 04.30 PM"
        Me.cbWe33.UseVisualStyleBackColor = True
        '
        'cbWe32
        '
        Me.cbWe32.AutoSize = True
        Me.cbWe32.Checked = True
        Me.cbWe32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe32.Location = New System.Drawing.Point(209, 299)
        Me.cbWe32.Name = "cbWe32"
        Me.cbWe32.Size = New System.Drawing.Size(133, 17)
        Me.cbWe32.TabIndex = 32
        Me.cbWe32.Text = "03.30 PM to 04.00 PM"
        Me.cbWe32.UseVisualStyleBackColor = True
        '
        'cbWe31
        '
        Me.cbWe31.AutoSize = True
        Me.cbWe31.Checked = True
        Me.cbWe31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe31.Location = New System.Drawing.Point(209, 279)
        Me.cbWe31.Name = "cbWe31"
        Me.cbWe31.Size = New System.Drawing.Size(133, 17)
        Me.cbWe31.TabIndex = 31
        Me.cbWe31.Text = "03.00 PM to 03.30 PM"
        Me.cbWe31.UseVisualStyleBackColor = True
        '
        'cbWe30
        '
        Me.cbWe30.AutoSize = True
        Me.cbWe30.Checked = True
        Me.cbWe30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe30.Location = New System.Drawing.Point(209, 259)
        Me.cbWe30.Name = "cbWe30"
        Me.cbWe30.Size = New System.Drawing.Size(133, 17)
        Me.cbWe30.TabIndex = 30
        Me.cbWe30.Text = "02.30 PM to 03.00 PM"
        Me.cbWe30.UseVisualStyleBackColor = True
        '
        'cbWe29
        '
        Me.cbWe29.AutoSize = True
        Me.cbWe29.Checked = True
        Me.cbWe29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe29.Location = New System.Drawing.Point(209, 239)
        Me.cbWe29.Name = "cbWe29"
        Me.cbWe29.Size = New System.Drawing.Size(133, 17)
        Me.cbWe29.TabIndex = 29
        Me.cbWe29.Text = "02.00 PM to 02.30 PM"
        Me.cbWe29.UseVisualStyleBackColor = True
        '
        'cbWe28
        '
        Me.cbWe28.AutoSize = True
        Me.cbWe28.Checked = True
        Me.cbWe28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe28.Location = New System.Drawing.Point(209, 219)
        Me.cbWe28.Name = "cbWe28"
        Me.cbWe28.Size = New System.Drawing.Size(133, 17)
        Me.cbWe28.TabIndex = 28
        Me.cbWe28.Text = "01.30 PM to 02.00 PM"
        Me.cbWe28.UseVisualStyleBackColor = True
        '
        'cbWe27
        '
        Me.cbWe27.AutoSize = True
        Me.cbWe27.Checked = True
        Me.cbWe27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe27.Location = New System.Drawing.Point(209, 199)
        Me.cbWe27.Name = "cbWe27"
        Me.cbWe27.Size = New System.Drawing.Size(133, 17)
        Me.cbWe27.TabIndex = 27
        Me.cbWe27.Text = "01.00 PM to 01.30 PM"
        Me.cbWe27.UseVisualStyleBackColor = True
        '
        'cbWe26
        '
        Me.cbWe26.AutoSize = True
        Me.cbWe26.Checked = True
        Me.cbWe26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe26.Location = New System.Drawing.Point(209, 179)
        Me.cbWe26.Name = "cbWe26"
        Me.cbWe26.Size = New System.Drawing.Size(133, 17)
        Me.cbWe26.TabIndex = 26
        Me.cbWe26.Text = "12.30 PM to 01.00 PM"
        Me.cbWe26.UseVisualStyleBackColor = True
        '
        'cbWe25
        '
        Me.cbWe25.AutoSize = True
        Me.cbWe25.Checked = True
        Me.cbWe25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe25.Location = New System.Drawing.Point(209, 159)
        Me.cbWe25.Name = "cbWe25"
        Me.cbWe25.Size = New System.Drawing.Size(133, 17)
        Me.cbWe25.TabIndex = 25
        Me.cbWe25.Text = "12.00 PM to 12.30 PM"
        Me.cbWe25.UseVisualStyleBackColor = True
        '
        'cbWe24
        '
        Me.cbWe24.AutoSize = True
        Me.cbWe24.Checked = True
        Me.cbWe24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe24.Location = New System.Drawing.Point(209, 139)
        Me.cbWe24.Name = "cbWe24"
        Me.cbWe24.Size = New System.Drawing.Size(133, 17)
        Me.cbWe24.TabIndex = 24
        Me.cbWe24.Text = "11.30 AM to 12.00 PM"
        Me.cbWe24.UseVisualStyleBackColor = True
        '
        'cbWe23
        '
        Me.cbWe23.AutoSize = True
        Me.cbWe23.Checked = True
        Me.cbWe23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe23.Location = New System.Drawing.Point(209, 119)
        Me.cbWe23.Name = "cbWe23"
        Me.cbWe23.Size = New System.Drawing.Size(133, 17)
        Me.cbWe23.TabIndex = 23
        Me.cbWe23.Text = "11.00 AM to 11.30 AM"
        Me.cbWe23.UseVisualStyleBackColor = True
        '
        'cbWe22
        '
        Me.cbWe22.AutoSize = True
        Me.cbWe22.Checked = True
        Me.cbWe22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe22.Location = New System.Drawing.Point(209, 99)
        Me.cbWe22.Name = "cbWe22"
        Me.cbWe22.Size = New System.Drawing.Size(133, 17)
        Me.cbWe22.TabIndex = 22
        Me.cbWe22.Text = "10.30 AM to 11.00 AM"
        Me.cbWe22.UseVisualStyleBackColor = True
        '
        'cbWe21
        '
        Me.cbWe21.AutoSize = True
        Me.cbWe21.Checked = True
        Me.cbWe21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe21.Location = New System.Drawing.Point(209, 79)
        Me.cbWe21.Name = "cbWe21"
        Me.cbWe21.Size = New System.Drawing.Size(133, 17)
        Me.cbWe21.TabIndex = 21
        Me.cbWe21.Text = "10.00 AM to 10.30 AM"
        Me.cbWe21.UseVisualStyleBackColor = True
        '
        'cbWe20
        '
        Me.cbWe20.AutoSize = True
        Me.cbWe20.Checked = True
        Me.cbWe20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe20.Location = New System.Drawing.Point(209, 59)
        Me.cbWe20.Name = "cbWe20"
        Me.cbWe20.Size = New System.Drawing.Size(133, 17)
        Me.cbWe20.TabIndex = 20
        Me.cbWe20.Text = "09.30 AM to 10.00 AM"
        Me.cbWe20.UseVisualStyleBackColor = True
        '
        'cbWe19
        '
        Me.cbWe19.AutoSize = True
        Me.cbWe19.Checked = True
        Me.cbWe19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWe19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe19.Location = New System.Drawing.Point(209, 39)
        Me.cbWe19.Name = "cbWe19"
        Me.cbWe19.Size = New System.Drawing.Size(133, 17)
        Me.cbWe19.TabIndex = 19
        Me.cbWe19.Text = "09.00 AM to 09.30 AM"
        Me.cbWe19.UseVisualStyleBackColor = True
        '
        'cbWe18
        '
        Me.cbWe18.AutoSize = True
        Me.cbWe18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe18.Location = New System.Drawing.Point(209, 19)
        Me.cbWe18.Name = "cbWe18"
        Me.cbWe18.Size = New System.Drawing.Size(133, 17)
        Me.cbWe18.TabIndex = 18
        Me.cbWe18.Text = "08.30 AM to 09.00 AM"
        Me.cbWe18.UseVisualStyleBackColor = True
        '
        'cbWe17
        '
        Me.cbWe17.AutoSize = True
        Me.cbWe17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe17.Location = New System.Drawing.Point(209, -1)
        Me.cbWe17.Name = "cbWe17"
        Me.cbWe17.Size = New System.Drawing.Size(133, 17)
        Me.cbWe17.TabIndex = 17
        Me.cbWe17.Text = "08.00 AM to 08.30 AM"
        Me.cbWe17.UseVisualStyleBackColor = True
        '
        'cbWe16
        '
        Me.cbWe16.AutoSize = True
        Me.cbWe16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe16.Location = New System.Drawing.Point(30, 299)
        Me.cbWe16.Name = "cbWe16"
        Me.cbWe16.Size = New System.Drawing.Size(133, 17)
        Me.cbWe16.TabIndex = 16
        Me.cbWe16.Text = "07.30 AM to 08.00 AM"
        Me.cbWe16.UseVisualStyleBackColor = True
        '
        'cbWe15
        '
        Me.cbWe15.AutoSize = True
        Me.cbWe15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe15.Location = New System.Drawing.Point(30, 279)
        Me.cbWe15.Name = "cbWe15"
        Me.cbWe15.Size = New System.Drawing.Size(133, 17)
        Me.cbWe15.TabIndex = 15
        Me.cbWe15.Text = "07.00 AM to 07.30 AM"
        Me.cbWe15.UseVisualStyleBackColor = True
        '
        'cbWe14
        '
        Me.cbWe14.AutoSize = True
        Me.cbWe14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe14.Location = New System.Drawing.Point(30, 259)
        Me.cbWe14.Name = "cbWe14"
        Me.cbWe14.Size = New System.Drawing.Size(133, 17)
        Me.cbWe14.TabIndex = 14
        Me.cbWe14.Text = "06.30 AM to 07.00 AM"
        Me.cbWe14.UseVisualStyleBackColor = True
        '
        'cbWe13
        '
        Me.cbWe13.AutoSize = True
        Me.cbWe13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe13.Location = New System.Drawing.Point(30, 239)
        Me.cbWe13.Name = "cbWe13"
        Me.cbWe13.Size = New System.Drawing.Size(133, 17)
        Me.cbWe13.TabIndex = 13
        Me.cbWe13.Text = "06.00 AM to 06.30 AM"
        Me.cbWe13.UseVisualStyleBackColor = True
        '
        'cbWe12
        '
        Me.cbWe12.AutoSize = True
        Me.cbWe12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe12.Location = New System.Drawing.Point(30, 219)
        Me.cbWe12.Name = "cbWe12"
        Me.cbWe12.Size = New System.Drawing.Size(133, 17)
        Me.cbWe12.TabIndex = 12
        Me.cbWe12.Text = "05.30 AM to 06.00 AM"
        Me.cbWe12.UseVisualStyleBackColor = True
        '
        'cbWe11
        '
        Me.cbWe11.AutoSize = True
        Me.cbWe11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe11.Location = New System.Drawing.Point(30, 199)
        Me.cbWe11.Name = "cbWe11"
        Me.cbWe11.Size = New System.Drawing.Size(133, 17)
        Me.cbWe11.TabIndex = 11
        Me.cbWe11.Text = "05.00 AM to 05.30 AM"
        Me.cbWe11.UseVisualStyleBackColor = True
        '
        'cbWe10
        '
        Me.cbWe10.AutoSize = True
        Me.cbWe10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe10.Location = New System.Drawing.Point(30, 179)
        Me.cbWe10.Name = "cbWe10"
        Me.cbWe10.Size = New System.Drawing.Size(133, 17)
        Me.cbWe10.TabIndex = 10
        Me.cbWe10.Text = "04.30 AM to 05.00 AM"
        Me.cbWe10.UseVisualStyleBackColor = True
        '
        'cbWe9
        '
        Me.cbWe9.AutoSize = True
        Me.cbWe9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe9.Location = New System.Drawing.Point(30, 159)
        Me.cbWe9.Name = "cbWe9"
        Me.cbWe9.Size = New System.Drawing.Size(133, 17)
        Me.cbWe9.TabIndex = 9
        Me.cbWe9.Text = "04.00 AM to 04.30 AM"
        Me.cbWe9.UseVisualStyleBackColor = True
        '
        'cbWe8
        '
        Me.cbWe8.AutoSize = True
        Me.cbWe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe8.Location = New System.Drawing.Point(30, 139)
        Me.cbWe8.Name = "cbWe8"
        Me.cbWe8.Size = New System.Drawing.Size(133, 17)
        Me.cbWe8.TabIndex = 8
        Me.cbWe8.Text = "03.30 AM to 04.00 AM"
        Me.cbWe8.UseVisualStyleBackColor = True
        '
        'cbWe7
        '
        Me.cbWe7.AutoSize = True
        Me.cbWe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe7.Location = New System.Drawing.Point(30, 119)
        Me.cbWe7.Name = "cbWe7"
        Me.cbWe7.Size = New System.Drawing.Size(133, 17)
        Me.cbWe7.TabIndex = 7
        Me.cbWe7.Text = "03.00 AM to 03.30 AM"
        Me.cbWe7.UseVisualStyleBackColor = True
        '
        'cbWe6
        '
        Me.cbWe6.AutoSize = True
        Me.cbWe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe6.Location = New System.Drawing.Point(30, 99)
        Me.cbWe6.Name = "cbWe6"
        Me.cbWe6.Size = New System.Drawing.Size(133, 17)
        Me.cbWe6.TabIndex = 5
        Me.cbWe6.Text = "02.30 AM to 03.00 AM"
        Me.cbWe6.UseVisualStyleBackColor = True
        '
        'cbWe5
        '
        Me.cbWe5.AutoSize = True
        Me.cbWe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe5.Location = New System.Drawing.Point(30, 79)
        Me.cbWe5.Name = "cbWe5"
        Me.cbWe5.Size = New System.Drawing.Size(133, 17)
        Me.cbWe5.TabIndex = 4
        Me.cbWe5.Text = "02.00 AM to 02.30 AM"
        Me.cbWe5.UseVisualStyleBackColor = True
        '
        'cbWe4
        '
        Me.cbWe4.AutoSize = True
        Me.cbWe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe4.Location = New System.Drawing.Point(30, 59)
        Me.cbWe4.Name = "cbWe4"
        Me.cbWe4.Size = New System.Drawing.Size(133, 17)
        Me.cbWe4.TabIndex = 3
        Me.cbWe4.Text = "01.30 AM to 02.00 AM"
        Me.cbWe4.UseVisualStyleBackColor = True
        '
        'cbWe3
        '
        Me.cbWe3.AutoSize = True
        Me.cbWe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe3.Location = New System.Drawing.Point(30, 39)
        Me.cbWe3.Name = "cbWe3"
    End Sub

End Class
