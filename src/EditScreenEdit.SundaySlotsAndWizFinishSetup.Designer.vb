Partial Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditScreenEdit))
        Me.pnlSunday.Controls.Add(Me.cbSu7)
        Me.pnlSunday.Controls.Add(Me.cbSu6)
        Me.pnlSunday.Controls.Add(Me.cbSu5)
        Me.pnlSunday.Controls.Add(Me.cbSu4)
        Me.pnlSunday.Controls.Add(Me.cbSu3)
        Me.pnlSunday.Controls.Add(Me.cbSu2)
        Me.pnlSunday.Controls.Add(Me.cbSu1)
        Me.pnlSunday.Location = New System.Drawing.Point(5, 65)
        Me.pnlSunday.Name = "pnlSunday"
        Me.pnlSunday.Size = New System.Drawing.Size(550, 315)
        Me.pnlSunday.TabIndex = 4
        '
        'cbSu48
        '
        Me.cbSu48.AutoSize = True
        Me.cbSu48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu48.Location = New System.Drawing.Point(390, 299)
        Me.cbSu48.Name = "cbSu48"
        Me.cbSu48.Size = New System.Drawing.Size(133, 17)
        Me.cbSu48.TabIndex = 49
        Me.cbSu48.Text = "11.30 PM to 12.00 AM"
        Me.cbSu48.UseVisualStyleBackColor = True
        '
        'cbSu47
        '
        Me.cbSu47.AutoSize = True
        Me.cbSu47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu47.Location = New System.Drawing.Point(390, 279)
        Me.cbSu47.Name = "cbSu47"
        Me.cbSu47.Size = New System.Drawing.Size(133, 17)
        Me.cbSu47.TabIndex = 48
        Me.cbSu47.Text = "11.00 PM to 11.30 PM"
        Me.cbSu47.UseVisualStyleBackColor = True
        '
        'cbSu46
        '
        Me.cbSu46.AutoSize = True
        Me.cbSu46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu46.Location = New System.Drawing.Point(390, 259)
        Me.cbSu46.Name = "cbSu46"
        Me.cbSu46.Size = New System.Drawing.Size(133, 17)
        Me.cbSu46.TabIndex = 47
        Me.cbSu46.Text = "10.30 PM to 11.00 PM"
        Me.cbSu46.UseVisualStyleBackColor = True
        '
        'cbSu45
        '
        Me.cbSu45.AutoSize = True
        Me.cbSu45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu45.Location = New System.Drawing.Point(390, 239)
        Me.cbSu45.Name = "cbSu45"
        Me.cbSu45.Size = New System.Drawing.Size(133, 17)
        Me.cbSu45.TabIndex = 46
        Me.cbSu45.Text = "10.00 PM to 10.30 PM"
        Me.cbSu45.UseVisualStyleBackColor = True
        '
        'cbSu44
        '
        Me.cbSu44.AutoSize = True
        Me.cbSu44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu44.Location = New System.Drawing.Point(390, 219)
        Me.cbSu44.Name = "cbSu44"
        Me.cbSu44.Size = New System.Drawing.Size(133, 17)
        Me.cbSu44.TabIndex = 45
        Me.cbSu44.Text = "09.30 PM to 10.00 PM"
        Me.cbSu44.UseVisualStyleBackColor = True
        '
        'cbSu43
        '
        Me.cbSu43.AutoSize = True
        Me.cbSu43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu43.Location = New System.Drawing.Point(390, 199)
        Me.cbSu43.Name = "cbSu43"
        Me.cbSu43.Size = New System.Drawing.Size(133, 17)
        Me.cbSu43.TabIndex = 44
        Me.cbSu43.Text = "09.00 PM to 09.30 PM"
        Me.cbSu43.UseVisualStyleBackColor = True
        '
        'cbSu42
        '
        Me.cbSu42.AutoSize = True
        Me.cbSu42.Checked = True
        Me.cbSu42.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu42.Location = New System.Drawing.Point(390, 179)
        Me.cbSu42.Name = "cbSu42"
        Me.cbSu42.Size = New System.Drawing.Size(133, 17)
        Me.cbSu42.TabIndex = 42
        Me.cbSu42.Text = "08.30 PM to 09.00 PM"
        Me.cbSu42.UseVisualStyleBackColor = True
        '
        'cbSu41
        '
        Me.cbSu41.AutoSize = True
        Me.cbSu41.Checked = True
        Me.cbSu41.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu41.Location = New System.Drawing.Point(390, 159)
        Me.cbSu41.Name = "cbSu41"
        Me.cbSu41.Size = New System.Drawing.Size(133, 17)
        Me.cbSu41.TabIndex = 41
        Me.cbSu41.Text = "08.00 PM to 08.30 PM"
        Me.cbSu41.UseVisualStyleBackColor = True
        '
        'cbSu40
        '
        Me.cbSu40.AutoSize = True
        Me.cbSu40.Checked = True
        Me.cbSu40.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu40.Location = New System.Drawing.Point(390, 139)
        Me.cbSu40.Name = "cbSu40"
        Me.cbSu40.Size = New System.Drawing.Size(133, 17)
        Me.cbSu40.TabIndex = 40
        Me.cbSu40.Text = "07.30 PM to 08.00 PM"
        Me.cbSu40.UseVisualStyleBackColor = True
        '
        'cbSu39
        '
        Me.cbSu39.AutoSize = True
        Me.cbSu39.Checked = True
        Me.cbSu39.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu39.Location = New System.Drawing.Point(390, 119)
        Me.cbSu39.Name = "cbSu39"
        Me.cbSu39.Size = New System.Drawing.Size(133, 17)
        Me.cbSu39.TabIndex = 39
        Me.cbSu39.Text = "07.00 PM to 07.30 PM"
        Me.cbSu39.UseVisualStyleBackColor = True
        '
        'cbSu38
        '
        Me.cbSu38.AutoSize = True
        Me.cbSu38.Checked = True
        Me.cbSu38.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu38.Location = New System.Drawing.Point(390, 99)
        Me.cbSu38.Name = "cbSu38"
        Me.cbSu38.Size = New System.Drawing.Size(133, 17)
        Me.cbSu38.TabIndex = 38
        Me.cbSu38.Text = "06.30 PM to 07.00 PM"
        Me.cbSu38.UseVisualStyleBackColor = True
        '
        'cbSu37
        '
        Me.cbSu37.AutoSize = True
        Me.cbSu37.Checked = True
        Me.cbSu37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu37.Location = New System.Drawing.Point(390, 79)
        Me.cbSu37.Name = "cbSu37"
        Me.cbSu37.Size = New System.Drawing.Size(133, 17)
        Me.cbSu37.TabIndex = 37
        Me.cbSu37.Text = "06.00 PM to 06.30 PM"
        Me.cbSu37.UseVisualStyleBackColor = True
        '
        'cbSu36
        '
        Me.cbSu36.AutoSize = True
        Me.cbSu36.Checked = True
        Me.cbSu36.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu36.Location = New System.Drawing.Point(390, 59)
        Me.cbSu36.Name = "cbSu36"
        Me.cbSu36.Size = New System.Drawing.Size(133, 17)
        Me.cbSu36.TabIndex = 36
        Me.cbSu36.Text = "05.30 PM to 06.00 PM"
        Me.cbSu36.UseVisualStyleBackColor = True
        '
        'cbSu35
        '
        Me.cbSu35.AutoSize = True
        Me.cbSu35.Checked = True
        Me.cbSu35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu35.Location = New System.Drawing.Point(390, 39)
        Me.cbSu35.Name = "cbSu35"
        Me.cbSu35.Size = New System.Drawing.Size(133, 17)
        Me.cbSu35.TabIndex = 35
        Me.cbSu35.Text = "05.00 PM to 05.30 PM"
        Me.cbSu35.UseVisualStyleBackColor = True
        '
        'cbSu34
        '
        Me.cbSu34.AutoSize = True
        Me.cbSu34.Checked = True
        Me.cbSu34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu34.Location = New System.Drawing.Point(390, 19)
        Me.cbSu34.Name = "cbSu34"
        Me.cbSu34.Size = New System.Drawing.Size(133, 17)
        Me.cbSu34.TabIndex = 34
        Me.cbSu34.Text = "04.30 PM to 05.00 PM"
        Me.cbSu34.UseVisualStyleBackColor = True
        '
        'cbSu33
        '
        Me.cbSu33.AutoSize = True
        Me.cbSu33.Checked = True
        Me.cbSu33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu33.Location = New System.Drawing.Point(390, -1)
        Me.cbSu33.Name = "cbSu33"
        Me.cbSu33.Size = New System.Drawing.Size(133, 17)
        Me.cbSu33.TabIndex = 33
        Me.cbSu33.Text = "04.00 PM to 04.30 PM"
        Me.cbSu33.UseVisualStyleBackColor = True
        '
        'cbSu32
        '
        Me.cbSu32.AutoSize = True
        Me.cbSu32.Checked = True
        Me.cbSu32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu32.Location = New System.Drawing.Point(209, 299)
        Me.cbSu32.Name = "cbSu32"
        Me.cbSu32.Size = New System.Drawing.Size(133, 17)
        Me.cbSu32.TabIndex = 32
        Me.cbSu32.Text = "03.30 PM to 04.00 PM"
        Me.cbSu32.UseVisualStyleBackColor = True
        '
        'cbSu31
        '
        Me.cbSu31.AutoSize = True
        Me.cbSu31.Checked = True
        Me.cbSu31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu31.Location = New System.Drawing.Point(209, 279)
        Me.cbSu31.Name = "cbSu31"
        Me.cbSu31.Size = New System.Drawing.Size(133, 17)
        Me.cbSu31.TabIndex = 31
        Me.cbSu31.Text = "03.00 PM to 03.30 PM"
        Me.cbSu31.UseVisualStyleBackColor = True
        '
        'cbSu30
        '
        Me.cbSu30.AutoSize = True
        Me.cbSu30.Checked = True
        Me.cbSu30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu30.Location = New System.Drawing.Point(209, 259)
        Me.cbSu30.Name = "cbSu30"
        Me.cbSu30.Size = New System.Drawing.Size(133, 17)
        Me.cbSu30.TabIndex = 30
        Me.cbSu30.Text = "02.30 PM to 03.00 PM"
        Me.cbSu30.UseVisualStyleBackColor = True
        '
        'cbSu29
        '
        Me.cbSu29.AutoSize = True
        Me.cbSu29.Checked = True
        Me.cbSu29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu29.Location = New System.Drawing.Point(209, 239)
        Me.cbSu29.Name = "cbSu29"
        Me.cbSu29.Size = New System.Drawing.Size(133, 17)
        Me.cbSu29.TabIndex = 29
        Me.cbSu29.Text = "02.00 PM to 02.30 PM"
        Me.cbSu29.UseVisualStyleBackColor = True
        '
        'cbSu28
        '
        Me.cbSu28.AutoSize = True
        Me.cbSu28.Checked = True
        Me.cbSu28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu28.Location = New System.Drawing.Point(209, 219)
        Me.cbSu28.Name = "cbSu28"
        Me.cbSu28.Size = New System.Drawing.Size(133, 17)
        Me.cbSu28.TabIndex = 28
        Me.cbSu28.Text = "01.30 PM to 02.00 PM"
        Me.cbSu28.UseVisualStyleBackColor = True
        '
        'cbSu27
        '
        Me.cbSu27.AutoSize = True
        Me.cbSu27.Checked = True
        Me.cbSu27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu27.Location = New System.Drawing.Point(209, 199)
        Me.cbSu27.Name = "cbSu27"
        Me.cbSu27.Size = New System.Drawing.Size(133, 17)
        Me.cbSu27.TabIndex = 27
        Me.cbSu27.Text = "01.00 PM to 01.30 PM"
        Me.cbSu27.UseVisualStyleBackColor = True
        '
        'cbSu26
        '
        Me.cbSu26.AutoSize = True
        Me.cbSu26.Checked = True
        Me.cbSu26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu26.Location = New System.Drawing.Point(209, 179)
        Me.cbSu26.Name = "cbSu26"
        Me.cbSu26.Size = New System.Drawing.Size(133, 17)
        Me.cbSu26.TabIndex = 26
        Me.cbSu26.Text = "12.30 PM to 01.00 PM"
        Me.cbSu26.UseVisualStyleBackColor = True
        '
        'cbSu25
        '
        Me.cbSu25.AutoSize = True
        Me.cbSu25.Checked = True
        Me.cbSu25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu25.Location = New System.Drawing.Point(209, 159)
        Me.cbSu25.Name = "cbSu25"
        Me.cbSu25.Size = New System.Drawing.Size(133, 17)
        Me.cbSu25.TabIndex = 25
        Me.cbSu25.Text = "12.00 PM to 12.30 PM"
        Me.cbSu25.UseVisualStyleBackColor = True
        '
        'cbSu24
        '
        Me.cbSu24.AutoSize = True
        Me.cbSu24.Checked = True
        Me.cbSu24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu24.Location = New System.Drawing.Point(209, 139)
        Me.cbSu24.Name = "cbSu24"
        Me.cbSu24.Size = New System.Drawing.Size(133, 17)
        Me.cbSu24.TabIndex = 24
        Me.cbSu24.Text = "11.30 AM to 12.00 PM"
        Me.cbSu24.UseVisualStyleBackColor = True
        '
        'cbSu23
        '
        Me.cbSu23.AutoSize = True
        Me.cbSu23.Checked = True
        Me.cbSu23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu23.Location = New System.Drawing.Point(209, 119)
        Me.cbSu23.Name = "cbSu23"
        Me.cbSu23.Size = New System.Drawing.Size(133, 17)
        Me.cbSu23.TabIndex = 23
        Me.cbSu23.Text = "11.00 AM to 11.30 AM"
        Me.cbSu23.UseVisualStyleBackColor = True
        '
        'cbSu22
        '
        Me.cbSu22.AutoSize = True
        Me.cbSu22.Checked = True
        Me.cbSu22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu22.Location = New System.Drawing.Point(209, 99)
        Me.cbSu22.Name = "cbSu22"
        Me.cbSu22.Size = New System.Drawing.Size(133, 17)
        Me.cbSu22.TabIndex = 22
        Me.cbSu22.Text = "10.30 AM to 11.00 AM"
        Me.cbSu22.UseVisualStyleBackColor = True
        '
        'cbSu21
        '
        Me.cbSu21.AutoSize = True
        Me.cbSu21.Checked = True
        Me.cbSu21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu21.Location = New System.Drawing.Point(209, 79)
        Me.cbSu21.Name = "cbSu21"
        Me.cbSu21.Size = New System.Drawing.Size(133, 17)
        Me.cbSu21.TabIndex = 21
        Me.cbSu21.Text = "10.00 AM to 10.30 AM"
        Me.cbSu21.UseVisualStyleBackColor = True
        '
        'cbSu20
        '
        Me.cbSu20.AutoSize = True
        Me.cbSu20.Checked = True
        Me.cbSu20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu20.Location = New System.Drawing.Point(209, 59)
        Me.cbSu20.Name = "cbSu20"
        Me.cbSu20.Size = New System.Drawing.Size(133, 17)
        Me.cbSu20.TabIndex = 20
        Me.cbSu20.Text = "09.30 AM to 10.00 AM"
        Me.cbSu20.UseVisualStyleBackColor = True
        '
        'cbSu19
        '
        Me.cbSu19.AutoSize = True
        Me.cbSu19.Checked = True
        Me.cbSu19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSu19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu19.Location = New System.Drawing.Point(209, 39)
        Me.cbSu19.Name = "cbSu19"
        Me.cbSu19.Size = New System.Drawing.Size(133, 17)
        Me.cbSu19.TabIndex = 19
        Me.cbSu19.Text = "09.00 AM to 09.30 AM"
        Me.cbSu19.UseVisualStyleBackColor = True
        '
        'cbSu18
        '
        Me.cbSu18.AutoSize = True
        Me.cbSu18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu18.Location = New System.Drawing.Point(209, 19)
        Me.cbSu18.Name = "cbSu18"
        Me.cbSu18.Size = New System.Drawing.Size(133, 17)
        Me.cbSu18.TabIndex = 18
        Me.cbSu18.Text = "08.30 AM to 09.00 AM"
        Me.cbSu18.UseVisualStyleBackColor = True
        '
        'cbSu17
        '
        Me.cbSu17.AutoSize = True
        Me.cbSu17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu17.Location = New System.Drawing.Point(209, -1)
        Me.cbSu17.Name = "cbSu17"
        Me.cbSu17.Size = New System.Drawing.Size(133, 17)
        Me.cbSu17.TabIndex = 17
        Me.cbSu17.Text = "08.00 AM to 08.30 AM"
        Me.cbSu17.UseVisualStyleBackColor = True
        '
        'cbSu16
        '
        Me.cbSu16.AutoSize = True
        Me.cbSu16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu16.Location = New System.Drawing.Point(30, 299)
        Me.cbSu16.Name = "cbSu16"
        Me.cbSu16.Size = New System.Drawing.Size(133, 17)
        Me.cbSu16.TabIndex = 16
        Me.cbSu16.Text = "07.30 AM to 08.00 AM"
        Me.cbSu16.UseVisualStyleBackColor = True
        '
        'cbSu15
        '
        Me.cbSu15.AutoSize = True
        Me.cbSu15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu15.Location = New System.Drawing.Point(30, 279)
        Me.cbSu15.Name = "cbSu15"
        Me.cbSu15.Size = New System.Drawing.Size(133, 17)
        Me.cbSu15.TabIndex = 15
        Me.cbSu15.Text = "07.00 AM to 07.30 AM"
        Me.cbSu15.UseVisualStyleBackColor = True
        '
        'cbSu14
        '
        Me.cbSu14.AutoSize = True
        Me.cbSu14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu14.Location = New System.Drawing.Point(30, 259)
        Me.cbSu14.Name = "cbSu14"
        Me.cbSu14.Size = New System.Drawing.Size(133, 17)
        Me.cbSu14.TabIndex = 14
        Me.cbSu14.Text = "06.30 AM to 07.00 AM"
        Me.cbSu14.UseVisualStyleBackColor = True
        '
        'cbSu13
        '
        Me.cbSu13.AutoSize = True
        Me.cbSu13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu13.Location = New System.Drawing.Point(30, 239)
        Me.cbSu13.Name = "cbSu13"
        Me.cbSu13.Size = New System.Drawing.Size(133, 17)
        Me.cbSu13.TabIndex = 13
        Me.cbSu13.Text = "06.00 AM to 06.30 AM"
        Me.cbSu13.UseVisualStyleBackColor = True
        '
        'cbSu12
        '
        Me.cbSu12.AutoSize = True
        Me.cbSu12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu12.Location = New System.Drawing.Point(30, 219)
        Me.cbSu12.Name = "cbSu12"
        Me.cbSu12.Size = New System.Drawing.Size(133, 17)
        Me.cbSu12.TabIndex = 12
        Me.cbSu12.Text = "05.30 AM to 06.00 AM"
        Me.cbSu12.UseVisualStyleBackColor = True
        '
        'cbSu11
        '
        Me.cbSu11.AutoSize = True
        Me.cbSu11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu11.Location = New System.Drawing.Point(30, 199)
        Me.cbSu11.Name = "cbSu11"
        Me.cbSu11.Size = New System.Drawing.Size(133, 17)
        Me.cbSu11.TabIndex = 11
        Me.cbSu11.Text = "05.00 AM to 05.30 AM"
        Me.cbSu11.UseVisualStyleBackColor = True
        '
        'cbSu10
        '
        Me.cbSu10.AutoSize = True
        Me.cbSu10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu10.Location = New System.Drawing.Point(30, 179)
        Me.cbSu10.Name = "cbSu10"
        Me.cbSu10.Size = New System.Drawing.Size(133, 17)
        Me.cbSu10.TabIndex = 10
        Me.cbSu10.Text = "04.30 AM to 05.00 AM"
        Me.cbSu10.UseVisualStyleBackColor = True
        '
        'cbSu9
        '
        Me.cbSu9.AutoSize = True
        Me.cbSu9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu9.Location = New System.Drawing.Point(30, 159)
        Me.cbSu9.Name = "cbSu9"
        Me.cbSu9.Size = New System.Drawing.Size(133, 17)
        Me.cbSu9.TabIndex = 9
        Me.cbSu9.Text = "04.00 AM to 04.30 AM"
        Me.cbSu9.UseVisualStyleBackColor = True
        '
        'cbSu8
        '
        Me.cbSu8.AutoSize = True
        Me.cbSu8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu8.Location = New System.Drawing.Point(30, 139)
        Me.cbSu8.Name = "cbSu8"
        Me.cbSu8.Size = New System.Drawing.Size(133, 17)
        Me.cbSu8.TabIndex = 8
        Me.cbSu8.Text = "03.30 AM to 04.00 AM"
        Me.cbSu8.UseVisualStyleBackColor = True
        '
        'cbSu7
        '
        Me.cbSu7.AutoSize = True
        Me.cbSu7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu7.Location = New System.Drawing.Point(30, 119)
        Me.cbSu7.Name = "cbSu7"
        Me.cbSu7.Size = New System.Drawing.Size(133, 17)
        Me.cbSu7.TabIndex = 7
        Me.cbSu7.Text = "03.00 AM to 03.30 AM"
        Me.cbSu7.UseVisualStyleBackColor = True
        '
        'cbSu6
        '
        Me.cbSu6.AutoSize = True
        Me.cbSu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu6.Location = New System.Drawing.Point(30, 99)
        Me.cbSu6.Name = "cbSu6"
        Me.cbSu6.Size = New System.Drawing.Size(133, 17)
        Me.cbSu6.TabIndex = 5
        Me.cbSu6.Text = "02.30 AM to 03.00 AM"
        Me.cbSu6.UseVisualStyleBackColor = True
        '
        'cbSu5
        '
        Me.cbSu5.AutoSize = True
        Me.cbSu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu5.Location = New System.Drawing.Point(30, 79)
        Me.cbSu5.Name = "cbSu5"
        Me.cbSu5.Size = New System.Drawing.Size(133, 17)
        Me.cbSu5.TabIndex = 4
        Me.cbSu5.Text = "02.00 AM to 02.30 AM"
        Me.cbSu5.UseVisualStyleBackColor = True
        '
        'cbSu4
        '
        Me.cbSu4.AutoSize = True
        Me.cbSu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu4.Location = New System.Drawing.Point(30, 59)
        Me.cbSu4.Name = "cbSu4"
        Me.cbSu4.Size = New System.Drawing.Size(133, 17)
        Me.cbSu4.TabIndex = 3
        Me.cbSu4.Text = "01.30 AM to 02.00 AM"
        Me.cbSu4.UseVisualStyleBackColor = True
        '
        'cbSu3
        '
        Me.cbSu3.AutoSize = True
        Me.cbSu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu3.Location = New System.Drawing.Point(30, 39)
        Me.cbSu3.Name = "cbSu3"
        Me.cbSu3.Size = New System.Drawing.Size(133, 17)
        Me.cbSu3.TabIndex = 2
        Me.cbSu3.Text = "01.00 AM to 01.30 AM"
        Me.cbSu3.UseVisualStyleBackColor = True
        '
        'cbSu2
        '
        Me.cbSu2.AutoSize = True
        Me.cbSu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu2.Location = New System.Drawing.Point(30, 19)
        Me.cbSu2.Name = "cbSu2"
        Me.cbSu2.Size = New System.Drawing.Size(133, 17)
        Me.cbSu2.TabIndex = 1
        Me.cbSu2.Text = "00.30 AM to 01.00 AM"
        Me.cbSu2.UseVisualStyleBackColor = True
        '
        'cbSu1
        '
        Me.cbSu1.AutoSize = True
        Me.cbSu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSu1.Location = New System.Drawing.Point(30, -1)
        Me.cbSu1.Name = "cbSu1"
        Me.cbSu1.Size = New System.Drawing.Size(133, 17)
        Me.cbSu1.TabIndex = 0
        Me.cbSu1.Text = "00.00 AM to 00.30 AM"
        Me.cbSu1.UseVisualStyleBackColor = True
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
        'TimeTimer
        '
        Me.TimeTimer.Enabled = True
        Me.TimeTimer.Interval = 30000
        '
        'EditScreenEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 422)
        Me.Controls.Add(Me.WizardEditScreen)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(576, 460)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(576, 460)
        Me.Name = "EditScreenEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Screen"
        Me.TopMost = True
        Me.ScreenName.ResumeLayout(False)
        Me.ScreenName.PerformLayout()
        Me.LocationDetails.ResumeLayout(False)
        Me.pnlLocationDetails.ResumeLayout(False)
        Me.pnlLocationDetails.PerformLayout()
        Me.SetTimeDisplay.ResumeLayout(False)
        Me.SetTimeDisplay.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gbTimeColors.ResumeLayout(False)
        Me.gbTimePosition.ResumeLayout(False)
        Me.gbTimePosition.PerformLayout()
        Me.gbTimeSize.ResumeLayout(False)
        Me.gbTimeSize.PerformLayout()
        Me.gbTimeStyle.ResumeLayout(False)
        Me.gbTimeStyle.PerformLayout()
        Me.gbShowTime.ResumeLayout(False)
        Me.gbShowTime.PerformLayout()
        Me.WorkingDays.ResumeLayout(False)
        Me.WorkingDays.PerformLayout()
        Me.Monday.ResumeLayout(False)
        Me.Monday.PerformLayout()
        Me.pnlMonday.ResumeLayout(False)
        Me.pnlMonday.PerformLayout()
        Me.Tuesday.ResumeLayout(False)
        Me.Tuesday.PerformLayout()
        Me.pnlTuesday.ResumeLayout(False)
        Me.pnlTuesday.PerformLayout()
        Me.Wednesday.ResumeLayout(False)
        Me.Wednesday.PerformLayout()
        Me.pnlWednesday.ResumeLayout(False)
        Me.pnlWednesday.PerformLayout()
        Me.Thursday.ResumeLayout(False)
        Me.Thursday.PerformLayout()
        Me.pnlThursday.ResumeLayout(False)
        Me.pnlThursday.PerformLayout()
        Me.Friday.ResumeLayout(False)
        Me.Friday.PerformLayout()
        Me.pnlFriday.ResumeLayout(False)
        Me.pnlFriday.PerformLayout()
        Me.Saturday.ResumeLayout(False)
        Me.Saturday.PerformLayout()
        Me.pnlSaturday.ResumeLayout(False)
        Me.pnlSaturday.PerformLayout()
        Me.Sunday.ResumeLayout(False)
        Me.Sunday.PerformLayout()
        Me.pnlSunday.ResumeLayout(False)
        Me.pnlSunday.PerformLayout()
        CType(Me.epValidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
