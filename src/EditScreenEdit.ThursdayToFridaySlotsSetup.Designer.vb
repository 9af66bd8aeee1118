Partial Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditScreenEdit))
        Me.cbWe3.Size = New System.Drawing.Size(133, 17)
        Me.cbWe3.TabIndex = 2
        Me.cbWe3.Text = "01.00 AM to 01.30 AM"
        Me.cbWe3.UseVisualStyleBackColor = True
        Me.cbWe2.AutoSize = True
        Me.cbWe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe2.Location = New System.Drawing.Point(30, 19)
        Me.cbWe2.Name = "cbWe2"
        Me.cbWe2.Size = New System.Drawing.Size(133, 17)
        Me.cbWe2.TabIndex = 1
        Me.cbWe2.Text = "00.30 AM to 01.00 AM"
        Me.cbWe2.UseVisualStyleBackColor = True
        Me.cbWe1.AutoSize = True
        Me.cbWe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWe1.Location = New System.Drawing.Point(30, -1)
        Me.cbWe1.Name = "cbWe1"
        Me.cbWe1.Size = New System.Drawing.Size(133, 17)
        Me.cbWe1.TabIndex = 0
        Me.cbWe1.Text = "00.00 AM to 00.30 AM"
        Me.cbWe1.UseVisualStyleBackColor = True
        '
        'Thursday
        '
        Me.Thursday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Thursday.Controls.Add(Me.lblR2Thursday)
        Me.Thursday.Controls.Add(Me.pnlThursday)
        Me.Thursday.HeaderPanelBackgroundImage = CType(resources.GetObject("Thursday.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.Thursday.Icon = CType(resources.GetObject("Thursday.Icon"), System.Drawing.Image)
        Me.Thursday.Name = "Thursday"
        Me.Thursday.Subtitle = "Select your THURSDAY working hours"
        Me.Thursday.Title = "Thursday Working Hours"
        Me.Thursday.WizardColor = System.Drawing.Color.Black
        '
        'lblR2Thursday
        '
        Me.lblR2Thursday.AutoSize = True
        Me.lblR2Thursday.BackColor = System.Drawing.Color.White
        Me.lblR2Thursday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Thursday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2Thursday.Location = New System.Drawing.Point(135, 70)
        Me.lblR2Thursday.Name = "lblR2Thursday"
        Me.lblR2Thursday.Size = New System.Drawing.Size(290, 15)
        Me.lblR2Thursday.TabIndex = 52
        Me.lblR2Thursday.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2Thursday.Visible = False
        '
        'pnlThursday
        '
        Me.pnlThursday.Controls.Add(Me.cbTh48)
        Me.pnlThursday.Controls.Add(Me.cbTh47)
        Me.pnlThursday.Controls.Add(Me.cbTh46)
        Me.pnlThursday.Controls.Add(Me.cbTh45)
        Me.pnlThursday.Controls.Add(Me.cbTh44)
        Me.pnlThursday.Controls.Add(Me.cbTh43)
        Me.pnlThursday.Controls.Add(Me.cbTh42)
        Me.pnlThursday.Controls.Add(Me.cbTh41)
        Me.pnlThursday.Controls.Add(Me.cbTh40)
        Me.pnlThursday.Controls.Add(Me.cbTh39)
        Me.pnlThursday.Controls.Add(Me.cbTh38)
        Me.pnlThursday.Controls.Add(Me.cbTh37)
        Me.pnlThursday.Controls.Add(Me.cbTh36)
        Me.pnlThursday.Controls.Add(Me.cbTh35)
        Me.pnlThursday.Controls.Add(Me.cbTh34)
        Me.pnlThursday.Controls.Add(Me.cbTh33)
        Me.pnlThursday.Controls.Add(Me.cbTh32)
        Me.pnlThursday.Controls.Add(Me.cbTh31)
        Me.pnlThursday.Controls.Add(Me.cbTh30)
        Me.pnlThursday.Controls.Add(Me.cbTh29)
        Me.pnlThursday.Controls.Add(Me.cbTh28)
        Me.pnlThursday.Controls.Add(Me.cbTh27)
        Me.pnlThursday.Controls.Add(Me.cbTh26)
        Me.pnlThursday.Controls.Add(Me.cbTh25)
        Me.pnlThursday.Controls.Add(Me.cbTh24)
        Me.pnlThursday.Controls.Add(Me.cbTh23)
        Me.pnlThursday.Controls.Add(Me.cbTh22)
        Me.pnlThursday.Controls.Add(Me.cbTh21)
        Me.pnlThursday.Controls.Add(Me.cbTh20)
        Me.pnlThursday.Controls.Add(Me.cbTh19)
        Me.pnlThursday.Controls.Add(Me.cbTh18)
        Me.pnlThursday.Controls.Add(Me.cbTh17)
        Me.pnlThursday.Controls.Add(Me.cbTh16)
        Me.pnlThursday.Controls.Add(Me.cbTh15)
        Me.pnlThursday.Controls.Add(Me.cbTh14)
        Me.pnlThursday.Controls.Add(Me.cbTh13)
        Me.pnlThursday.Controls.Add(Me.cbTh12)
        Me.pnlThursday.Controls.Add(Me.cbTh11)
        Me.pnlThursday.Controls.Add(Me.cbTh10)
        Me.pnlThursday.Controls.Add(Me.cbTh9)
        Me.pnlThursday.Controls.Add(Me.cbTh8)
        Me.pnlThursday.Controls.Add(Me.cbTh7)
        Me.pnlThursday.Controls.Add(Me.cbTh6)
        Me.pnlThursday.Controls.Add(Me.cbTh5)
        Me.pnlThursday.Controls.Add(Me.cbTh4)
        Me.pnlThursday.Controls.Add(Me.cbTh3)
        Me.pnlThursday.Controls.Add(Me.cbTh2)
        Me.pnlThursday.Controls.Add(Me.cbTh1)
        Me.pnlThursday.Location = New System.Drawing.Point(5, 65)
        Me.pnlThursday.Name = "pnlThursday"
        Me.pnlThursday.Size = New System.Drawing.Size(550, 315)
        Me.pnlThursday.TabIndex = 4
        '
        'cbTh48
        '
        Me.cbTh48.AutoSize = True
        Me.cbTh48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh48.Location = New System.Drawing.Point(390, 299)
        Me.cbTh48.Name = "cbTh48"
        Me.cbTh48.Size = New System.Drawing.Size(133, 17)
        Me.cbTh48.TabIndex = 49
        Me.cbTh48.Text = "11.30 PM to 12.00 AM"
        Me.cbTh48.UseVisualStyleBackColor = True
        '
        'cbTh47
        '
        Me.cbTh47.AutoSize = True
        Me.cbTh47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh47.Location = New System.Drawing.Point(390, 279)
        Me.cbTh47.Name = "cbTh47"
        Me.cbTh47.Size = New System.Drawing.Size(133, 17)
        Me.cbTh47.TabIndex = 48
        Me.cbTh47.Text = "11.00 PM to 11.30 PM"
        Me.cbTh47.UseVisualStyleBackColor = True
        '
        'cbTh46
        '
        Me.cbTh46.AutoSize = True
        Me.cbTh46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh46.Location = New System.Drawing.Point(390, 259)
        Me.cbTh46.Name = "cbTh46"
        Me.cbTh46.Size = New System.Drawing.Size(133, 17)
        Me.cbTh46.TabIndex = 47
        Me.cbTh46.Text = "10.30 PM to 11.00 PM"
        Me.cbTh46.UseVisualStyleBackColor = True
        '
        'cbTh45
        '
        Me.cbTh45.AutoSize = True
        Me.cbTh45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh45.Location = New System.Drawing.Point(390, 239)
        Me.cbTh45.Name = "cbTh45"
        Me.cbTh45.Size = New System.Drawing.Size(133, 17)
        Me.cbTh45.TabIndex = 46
        Me.cbTh45.Text = "10.00 PM to 10.30 PM"
        Me.cbTh45.UseVisualStyleBackColor = True
        '
        'cbTh44
        '
        Me.cbTh44.AutoSize = True
        Me.cbTh44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh44.Location = New System.Drawing.Point(390, 219)
        Me.cbTh44.Name = "cbTh44"
        Me.cbTh44.Size = New System.Drawing.Size(133, 17)
        Me.cbTh44.TabIndex = 45
        Me.cbTh44.Text = "09.30 PM to 10.00 PM"
        Me.cbTh44.UseVisualStyleBackColor = True
        '
        'cbTh43
        '
        Me.cbTh43.AutoSize = True
        Me.cbTh43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh43.Location = New System.Drawing.Point(390, 199)
        Me.cbTh43.Name = "cbTh43"
        Me.cbTh43.Size = New System.Drawing.Size(133, 17)
        Me.cbTh43.TabIndex = 44
        Me.cbTh43.Text = "09.00 PM to 09.30 PM"
        Me.cbTh43.UseVisualStyleBackColor = True
        '
        'cbTh42
        '
        Me.cbTh42.AutoSize = True
        Me.cbTh42.Checked = True
        Me.cbTh42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh42.Location = New System.Drawing.Point(390, 179)
        Me.cbTh42.Name = "cbTh42"
        Me.cbTh42.Size = New System.Drawing.Size(133, 17)
        Me.cbTh42.TabIndex = 42
        Me.cbTh42.Text = "08.30 PM to 09.00 PM"
        Me.cbTh42.UseVisualStyleBackColor = True
        '
        'cbTh41
        '
        Me.cbTh41.AutoSize = True
        Me.cbTh41.Checked = True
        Me.cbTh41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh41.Location = New System.Drawing.Point(390, 159)
        Me.cbTh41.Name = "cbTh41"
        Me.cbTh41.Size = New System.Drawing.Size(133, 17)
        Me.cbTh41.TabIndex = 41
        Me.cbTh41.Text = "08.00 PM to 08.30 PM"
        Me.cbTh41.UseVisualStyleBackColor = True
        '
        'cbTh40
        '
        Me.cbTh40.AutoSize = True
        Me.cbTh40.Checked = True
        Me.cbTh40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh40.Location = New System.Drawing.Point(390, 139)
        Me.cbTh40.Name = "cbTh40"
        Me.cbTh40.Size = New System.Drawing.Size(133, 17)
        Me.cbTh40.TabIndex = 40
        Me.cbTh40.Text = "07.30 PM to 08.00 PM"
        Me.cbTh40.UseVisualStyleBackColor = True
        '
        'cbTh39
        '
        Me.cbTh39.AutoSize = True
        Me.cbTh39.Checked = True
        Me.cbTh39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh39.Location = New System.Drawing.Point(390, 119)
        Me.cbTh39.Name = "cbTh39"
        Me.cbTh39.Size = New System.Drawing.Size(133, 17)
        Me.cbTh39.TabIndex = 39
        Me.cbTh39.Text = "07.00 PM to 07.30 PM"
        Me.cbTh39.UseVisualStyleBackColor = True
        '
        'cbTh38
        '
        Me.cbTh38.AutoSize = True
        Me.cbTh38.Checked = True
        Me.cbTh38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh38.Location = New System.Drawing.Point(390, 99)
        Me.cbTh38.Name = "cbTh38"
        Me.cbTh38.Size = New System.Drawing.Size(133, 17)
        Me.cbTh38.TabIndex = 38
        Me.cbTh38.Text = "06.30 PM to 07.00 PM"
        Me.cbTh38.UseVisualStyleBackColor = True
        '
        'cbTh37
        '
        Me.cbTh37.AutoSize = True
        Me.cbTh37.Checked = True
        Me.cbTh37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh37.Location = New System.Drawing.Point(390, 79)
        Me.cbTh37.Name = "cbTh37"
        Me.cbTh37.Size = New System.Drawing.Size(133, 17)
        Me.cbTh37.TabIndex = 37
        Me.cbTh37.Text = "06.00 PM to 06.30 PM"
        Me.cbTh37.UseVisualStyleBackColor = True
        '
        'cbTh36
        '
        Me.cbTh36.AutoSize = True
        Me.cbTh36.Checked = True
        Me.cbTh36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh36.Location = New System.Drawing.Point(390, 59)
        Me.cbTh36.Name = "cbTh36"
        Me.cbTh36.Size = New System.Drawing.Size(133, 17)
        Me.cbTh36.TabIndex = 36
        Me.cbTh36.Text = "05.30 PM to 06.00 PM"
        Me.cbTh36.UseVisualStyleBackColor = True
        '
        'cbTh35
        '
        Me.cbTh35.AutoSize = True
        Me.cbTh35.Checked = True
        Me.cbTh35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh35.Location = New System.Drawing.Point(390, 39)
        Me.cbTh35.Name = "cbTh35"
        Me.cbTh35.Size = New System.Drawing.Size(133, 17)
        Me.cbTh35.TabIndex = 35
        Me.cbTh35.Text = "05.00 PM to 05.30 PM"
        Me.cbTh35.UseVisualStyleBackColor = True
        '
        'cbTh34
        '
        Me.cbTh34.AutoSize = True
        Me.cbTh34.Checked = True
        Me.cbTh34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh34.Location = New System.Drawing.Point(390, 19)
        Me.cbTh34.Name = "cbTh34"
        Me.cbTh34.Size = New System.Drawing.Size(133, 17)
        Me.cbTh34.TabIndex = 34
        Me.cbTh34.Text = "04.30 PM to 05.00 PM"
        Me.cbTh34.UseVisualStyleBackColor = True
        '
        'cbTh33
        '
        Me.cbTh33.AutoSize = True
        Me.cbTh33.Checked = True
        Me.cbTh33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh33.Location = New System.Drawing.Point(390, -1)
        Me.cbTh33.Name = "cbTh33"
        Me.cbTh33.Size = New System.Drawing.Size(133, 17)
        Me.cbTh33.TabIndex = 33
        Me.cbTh33.Text = "04.00 PM to 04.30 PM"
        Me.cbTh33.UseVisualStyleBackColor = True
        '
        'cbTh32
        '
        Me.cbTh32.AutoSize = True
        Me.cbTh32.Checked = True
        Me.cbTh32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh32.Location = New System.Drawing.Point(209, 299)
        Me.cbTh32.Name = "cbTh32"
        Me.cbTh32.Size = New System.Drawing.Size(133, 17)
        Me.cbTh32.TabIndex = 32
        Me.cbTh32.Text = "03.30 PM to 04.00 PM"
        Me.cbTh32.UseVisualStyleBackColor = True
        '
        'cbTh31
        '
        Me.cbTh31.AutoSize = True
        Me.cbTh31.Checked = True
        Me.cbTh31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh31.Location = New System.Drawing.Point(209, 279)
        Me.cbTh31.Name = "cbTh31"
        Me.cbTh31.Size = New System.Drawing.Size(133, 17)
        Me.cbTh31.TabIndex = 31
        Me.cbTh31.Text = "03.00 PM to 03.30 PM"
        Me.cbTh31.UseVisualStyleBackColor = True
        '
        'cbTh30
        '
        Me.cbTh30.AutoSize = True
        Me.cbTh30.Checked = True
        Me.cbTh30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh30.Location = New System.Drawing.Point(209, 259)
        Me.cbTh30.Name = "cbTh30"
        Me.cbTh30.Size = New System.Drawing.Size(133, 17)
        Me.cbTh30.TabIndex = 30
        Me.cbTh30.Text = "02.30 PM to 03.00 PM"
        Me.cbTh30.UseVisualStyleBackColor = True
        '
        'cbTh29
        '
        Me.cbTh29.AutoSize = True
        Me.cbTh29.Checked = True
        Me.cbTh29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh29.Location = New System.Drawing.Point(209, 239)
        Me.cbTh29.Name = "cbTh29"
        Me.cbTh29.Size = New System.Drawing.Size(133, 17)
        Me.cbTh29.TabIndex = 29
        Me.cbTh29.Text = "02.00 PM to 02.30 PM"
        Me.cbTh29.UseVisualStyleBackColor = True
        '
        'cbTh28
        '
        Me.cbTh28.AutoSize = True
        Me.cbTh28.Checked = True
        Me.cbTh28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh28.Location = New System.Drawing.Point(209, 219)
        Me.cbTh28.Name = "cbTh28"
        Me.cbTh28.Size = New System.Drawing.Size(133, 17)
        Me.cbTh28.TabIndex = 28
        Me.cbTh28.Text = "01.30 PM to 02.00 PM"
        Me.cbTh28.UseVisualStyleBackColor = True
        '
        'cbTh27
        '
        Me.cbTh27.AutoSize = True
        Me.cbTh27.Checked = True
        Me.cbTh27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh27.Location = New System.Drawing.Point(209, 199)
        Me.cbTh27.Name = "cbTh27"
        Me.cbTh27.Size = New System.Drawing.Size(133, 17)
        Me.cbTh27.TabIndex = 27
        Me.cbTh27.Text = "01.00 PM to 01.30 PM"
        Me.cbTh27.UseVisualStyleBackColor = True
        '
        'cbTh26
        '
        Me.cbTh26.AutoSize = True
        Me.cbTh26.Checked = True
        Me.cbTh26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh26.Location = New System.Drawing.Point(209, 179)
        Me.cbTh26.Name = "cbTh26"
        Me.cbTh26.Size = New System.Drawing.Size(133, 17)
        Me.cbTh26.TabIndex = 26
        Me.cbTh26.Text = "12.30 PM to 01.00 PM"
        Me.cbTh26.UseVisualStyleBackColor = True
        '
        'cbTh25
        '
        Me.cbTh25.AutoSize = True
        Me.cbTh25.Checked = True
        Me.cbTh25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh25.Location = New System.Drawing.Point(209, 159)
        Me.cbTh25.Name = "cbTh25"
        Me.cbTh25.Size = New System.Drawing.Size(133, 17)
        Me.cbTh25.TabIndex = 25
        Me.cbTh25.Text = "12.00 PM to 12.30 PM"
        Me.cbTh25.UseVisualStyleBackColor = True
        '
        'cbTh24
        '
        Me.cbTh24.AutoSize = True
        Me.cbTh24.Checked = True
        Me.cbTh24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh24.Location = New System.Drawing.Point(209, 139)
        Me.cbTh24.Name = "cbTh24"
        Me.cbTh24.Size = New System.Drawing.Size(133, 17)
        Me.cbTh24.TabIndex = 24
        Me.cbTh24.Text = "11.30 AM to 12.00 PM"
        Me.cbTh24.UseVisualStyleBackColor = True
        '
        'cbTh23
        '
        Me.cbTh23.AutoSize = True
        Me.cbTh23.Checked = True
        Me.cbTh23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh23.Location = New System.Drawing.Point(209, 119)
        Me.cbTh23.Name = "cbTh23"
        Me.cbTh23.Size = New System.Drawing.Size(133, 17)
        Me.cbTh23.TabIndex = 23
        Me.cbTh23.Text = "11.00 AM to 11.30 AM"
        Me.cbTh23.UseVisualStyleBackColor = True
        '
        'cbTh22
        '
        Me.cbTh22.AutoSize = True
        Me.cbTh22.Checked = True
        Me.cbTh22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh22.Location = New System.Drawing.Point(209, 99)
        Me.cbTh22.Name = "cbTh22"
        Me.cbTh22.Size = New System.Drawing.Size(133, 17)
        Me.cbTh22.TabIndex = 22
        Me.cbTh22.Text = "10.30 AM to 11.00 AM"
        Me.cbTh22.UseVisualStyleBackColor = True
        '
        'cbTh21
        '
        Me.cbTh21.AutoSize = True
        Me.cbTh21.Checked = True
        Me.cbTh21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh21.Location = New System.Drawing.Point(209, 79)
        Me.cbTh21.Name = "cbTh21"
        Me.cbTh21.Size = New System.Drawing.Size(133, 17)
        Me.cbTh21.TabIndex = 21
        Me.cbTh21.Text = "10.00 AM to 10.30 AM"
        Me.cbTh21.UseVisualStyleBackColor = True
        '
        'cbTh20
        '
        Me.cbTh20.AutoSize = True
        Me.cbTh20.Checked = True
        Me.cbTh20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh20.Location = New System.Drawing.Point(209, 59)
        Me.cbTh20.Name = "cbTh20"
        Me.cbTh20.Size = New System.Drawing.Size(133, 17)
        Me.cbTh20.TabIndex = 20
        Me.cbTh20.Text = "09.30 AM to 10.00 AM"
        Me.cbTh20.UseVisualStyleBackColor = True
        '
        'cbTh19
        '
        Me.cbTh19.AutoSize = True
        Me.cbTh19.Checked = True
        Me.cbTh19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTh19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh19.Location = New System.Drawing.Point(209, 39)
        Me.cbTh19.Name = "cbTh19"
        Me.cbTh19.Size = New System.Drawing.Size(133, 17)
        Me.cbTh19.TabIndex = 19
        Me.cbTh19.Text = "09.00 AM to 09.30 AM"
        Me.cbTh19.UseVisualStyleBackColor = True
        '
        'cbTh18
        '
        Me.cbTh18.AutoSize = True
        Me.cbTh18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh18.Location = New System.Drawing.Point(209, 19)
        Me.cbTh18.Name = "cbTh18"
        Me.cbTh18.Size = New System.Drawing.Size(133, 17)
        Me.cbTh18.TabIndex = 18
        Me.cbTh18.Text = "08.30 AM to 09.00 AM"
        Me.cbTh18.UseVisualStyleBackColor = True
        '
        'cbTh17
        '
        Me.cbTh17.AutoSize = True
        Me.cbTh17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh17.Location = New System.Drawing.Point(209, -1)
        Me.cbTh17.Name = "cbTh17"
        Me.cbTh17.Size = New System.Drawing.Size(133, 17)
        Me.cbTh17.TabIndex = 17
        Me.cbTh17.Text = "08.00 AM to 08.30 AM"
        Me.cbTh17.UseVisualStyleBackColor = True
        '
        'cbTh16
        '
        Me.cbTh16.AutoSize = True
        Me.cbTh16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh16.Location = New System.Drawing.Point(30, 299)
        Me.cbTh16.Name = "cbTh16"
        Me.cbTh16.Size = New System.Drawing.Size(133, 17)
        Me.cbTh16.TabIndex = 16
        Me.cbTh16.Text = "07.30 AM to 08.00 AM"
        Me.cbTh16.UseVisualStyleBackColor = True
        '
        'cbTh15
        '
        Me.cbTh15.AutoSize = True
        Me.cbTh15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh15.Location = New System.Drawing.Point(30, 279)
        Me.cbTh15.Name = "cbTh15"
        Me.cbTh15.Size = New System.Drawing.Size(133, 17)
        Me.cbTh15.TabIndex = 15
        Me.cbTh15.Text = "07.00 AM to 07.30 AM"
        Me.cbTh15.UseVisualStyleBackColor = True
        '
        'cbTh14
        '
        Me.cbTh14.AutoSize = True
        Me.cbTh14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh14.Location = New System.Drawing.Point(30, 259)
        Me.cbTh14.Name = "cbTh14"
        Me.cbTh14.Size = New System.Drawing.Size(133, 17)
        Me.cbTh14.TabIndex = 14
        Me.cbTh14.Text = "06.30 AM to 07.00 AM"
        Me.cbTh14.UseVisualStyleBackColor = True
        '
        'cbTh13
        '
        Me.cbTh13.AutoSize = True
        Me.cbTh13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh13.Location = New System.Drawing.Point(30, 239)
        Me.cbTh13.Name = "cbTh13"
        Me.cbTh13.Size = New System.Drawing.Size(133, 17)
        Me.cbTh13.TabIndex = 13
        Me.cbTh13.Text = "06.00 AM to 06.30 AM"
        Me.cbTh13.UseVisualStyleBackColor = True
        '
        'cbTh12
        '
        Me.cbTh12.AutoSize = True
        Me.cbTh12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh12.Location = New System.Drawing.Point(30, 219)
        Me.cbTh12.Name = "cbTh12"
        Me.cbTh12.Size = New System.Drawing.Size(133, 17)
        Me.cbTh12.TabIndex = 12
        Me.cbTh12.Text = "05.30 AM to 06.00 AM"
        Me.cbTh12.UseVisualStyleBackColor = True
        '
        'cbTh11
        '
        Me.cbTh11.AutoSize = True
        Me.cbTh11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh11.Location = New System.Drawing.Point(30, 199)
        Me.cbTh11.Name = "cbTh11"
        Me.cbTh11.Size = New System.Drawing.Size(133, 17)
        Me.cbTh11.TabIndex = 11
        Me.cbTh11.Text = "05.00 AM to 05.30 AM"
        Me.cbTh11.UseVisualStyleBackColor = True
        '
        'cbTh10
        '
        Me.cbTh10.AutoSize = True
        Me.cbTh10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh10.Location = New System.Drawing.Point(30, 179)
        Me.cbTh10.Name = "cbTh10"
        Me.cbTh10.Size = New System.Drawing.Size(133, 17)
        Me.cbTh10.TabIndex = 10
        Me.cbTh10.Text = "04.30 AM to 05.00 AM"
        Me.cbTh10.UseVisualStyleBackColor = True
        '
        'cbTh9
        '
        Me.cbTh9.AutoSize = True
        Me.cbTh9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh9.Location = New System.Drawing.Point(30, 159)
        Me.cbTh9.Name = "cbTh9"
        Me.cbTh9.Size = New System.Drawing.Size(133, 17)
        Me.cbTh9.TabIndex = 9
        Me.cbTh9.Text = "04.00 AM to 04.30 AM"
        Me.cbTh9.UseVisualStyleBackColor = True
        '
        'cbTh8
        '
        Me.cbTh8.AutoSize = True
        Me.cbTh8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh8.Location = New System.Drawing.Point(30, 139)
        Me.cbTh8.Name = "cbTh8"
        Me.cbTh8.Size = New System.Drawing.Size(133, 17)
        Me.cbTh8.TabIndex = 8
        Me.cbTh8.Text = "03.30 AM to 04.00 AM"
        Me.cbTh8.UseVisualStyleBackColor = True
        '
        'cbTh7
        '
        Me.cbTh7.AutoSize = True
        Me.cbTh7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh7.Location = New System.Drawing.Point(30, 119)
        Me.cbTh7.Name = "cbTh7"
        Me.cbTh7.Size = New System.Drawing.Size(133, 17)
        Me.cbTh7.TabIndex = 7
        Me.cbTh7.Text = "03.00 AM to 03.30 AM"
        Me.cbTh7.UseVisualStyleBackColor = True
        '
        'cbTh6
        '
        Me.cbTh6.AutoSize = True
        Me.cbTh6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh6.Location = New System.Drawing.Point(30, 99)
        Me.cbTh6.Name = "cbTh6"
        Me.cbTh6.Size = New System.Drawing.Size(133, 17)
        Me.cbTh6.TabIndex = 5
        Me.cbTh6.Text = "02.30 AM to 03.00 AM"
        Me.cbTh6.UseVisualStyleBackColor = True
        '
        'cbTh5
        '
        Me.cbTh5.AutoSize = True
        Me.cbTh5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh5.Location = New System.Drawing.Point(30, 79)
        Me.cbTh5.Name = "cbTh5"
        Me.cbTh5.Size = New System.Drawing.Size(133, 17)
        Me.cbTh5.TabIndex = 4
        Me.cbTh5.Text = "02.00 AM to 02.30 AM"
        Me.cbTh5.UseVisualStyleBackColor = True
        '
        'cbTh4
        '
        Me.cbTh4.AutoSize = True
        Me.cbTh4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh4.Location = New System.Drawing.Point(30, 59)
        Me.cbTh4.Name = "cbTh4"
        Me.cbTh4.Size = New System.Drawing.Size(133, 17)
        Me.cbTh4.TabIndex = 3
        Me.cbTh4.Text = "01.30 AM to 02.00 AM"
        Me.cbTh4.UseVisualStyleBackColor = True
        '
        'cbTh3
        '
        Me.cbTh3.AutoSize = True
        Me.cbTh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh3.Location = New System.Drawing.Point(30, 39)
        Me.cbTh3.Name = "cbTh3"
        Me.cbTh3.Size = New System.Drawing.Size(133, 17)
        Me.cbTh3.TabIndex = 2
        Me.cbTh3.Text = "01.00 AM to 01.30 AM"
        Me.cbTh3.UseVisualStyleBackColor = True
        '
        'cbTh2
        '
        Me.cbTh2.AutoSize = True
        Me.cbTh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh2.Location = New System.Drawing.Point(30, 19)
        Me.cbTh2.Name = "cbTh2"
        Me.cbTh2.Size = New System.Drawing.Size(133, 17)
        Me.cbTh2.TabIndex = 1
        Me.cbTh2.Text = "00.30 AM to 01.00 AM"
        Me.cbTh2.UseVisualStyleBackColor = True
        '
        'cbTh1
        '
        Me.cbTh1.AutoSize = True
        Me.cbTh1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTh1.Location = New System.Drawing.Point(30, -1)
        Me.cbTh1.Name = "cbTh1"
        Me.cbTh1.Size = New System.Drawing.Size(133, 17)
        Me.cbTh1.TabIndex = 0
        Me.cbTh1.Text = "00.00 AM to 00.30 AM"
        Me.cbTh1.UseVisualStyleBackColor = True
        '
        'Friday
        '
        Me.Friday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Friday.Controls.Add(Me.lblR2Friday)
        Me.Friday.Controls.Add(Me.pnlFriday)
        Me.Friday.HeaderPanelBackgroundImage = CType(resources.GetObject("Friday.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.Friday.Icon = CType(resources.GetObject("Friday.Icon"), System.Drawing.Image)
        Me.Friday.Name = "Friday"
        Me.Friday.Subtitle = "Select your FRIDAY working hours"
        Me.Friday.Title = "Friday Working Hours"
        Me.Friday.WizardColor = System.Drawing.Color.Black
        '
        'lblR2Friday
        '
        Me.lblR2Friday.AutoSize = True
        Me.lblR2Friday.BackColor = System.Drawing.Color.White
        Me.lblR2Friday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Friday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2Friday.Location = New System.Drawing.Point(135, 70)
        Me.lblR2Friday.Name = "lblR2Friday"
        Me.lblR2Friday.Size = New System.Drawing.Size(290, 15)
        Me.lblR2Friday.TabIndex = 52
        Me.lblR2Friday.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2Friday.Visible = False
        '
        'pnlFriday
        '
        Me.pnlFriday.Controls.Add(Me.cbFr48)
        Me.pnlFriday.Controls.Add(Me.cbFr47)
        Me.pnlFriday.Controls.Add(Me.cbFr46)
        Me.pnlFriday.Controls.Add(Me.cbFr45)
        Me.pnlFriday.Controls.Add(Me.cbFr44)
        Me.pnlFriday.Controls.Add(Me.cbFr43)
        Me.pnlFriday.Controls.Add(Me.cbFr42)
        Me.pnlFriday.Controls.Add(Me.cbFr41)
        Me.pnlFriday.Controls.Add(Me.cbFr40)
        Me.pnlFriday.Controls.Add(Me.cbFr39)
        Me.pnlFriday.Controls.Add(Me.cbFr38)
        Me.pnlFriday.Controls.Add(Me.cbFr37)
        Me.pnlFriday.Controls.Add(Me.cbFr36)
        Me.pnlFriday.Controls.Add(Me.cbFr35)
        Me.pnlFriday.Controls.Add(Me.cbFr34)
        Me.pnlFriday.Controls.Add(Me.cbFr33)
        Me.pnlFriday.Controls.Add(Me.cbFr32)
        Me.pnlFriday.Controls.Add(Me.cbFr31)
        Me.pnlFriday.Controls.Add(Me.cbFr30)
        Me.pnlFriday.Controls.Add(Me.cbFr29)
        Me.pnlFriday.Controls.Add(Me.cbFr28)
        Me.pnlFriday.Controls.Add(Me.cbFr27)
        Me.pnlFriday.Controls.Add(Me.cbFr26)
        Me.pnlFriday.Controls.Add(Me.cbFr25)
        Me.pnlFriday.Controls.Add(Me.cbFr24)
        Me.pnlFriday.Controls.Add(Me.cbFr23)
        Me.pnlFriday.Controls.Add(Me.cbFr22)
        Me.pnlFriday.Controls.Add(Me.cbFr21)
        Me.pnlFriday.Controls.Add(Me.cbFr20)
        Me.pnlFriday.Controls.Add(Me.cbFr19)
        Me.pnlFriday.Controls.Add(Me.cbFr18)
        Me.pnlFriday.Controls.Add(Me.cbFr17)
        Me.pnlFriday.Controls.Add(Me.cbFr16)
        Me.pnlFriday.Controls.Add(Me.cbFr15)
        Me.pnlFriday.Controls.Add(Me.cbFr14)
        Me.pnlFriday.Controls.Add(Me.cbFr13)
        Me.pnlFriday.Controls.Add(Me.cbFr12)
        Me.pnlFriday.Controls.Add(Me.cbFr11)
        Me.pnlFriday.Controls.Add(Me.cbFr10)
        Me.pnlFriday.Controls.Add(Me.cbFr9)
        Me.pnlFriday.Controls.Add(Me.cbFr8)
        Me.pnlFriday.Controls.Add(Me.cbFr7)
        Me.pnlFriday.Controls.Add(Me.cbFr6)
        Me.pnlFriday.Controls.Add(Me.cbFr5)
        Me.pnlFriday.Controls.Add(Me.cbFr4)
        Me.pnlFriday.Controls.Add(Me.cbFr3)
        Me.pnlFriday.Controls.Add(Me.cbFr2)
        Me.pnlFriday.Controls.Add(Me.cbFr1)
        Me.pnlFriday.Location = New System.Drawing.Point(5, 65)
        Me.pnlFriday.Name = "pnlFriday"
        Me.pnlFriday.Size = New System.Drawing.Size(550, 315)
        Me.pnlFriday.TabIndex = 4
        '
        'cbFr48
        '
        Me.cbFr48.AutoSize = True
        Me.cbFr48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr48.Location = New System.Drawing.Point(390, 299)
        Me.cbFr48.Name = "cbFr48"
        Me.cbFr48.Size = New System.Drawing.Size(133, 17)
        Me.cbFr48.TabIndex = 49
        Me.cbFr48.Text = "11.30 PM to 12.00 AM"
        Me.cbFr48.UseVisualStyleBackColor = True
        '
        'cbFr47
        '
        Me.cbFr47.AutoSize = True
        Me.cbFr47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr47.Location = New System.Drawing.Point(390, 279)
        Me.cbFr47.Name = "cbFr47"
        Me.cbFr47.Size = New System.Drawing.Size(133, 17)
        Me.cbFr47.TabIndex = 48
        Me.cbFr47.Text = "11.00 PM to 11.30 PM"
        Me.cbFr47.UseVisualStyleBackColor = True
        '
        'cbFr46
        '
        Me.cbFr46.AutoSize = True
        Me.cbFr46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr46.Location = New System.Drawing.Point(390, 259)
        Me.cbFr46.Name = "cbFr46"
        Me.cbFr46.Size = New System.Drawing.Size(133, 17)
        Me.cbFr46.TabIndex = 47
        Me.cbFr46.Text = "10.30 PM to 11.00 PM"
        Me.cbFr46.UseVisualStyleBackColor = True
        '
        'cbFr45
        '
        Me.cbFr45.AutoSize = True
        Me.cbFr45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr45.Location = New System.Drawing.Point(390, 239)
        Me.cbFr45.Name = "cbFr45"
        Me.cbFr45.Size = New System.Drawing.Size(133, 17)
        Me.cbFr45.TabIndex = 46
        Me.cbFr45.Text = "10.00 PM to 10.30 PM"
        Me.cbFr45.UseVisualStyleBackColor = True
        '
        'cbFr44
        '
        Me.cbFr44.AutoSize = True
        Me.cbFr44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr44.Location = New System.Drawing.Point(390, 219)
        Me.cbFr44.Name = "cbFr44"
        Me.cbFr44.Size = New System.Drawing.Size(133, 17)
        Me.cbFr44.TabIndex = 45
        Me.cbFr44.Text = "09.30 PM to 10.00 PM"
        Me.cbFr44.UseVisualStyleBackColor = True
        '
        'cbFr43
        '
        Me.cbFr43.AutoSize = True
        Me.cbFr43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr43.Location = New System.Drawing.Point(390, 199)
        Me.cbFr43.Name = "cbFr43"
        Me.cbFr43.Size = New System.Drawing.Size(133, 17)
        Me.cbFr43.TabIndex = 44
        Me.cbFr43.Text = "09.00 PM to 09.30 PM"
        Me.cbFr43.UseVisualStyleBackColor = True
        '
        'cbFr42
        '
        Me.cbFr42.AutoSize = True
        Me.cbFr42.Checked = True
        Me.cbFr42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr42.Location = New System.Drawing.Point(390, 179)
        Me.cbFr42.Name = "cbFr42"
        Me.cbFr42.Size = New System.Drawing.Size(133, 17)
        Me.cbFr42.TabIndex = 42
        Me.cbFr42.Text = "08.30 PM to 09.00 PM"
        Me.cbFr42.UseVisualStyleBackColor = True
        '
        'cbFr41
        '
        Me.cbFr41.AutoSize = True
        Me.cbFr41.Checked = True
        Me.cbFr41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr41.Location = New System.Drawing.Point(390, 159)
        Me.cbFr41.Name = "cbFr41"
        Me.cbFr41.Size = New System.Drawing.Size(133, 17)
        Me.cbFr41.TabIndex = 41
        Me.cbFr41.Text = "08.00 PM to 08.30 PM"
        Me.cbFr41.UseVisualStyleBackColor = True
        '
        'cbFr40
        '
        Me.cbFr40.AutoSize = True
        Me.cbFr40.Checked = True
        Me.cbFr40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr40.Location = New System.Drawing.Point(390, 139)
        Me.cbFr40.Name = "cbFr40"
        Me.cbFr40.Size = New System.Drawing.Size(133, 17)
        Me.cbFr40.TabIndex = 40
        Me.cbFr40.Text = "07.30 PM to 08.00 PM"
        Me.cbFr40.UseVisualStyleBackColor = True
        '
        'cbFr39
        '
        Me.cbFr39.AutoSize = True
        Me.cbFr39.Checked = True
        Me.cbFr39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr39.Location = New System.Drawing.Point(390, 119)
        Me.cbFr39.Name = "cbFr39"
        Me.cbFr39.Size = New System.Drawing.Size(133, 17)
        Me.cbFr39.TabIndex = 39
        Me.cbFr39.Text = "07.00 PM to 07.30 PM"
        Me.cbFr39.UseVisualStyleBackColor = True
        '
        'cbFr38
        '
        Me.cbFr38.AutoSize = True
        Me.cbFr38.Checked = True
        Me.cbFr38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr38.Location = New System.Drawing.Point(390, 99)
        Me.cbFr38.Name = "cbFr38"
        Me.cbFr38.Size = New System.Drawing.Size(133, 17)
        Me.cbFr38.TabIndex = 38
        Me.cbFr38.Text = "06.30 PM to 07.00 PM"
        Me.cbFr38.UseVisualStyleBackColor = True
        '
        'cbFr37
        '
        Me.cbFr37.AutoSize = True
        Me.cbFr37.Checked = True
        Me.cbFr37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr37.Location = New System.Drawing.Point(390, 79)
        Me.cbFr37.Name = "cbFr37"
        Me.cbFr37.Size = New System.Drawing.Size(133, 17)
        Me.cbFr37.TabIndex = 37
        Me.cbFr37.Text = "06.00 PM to 06.30 PM"
        Me.cbFr37.UseVisualStyleBackColor = True
        '
        'cbFr36
        '
        Me.cbFr36.AutoSize = True
        Me.cbFr36.Checked = True
        Me.cbFr36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr36.Location = New System.Drawing.Point(390, 59)
        Me.cbFr36.Name = "cbFr36"
        Me.cbFr36.Size = New System.Drawing.Size(133, 17)
        Me.cbFr36.TabIndex = 36
        Me.cbFr36.Text = "05.30 PM to 06.00 PM"
        Me.cbFr36.UseVisualStyleBackColor = True
        '
        'cbFr35
        '
        Me.cbFr35.AutoSize = True
        Me.cbFr35.Checked = True
        Me.cbFr35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr35.Location = New System.Drawing.Point(390, 39)
        Me.cbFr35.Name = "cbFr35"
        Me.cbFr35.Size = New System.Drawing.Size(133, 17)
        Me.cbFr35.TabIndex = 35
        Me.cbFr35.Text = "05.00 PM to 05.30 PM"
        Me.cbFr35.UseVisualStyleBackColor = True
        '
        'cbFr34
        '
        Me.cbFr34.AutoSize = True
        Me.cbFr34.Checked = True
        Me.cbFr34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr34.Location = New System.Drawing.Point(390, 19)
        Me.cbFr34.Name = "cbFr34"
        Me.cbFr34.Size = New System.Drawing.Size(133, 17)
        Me.cbFr34.TabIndex = 34
        Me.cbFr34.Text = "04.30 PM to 05.00 PM"
        Me.cbFr34.UseVisualStyleBackColor = True
        '
        'cbFr33
        '
        Me.cbFr33.AutoSize = True
        Me.cbFr33.Checked = True
        Me.cbFr33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr33.Location = New System.Drawing.Point(390, -1)
        Me.cbFr33.Name = "cbFr33"
        Me.cbFr33.Size = New System.Drawing.Size(133, 17)
        Me.cbFr33.TabIndex = 33
        Me.cbFr33.Text = "04.00 PM to 04.30 PM"
        Me.cbFr33.UseVisualStyleBackColor = True
        '
        'cbFr32
        '
        Me.cbFr32.AutoSize = True
        Me.cbFr32.Checked = True
        Me.cbFr32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr32.Location = New System.Drawing.Point(209, 299)
        Me.cbFr32.Name = "cbFr32"
        Me.cbFr32.Size = New System.Drawing.Size(133, 17)
        Me.cbFr32.TabIndex = 32
        Me.cbFr32.Text = "03.30 PM to 04.00 PM"
        Me.cbFr32.UseVisualStyleBackColor = True
        '
        'cbFr31
        '
        Me.cbFr31.AutoSize = True
        Me.cbFr31.Checked = True
        Me.cbFr31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr31.Location = New System.Drawing.Point(209, 279)
        Me.cbFr31.Name = "cbFr31"
        Me.cbFr31.Size = New System.Drawing.Size(133, 17)
        Me.cbFr31.TabIndex = 31
        Me.cbFr31.Text = "03.00 PM to 03.30 PM"
        Me.cbFr31.UseVisualStyleBackColor = True
        '
        'cbFr30
        '
        Me.cbFr30.AutoSize = True
        Me.cbFr30.Checked = True
        Me.cbFr30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr30.Location = New System.Drawing.Point(209, 259)
        Me.cbFr30.Name = "cbFr30"
        Me.cbFr30.Size = New System.Drawing.Size(133, 17)
        Me.cbFr30.TabIndex = 30
        Me.cbFr30.Text = "02.30 PM to 03.00 PM"
        Me.cbFr30.UseVisualStyleBackColor = True
        '
        'cbFr29
        '
        Me.cbFr29.AutoSize = True
        Me.cbFr29.Checked = True
        Me.cbFr29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr29.Location = New System.Drawing.Point(209, 239)
        Me.cbFr29.Name = "cbFr29"
        Me.cbFr29.Size = New System.Drawing.Size(133, 17)
        Me.cbFr29.TabIndex = 29
        Me.cbFr29.Text = "02.00 PM to 02.30 PM"
        Me.cbFr29.UseVisualStyleBackColor = True
        '
        'cbFr28
        '
        Me.cbFr28.AutoSize = True
        Me.cbFr28.Checked = True
        Me.cbFr28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFr28.Location = New System.Drawing.Point(209, 219)
        Me.cbFr28.Name = "cbFr28"
        Me.cbFr28.Size = New System.Drawing.Size(133, 17)
        Me.cbFr28.TabIndex = 28
        Me.cbFr28.Text = "01.30 PM to 02.00 PM"
        Me.cbFr28.UseVisualStyleBackColor = True
        '
        'cbFr27
        '
        Me.cbFr27.AutoSize = True
        Me.cbFr27.Checked = True
        Me.cbFr27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFr27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
