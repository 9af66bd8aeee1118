Partial Class AddContent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddContent))
        '
        'pbLayout3GH
        '
        Me.pbLayout3GH.InitialImage = Nothing
        Me.pbLayout3GH.Location = New System.Drawing.Point(274, 145)
        Me.pbLayout3GH.Name = "pbLayout3GH"
        Me.pbLayout3GH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3GH.TabIndex = 28
        Me.pbLayout3GH.TabStop = False
        '
        'rbLayout3FH
        '
        Me.rbLayout3FH.AutoSize = True
        Me.rbLayout3FH.Location = New System.Drawing.Point(161, 220)
        Me.rbLayout3FH.Name = "rbLayout3FH"
        Me.rbLayout3FH.Size = New System.Drawing.Size(97, 19)
        Me.rbLayout3FH.TabIndex = 27
        Me.rbLayout3FH.Text = "Layout 3FH"
        Me.rbLayout3FH.UseVisualStyleBackColor = True
        '
        'pbLayout3FH
        '
        Me.pbLayout3FH.ErrorImage = Nothing
        Me.pbLayout3FH.Image = My.Resources.Resources.Layout3FH
        Me.pbLayout3FH.InitialImage = Nothing
        Me.pbLayout3FH.Location = New System.Drawing.Point(143, 145)
        Me.pbLayout3FH.Name = "pbLayout3FH"
        Me.pbLayout3FH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3FH.TabIndex = 26
        Me.pbLayout3FH.TabStop = False
        '
        'rbLayout3EH
        '
        Me.rbLayout3EH.AutoSize = True
        Me.rbLayout3EH.Location = New System.Drawing.Point(31, 220)
        Me.rbLayout3EH.Name = "rbLayout3EH"
        Me.rbLayout3EH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout3EH.TabIndex = 25
        Me.rbLayout3EH.Text = "Layout 3EH"
        Me.rbLayout3EH.UseVisualStyleBackColor = True
        '
        'pbLayout3EH
        '
        Me.pbLayout3EH.ErrorImage = Nothing
        Me.pbLayout3EH.Image = My.Resources.Resources.Layout3EH
        Me.pbLayout3EH.InitialImage = Nothing
        Me.pbLayout3EH.Location = New System.Drawing.Point(12, 145)
        Me.pbLayout3EH.Name = "pbLayout3EH"
        Me.pbLayout3EH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3EH.TabIndex = 24
        Me.pbLayout3EH.TabStop = False
        '
        'rbLayout3DH
        '
        Me.rbLayout3DH.AutoSize = True
        Me.rbLayout3DH.Location = New System.Drawing.Point(423, 112)
        Me.rbLayout3DH.Name = "rbLayout3DH"
        Me.rbLayout3DH.Size = New System.Drawing.Size(99, 19)
        Me.rbLayout3DH.TabIndex = 23
        Me.rbLayout3DH.Text = "Layout 3DH"
        Me.rbLayout3DH.UseVisualStyleBackColor = True
        '
        'pbLayout3DH
        '
        Me.pbLayout3DH.ErrorImage = Nothing
        Me.pbLayout3DH.Image = My.Resources.Resources.Layout3DH
        Me.pbLayout3DH.InitialImage = Nothing
        Me.pbLayout3DH.Location = New System.Drawing.Point(405, 37)
        Me.pbLayout3DH.Name = "pbLayout3DH"
        Me.pbLayout3DH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3DH.TabIndex = 22
        Me.pbLayout3DH.TabStop = False
        '
        'rbLayout3CH
        '
        Me.rbLayout3CH.AutoSize = True
        Me.rbLayout3CH.Location = New System.Drawing.Point(292, 112)
        Me.rbLayout3CH.Name = "rbLayout3CH"
        Me.rbLayout3CH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout3CH.TabIndex = 21
        Me.rbLayout3CH.Text = "Layout 3CH"
        Me.rbLayout3CH.UseVisualStyleBackColor = True
        '
        'pbLayout3CH
        '
        Me.pbLayout3CH.ErrorImage = Nothing
        Me.pbLayout3CH.Image = My.Resources.Resources.Layout3CH
        Me.pbLayout3CH.InitialImage = Nothing
        Me.pbLayout3CH.Location = New System.Drawing.Point(274, 37)
        Me.pbLayout3CH.Name = "pbLayout3CH"
        Me.pbLayout3CH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3CH.TabIndex = 20
        Me.pbLayout3CH.TabStop = False
        '
        'rbLayout3BH
        '
        Me.rbLayout3BH.AutoSize = True
        Me.rbLayout3BH.Location = New System.Drawing.Point(161, 112)
        Me.rbLayout3BH.Name = "rbLayout3BH"
        Me.rbLayout3BH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout3BH.TabIndex = 19
        Me.rbLayout3BH.Text = "Layout 3BH"
        Me.rbLayout3BH.UseVisualStyleBackColor = True
        '
        'pbLayout3BH
        '
        Me.pbLayout3BH.ErrorImage = Nothing
        Me.pbLayout3BH.Image = My.Resources.Resources.Layout3BH
        Me.pbLayout3BH.InitialImage = Nothing
        Me.pbLayout3BH.Location = New System.Drawing.Point(143, 37)
        Me.pbLayout3BH.Name = "pbLayout3BH"
        Me.pbLayout3BH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3BH.TabIndex = 18
        Me.pbLayout3BH.TabStop = False
        '
        'rbLayout3AH
        '
        Me.rbLayout3AH.AutoSize = True
        Me.rbLayout3AH.Location = New System.Drawing.Point(31, 112)
        Me.rbLayout3AH.Name = "rbLayout3AH"
        Me.rbLayout3AH.Size = New System.Drawing.Size(97, 19)
        Me.rbLayout3AH.TabIndex = 16
        Me.rbLayout3AH.Text = "Layout 3AH"
        Me.rbLayout3AH.UseVisualStyleBackColor = True
        '
        'pbLayout3AH
        '
        Me.pbLayout3AH.ErrorImage = Nothing
        Me.pbLayout3AH.Image = My.Resources.Resources.Layout3AH
        Me.pbLayout3AH.InitialImage = Nothing
        Me.pbLayout3AH.Location = New System.Drawing.Point(12, 37)
        Me.pbLayout3AH.Name = "pbLayout3AH"
        Me.pbLayout3AH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3AH.TabIndex = 14
        Me.pbLayout3AH.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.rbLayout3LH)
        Me.TabPage4.Controls.Add(Me.pbLayout3LH)
        Me.TabPage4.Controls.Add(Me.rbLayout3KH)
        Me.TabPage4.Controls.Add(Me.pbLayout3KH)
        Me.TabPage4.Controls.Add(Me.rbLayout3JH)
        Me.TabPage4.Controls.Add(Me.pbLayout3JH)
        Me.TabPage4.Controls.Add(Me.rbLayout3IH)
        Me.TabPage4.Controls.Add(Me.pbLayout3IH)
        Me.TabPage4.Controls.Add(Me.lbl3BSections)
        Me.TabPage4.Controls.Add(Me.rbLayout3CV)
        Me.TabPage4.Controls.Add(Me.pbLayout3CV)
        Me.TabPage4.Controls.Add(Me.rbLayout3BV)
        Me.TabPage4.Controls.Add(Me.pbLayout3BV)
        Me.TabPage4.Controls.Add(Me.rbLayout3AV)
        Me.TabPage4.Controls.Add(Me.pbLayout3AV)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(542, 277)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "3 Sections - B"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'rbLayout3LH
        '
        Me.rbLayout3LH.AutoSize = True
        Me.rbLayout3LH.Location = New System.Drawing.Point(423, 89)
        Me.rbLayout3LH.Name = "rbLayout3LH"
        Me.rbLayout3LH.Size = New System.Drawing.Size(97, 19)
        Me.rbLayout3LH.TabIndex = 43
        Me.rbLayout3LH.TabStop = True
        Me.rbLayout3LH.Text = "Layout 3LH"
        Me.rbLayout3LH.UseVisualStyleBackColor = True
        '
        'pbLayout3LH
        '
        Me.pbLayout3LH.ErrorImage = Nothing
        Me.pbLayout3LH.Image = My.Resources.Resources.Layout3LH
        Me.pbLayout3LH.InitialImage = Nothing
        Me.pbLayout3LH.Location = New System.Drawing.Point(405, 13)
        Me.pbLayout3LH.Name = "pbLayout3LH"
        Me.pbLayout3LH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3LH.TabIndex = 42
        Me.pbLayout3LH.TabStop = False
        '
        'rbLayout3KH
        '
        Me.rbLayout3KH.AutoSize = True
        Me.rbLayout3KH.Location = New System.Drawing.Point(292, 88)
        Me.rbLayout3KH.Name = "rbLayout3KH"
        Me.rbLayout3KH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout3KH.TabIndex = 41
        Me.rbLayout3KH.TabStop = True
        Me.rbLayout3KH.Text = "Layout 3KH"
        Me.rbLayout3KH.UseVisualStyleBackColor = True
        '
        'pbLayout3KH
        '
        Me.pbLayout3KH.ErrorImage = Nothing
        Me.pbLayout3KH.Image = My.Resources.Resources.Layout3KH
        Me.pbLayout3KH.InitialImage = Nothing
        Me.pbLayout3KH.Location = New System.Drawing.Point(274, 13)
        Me.pbLayout3KH.Name = "pbLayout3KH"
        Me.pbLayout3KH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3KH.TabIndex = 40
        Me.pbLayout3KH.TabStop = False
        '
        'rbLayout3JH
        '
        Me.rbLayout3JH.AutoSize = True
        Me.rbLayout3JH.Location = New System.Drawing.Point(161, 89)
        Me.rbLayout3JH.Name = "rbLayout3JH"
        Me.rbLayout3JH.Size = New System.Drawing.Size(96, 19)
        Me.rbLayout3JH.TabIndex = 39
        Me.rbLayout3JH.TabStop = True
        Me.rbLayout3JH.Text = "Layout 3JH"
        Me.rbLayout3JH.UseVisualStyleBackColor = True
        '
        'pbLayout3JH
        '
        Me.pbLayout3JH.ErrorImage = Nothing
        Me.pbLayout3JH.Image = My.Resources.Resources.Layout3JH
        Me.pbLayout3JH.InitialImage = Nothing
        Me.pbLayout3JH.Location = New System.Drawing.Point(143, 13)
        Me.pbLayout3JH.Name = "pbLayout3JH"
        Me.pbLayout3JH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3JH.TabIndex = 38
        Me.pbLayout3JH.TabStop = False
        '
        'rbLayout3IH
        '
        Me.rbLayout3IH.AutoSize = True
        Me.rbLayout3IH.Location = New System.Drawing.Point(31, 88)
        Me.rbLayout3IH.Name = "rbLayout3IH"
        Me.rbLayout3IH.Size = New System.Drawing.Size(93, 19)
        Me.rbLayout3IH.TabIndex = 37
        Me.rbLayout3IH.TabStop = True
        Me.rbLayout3IH.Text = "Layout 3IH"
        Me.rbLayout3IH.UseVisualStyleBackColor = True
        '
        'pbLayout3IH
        '
        Me.pbLayout3IH.ErrorImage = Nothing
        Me.pbLayout3IH.Image = My.Resources.Resources.Layout3IH
        Me.pbLayout3IH.InitialImage = Nothing
        Me.pbLayout3IH.Location = New System.Drawing.Point(12, 13)
        Me.pbLayout3IH.Name = "pbLayout3IH"
        Me.pbLayout3IH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3IH.TabIndex = 36
        Me.pbLayout3IH.TabStop = False
        '
        'lbl3BSections
        '
        Me.lbl3BSections.AutoSize = True
        Me.lbl3BSections.BackColor = System.Drawing.Color.Maroon
        Me.lbl3BSections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3BSections.ForeColor = System.Drawing.Color.White
        Me.lbl3BSections.Location = New System.Drawing.Point(107, 126)
        Me.lbl3BSections.Name = "lbl3BSections"
        Me.lbl3BSections.Padding = New System.Windows.Forms.Padding(5)
        Me.lbl3BSections.Size = New System.Drawing.Size(328, 25)
        Me.lbl3BSections.TabIndex = 35
        Me.lbl3BSections.Text = "These layouts are available only in PRO+ Edition"
        Me.lbl3BSections.Visible = False
        '
        'rbLayout3CV
        '
        Me.rbLayout3CV.AutoSize = True
        Me.rbLayout3CV.Location = New System.Drawing.Point(362, 244)
        Me.rbLayout3CV.Name = "rbLayout3CV"
        Me.rbLayout3CV.Size = New System.Drawing.Size(96, 19)
        Me.rbLayout3CV.TabIndex = 34
        Me.rbLayout3CV.TabStop = True
        Me.rbLayout3CV.Text = "Layout 3CV"
        Me.rbLayout3CV.UseVisualStyleBackColor = True
        '
        'pbLayout3CV
        '
        Me.pbLayout3CV.ErrorImage = Nothing
        Me.pbLayout3CV.Image = My.Resources.Resources.Layout3CV
        Me.pbLayout3CV.InitialImage = Nothing
        Me.pbLayout3CV.Location = New System.Drawing.Point(369, 114)
        Me.pbLayout3CV.Name = "pbLayout3CV"
        Me.pbLayout3CV.Size = New System.Drawing.Size(70, 125)
        Me.pbLayout3CV.TabIndex = 33
        Me.pbLayout3CV.TabStop = False
        '
        'rbLayout3BV
        '
        Me.rbLayout3BV.AutoSize = True
        Me.rbLayout3BV.Location = New System.Drawing.Point(223, 244)
        Me.rbLayout3BV.Name = "rbLayout3BV"
        Me.rbLayout3BV.Size = New System.Drawing.Size(96, 19)
        Me.rbLayout3BV.TabIndex = 32
        Me.rbLayout3BV.TabStop = True
        Me.rbLayout3BV.Text = "Layout 3BV"
        Me.rbLayout3BV.UseVisualStyleBackColor = True
        '
        'pbLayout3BV
        '
        Me.pbLayout3BV.ErrorImage = Nothing
        Me.pbLayout3BV.Image = My.Resources.Resources.Layout3BV
        Me.pbLayout3BV.InitialImage = Nothing
        Me.pbLayout3BV.Location = New System.Drawing.Point(230, 114)
        Me.pbLayout3BV.Name = "pbLayout3BV"
        Me.pbLayout3BV.Size = New System.Drawing.Size(70, 125)
        Me.pbLayout3BV.TabIndex = 31
        Me.pbLayout3BV.TabStop = False
        '
        'rbLayout3AV
        '
        Me.rbLayout3AV.AutoSize = True
        Me.rbLayout3AV.Location = New System.Drawing.Point(82, 244)
        Me.rbLayout3AV.Name = "rbLayout3AV"
        Me.rbLayout3AV.Size = New System.Drawing.Size(95, 19)
        Me.rbLayout3AV.TabIndex = 30
        Me.rbLayout3AV.TabStop = True
        Me.rbLayout3AV.Text = "Layout 3AV"
        Me.rbLayout3AV.UseVisualStyleBackColor = True
        '
        'pbLayout3AV
        '
        Me.pbLayout3AV.ErrorImage = Nothing
        Me.pbLayout3AV.Image = My.Resources.Resources.Layout3AV
        Me.pbLayout3AV.InitialImage = Nothing
        Me.pbLayout3AV.Location = New System.Drawing.Point(89, 114)
        Me.pbLayout3AV.Name = "pbLayout3AV"
        Me.pbLayout3AV.Size = New System.Drawing.Size(70, 125)
        Me.pbLayout3AV.TabIndex = 29
        Me.pbLayout3AV.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lbl4Sections)
        Me.TabPage5.Controls.Add(Me.rbLayout4BV)
        Me.TabPage5.Controls.Add(Me.pbLayout4BV)
        Me.TabPage5.Controls.Add(Me.rbLayout4BH)
        Me.TabPage5.Controls.Add(Me.pbLayout4BH)
        Me.TabPage5.Controls.Add(Me.rbLayout4AV)
        Me.TabPage5.Controls.Add(Me.rbLayout4AH)
        Me.TabPage5.Controls.Add(Me.pbLayout4AV)
        Me.TabPage5.Controls.Add(Me.pbLayout4AH)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(542, 277)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "4 Sections"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lbl4Sections
        '
        Me.lbl4Sections.AutoSize = True
        Me.lbl4Sections.BackColor = System.Drawing.Color.Maroon
        Me.lbl4Sections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Sections.ForeColor = System.Drawing.Color.White
        Me.lbl4Sections.Location = New System.Drawing.Point(107, 126)
        Me.lbl4Sections.Name = "lbl4Sections"
        Me.lbl4Sections.Padding = New System.Windows.Forms.Padding(5)
        Me.lbl4Sections.Size = New System.Drawing.Size(328, 25)
        Me.lbl4Sections.TabIndex = 54
        Me.lbl4Sections.Text = "These layouts are available only in PRO+ Edition"
        Me.lbl4Sections.Visible = False
        '
        'rbLayout4BV
        '
        Me.rbLayout4BV.AutoSize = True
        Me.rbLayout4BV.Location = New System.Drawing.Point(317, 246)
        Me.rbLayout4BV.Name = "rbLayout4BV"
        Me.rbLayout4BV.Size = New System.Drawing.Size(96, 19)
        Me.rbLayout4BV.TabIndex = 53
        Me.rbLayout4BV.TabStop = True
        Me.rbLayout4BV.Text = "Layout 4BV"
        Me.rbLayout4BV.UseVisualStyleBackColor = True
        '
        'pbLayout4BV
        '
        Me.pbLayout4BV.ErrorImage = Nothing
        Me.pbLayout4BV.Image = My.Resources.Resources.Layout4BV
        Me.pbLayout4BV.InitialImage = Nothing
        Me.pbLayout4BV.Location = New System.Drawing.Point(324, 116)
        Me.pbLayout4BV.Name = "pbLayout4BV"
        Me.pbLayout4BV.Size = New System.Drawing.Size(70, 125)
        Me.pbLayout4BV.TabIndex = 52
        Me.pbLayout4BV.TabStop = False
        '
        'rbLayout4BH
        '
        Me.rbLayout4BH.AutoSize = True
        Me.rbLayout4BH.Location = New System.Drawing.Point(310, 87)
        Me.rbLayout4BH.Name = "rbLayout4BH"
        Me.rbLayout4BH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout4BH.TabIndex = 51
        Me.rbLayout4BH.TabStop = True
        Me.rbLayout4BH.Text = "Layout 4BH"
        Me.rbLayout4BH.UseVisualStyleBackColor = True
        '
        'pbLayout4BH
        '
        Me.pbLayout4BH.ErrorImage = Nothing
        Me.pbLayout4BH.Image = My.Resources.Resources.Layout4BH
        Me.pbLayout4BH.InitialImage = Nothing
        Me.pbLayout4BH.Location = New System.Drawing.Point(297, 11)
        Me.pbLayout4BH.Name = "pbLayout4BH"
        Me.pbLayout4BH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout4BH.TabIndex = 50
        Me.pbLayout4BH.TabStop = False
        '
        'rbLayout4AV
        '
        Me.rbLayout4AV.AutoSize = True
        Me.rbLayout4AV.Location = New System.Drawing.Point(141, 246)
        Me.rbLayout4AV.Name = "rbLayout4AV"
        Me.rbLayout4AV.Size = New System.Drawing.Size(95, 19)
        Me.rbLayout4AV.TabIndex = 49
        Me.rbLayout4AV.TabStop = True
        Me.rbLayout4AV.Text = "Layout 4AV"
        Me.rbLayout4AV.UseVisualStyleBackColor = True
        '
        'rbLayout4AH
        '
        Me.rbLayout4AH.AutoSize = True
        Me.rbLayout4AH.Location = New System.Drawing.Point(135, 86)
        Me.rbLayout4AH.Name = "rbLayout4AH"
        Me.rbLayout4AH.Size = New System.Drawing.Size(97, 19)
        Me.rbLayout4AH.TabIndex = 48
        Me.rbLayout4AH.TabStop = True
        Me.rbLayout4AH.Text = "Layout 4AH"
        Me.rbLayout4AH.UseVisualStyleBackColor = True
        '
        'pbLayout4AV
        '
        Me.pbLayout4AV.ErrorImage = Nothing
        Me.pbLayout4AV.Image = My.Resources.Resources.Layout4AV
        Me.pbLayout4AV.InitialImage = Nothing
        Me.pbLayout4AV.Location = New System.Drawing.Point(148, 116)
        Me.pbLayout4AV.Name = "pbLayout4AV"
        Me.pbLayout4AV.Size = New System.Drawing.Size(70, 125)
        Me.pbLayout4AV.TabIndex = 47
        Me.pbLayout4AV.TabStop = False
        '
        'pbLayout4AH
        '
        Me.pbLayout4AH.ErrorImage = Nothing
        Me.pbLayout4AH.Image = My.Resources.Resources.Layout4AH
        Me.pbLayout4AH.InitialImage = Nothing
        Me.pbLayout4AH.Location = New System.Drawing.Point(121, 11)
        Me.pbLayout4AH.Name = "pbLayout4AH"
        Me.pbLayout4AH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout4AH.TabIndex = 46
        Me.pbLayout4AH.TabStop = False
        '
        'SetBorder
        '
        Me.SetBorder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SetBorder.Controls.Add(Me.Panel2)
        Me.SetBorder.HeaderPanelBackgroundImage = CType(resources.GetObject("SetBorder.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SetBorder.Icon = CType(resources.GetObject("SetBorder.Icon"), System.Drawing.Image)
        Me.SetBorder.Name = "SetBorder"
        Me.SetBorder.Subtitle = "Select display border color and thckness"
        Me.SetBorder.Title = "Set Display Border"
        Me.SetBorder.WizardColor = System.Drawing.Color.Black
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlBorderColor)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(0, 0)
        Me.Panel2.TabIndex = 1
        '
        'pnlBorderColor
        '
        Me.pnlBorderColor.BackColor = System.Drawing.Color.Black
        Me.pnlBorderColor.Controls.Add(Me.pnlWhite)
        Me.pnlBorderColor.Location = New System.Drawing.Point(5, 5)
        Me.pnlBorderColor.Name = "pnlBorderColor"
        Me.pnlBorderColor.Size = New System.Drawing.Size(550, 315)
        Me.pnlBorderColor.TabIndex = 7
        '
        'pnlWhite
        '
        Me.pnlWhite.BackColor = System.Drawing.Color.White
        Me.pnlWhite.Controls.Add(Me.pnlHolder)
        Me.pnlWhite.Location = New System.Drawing.Point(4, 4)
        Me.pnlWhite.Name = "pnlWhite"
        Me.pnlWhite.Size = New System.Drawing.Size(542, 307)
        Me.pnlWhite.TabIndex = 0
        '
        'pnlHolder
        '
        Me.pnlHolder.Controls.Add(Me.btnBorderColor)
        Me.pnlHolder.Controls.Add(Me.Label15)
        Me.pnlHolder.Controls.Add(Me.lblBorderThick)
        Me.pnlHolder.Controls.Add(Me.rbBorder40)
        Me.pnlHolder.Controls.Add(Me.rbBorder20)
        Me.pnlHolder.Controls.Add(Me.rbBorder10)
        Me.pnlHolder.Controls.Add(Me.rbBorder5)
        Me.pnlHolder.Controls.Add(Me.rbBorder0)
        Me.pnlHolder.Location = New System.Drawing.Point(33, 78)
        Me.pnlHolder.Name = "pnlHolder"
        Me.pnlHolder.Size = New System.Drawing.Size(477, 150)
        Me.pnlHolder.TabIndex = 0
        '
        'btnBorderColor
        '
        Me.btnBorderColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorderColor.Location = New System.Drawing.Point(19, 106)
        Me.btnBorderColor.Name = "btnBorderColor"
        Me.btnBorderColor.Size = New System.Drawing.Size(190, 23)
        Me.btnBorderColor.TabIndex = 22
        Me.btnBorderColor.Text = "Select Border Color"
        Me.btnBorderColor.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(19, 86)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 15)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Border Color"
        '
        'lblBorderThick
        '
        Me.lblBorderThick.AutoSize = True
        Me.lblBorderThick.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBorderThick.Location = New System.Drawing.Point(19, 21)
        Me.lblBorderThick.Name = "lblBorderThick"
        Me.lblBorderThick.Size = New System.Drawing.Size(118, 15)
        Me.lblBorderThick.TabIndex = 20
        Me.lblBorderThick.Text = "Border Thickness"
        '
        'rbBorder40
        '
        Me.rbBorder40.AutoSize = True
        Me.rbBorder40.Location = New System.Drawing.Point(379, 43)
        Me.rbBorder40.Name = "rbBorder40"
        Me.rbBorder40.Size = New System.Drawing.Size(79, 17)
        Me.rbBorder40.TabIndex = 19
        Me.rbBorder40.Text = "Extra Thick"
        Me.rbBorder40.UseVisualStyleBackColor = True
        '
        'rbBorder20
        '
        Me.rbBorder20.AutoSize = True
        Me.rbBorder20.Location = New System.Drawing.Point(289, 43)
        Me.rbBorder20.Name = "rbBorder20"
        Me.rbBorder20.Size = New System.Drawing.Size(52, 17)
        Me.rbBorder20.TabIndex = 18
        Me.rbBorder20.Text = "Thick"
        Me.rbBorder20.UseVisualStyleBackColor = True
        '
        'rbBorder10
        '
        Me.rbBorder10.AutoSize = True
        Me.rbBorder10.Checked = True
        Me.rbBorder10.Location = New System.Drawing.Point(199, 43)
        Me.rbBorder10.Name = "rbBorder10"
        Me.rbBorder10.Size = New System.Drawing.Size(62, 17)
        Me.rbBorder10.TabIndex = 17
        Me.rbBorder10.TabStop = True
        Me.rbBorder10.Text = "Medium"
        Me.rbBorder10.UseVisualStyleBackColor = True
        '
        'rbBorder5
        '
        Me.rbBorder5.AutoSize = True
        Me.rbBorder5.Location = New System.Drawing.Point(109, 43)
        Me.rbBorder5.Name = "rbBorder5"
        Me.rbBorder5.Size = New System.Drawing.Size(46, 17)
        Me.rbBorder5.TabIndex = 16
        Me.rbBorder5.Text = "Thin"
        Me.rbBorder5.UseVisualStyleBackColor = True
        '
        'rbBorder0
        '
        Me.rbBorder0.AutoSize = True
        Me.rbBorder0.Location = New System.Drawing.Point(19, 41)
        Me.rbBorder0.Name = "rbBorder0"
        Me.rbBorder0.Size = New System.Drawing.Size(73, 17)
        Me.rbBorder0.TabIndex = 15
        Me.rbBorder0.Text = "No Border"
        Me.rbBorder0.UseVisualStyleBackColor = True
        '
        'SelectPanelToSetup
        '
        Me.SelectPanelToSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectPanelToSetup.Controls.Add(Me.pbShowSelectedLayout)
        Me.SelectPanelToSetup.Controls.Add(Me.rbSetupSectionD)
        Me.SelectPanelToSetup.Controls.Add(Me.rbSetupSectionC)
        Me.SelectPanelToSetup.Controls.Add(Me.rbSetupSectionB)
        Me.SelectPanelToSetup.Controls.Add(Me.rbSetupSectionA)
        Me.SelectPanelToSetup.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectPanelToSetup.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectPanelToSetup.Icon = CType(resources.GetObject("SelectPanelToSetup.Icon"), System.Drawing.Image)
        Me.SelectPanelToSetup.Name = "SelectPanelToSetup"
        Me.SelectPanelToSetup.Subtitle = "Select section to setup"
        Me.SelectPanelToSetup.Title = "Select Setup Section"
        Me.SelectPanelToSetup.WizardColor = System.Drawing.Color.Black
        '
        'pbShowSelectedLayout
        '
        Me.pbShowSelectedLayout.ErrorImage = Nothing
        Me.pbShowSelectedLayout.Image = My.Resources.Resources.Layout1AH
        Me.pbShowSelectedLayout.InitialImage = Nothing
        Me.pbShowSelectedLayout.Location = New System.Drawing.Point(116, 185)
        Me.pbShowSelectedLayout.Name = "pbShowSelectedLayout"
        Me.pbShowSelectedLayout.Size = New System.Drawing.Size(125, 70)
        Me.pbShowSelectedLayout.TabIndex = 15
        Me.pbShowSelectedLayout.TabStop = False
        '
        'rbSetupSectionD
        '
        Me.rbSetupSectionD.AutoSize = True
        Me.rbSetupSectionD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSetupSectionD.Location = New System.Drawing.Point(316, 299)
        Me.rbSetupSectionD.Name = "rbSetupSectionD"
        Me.rbSetupSectionD.Size = New System.Drawing.Size(128, 19)
        Me.rbSetupSectionD.TabIndex = 14
        Me.rbSetupSectionD.TabStop = True
        Me.rbSetupSectionD.Text = "Setup Section D"
        Me.rbSetupSectionD.UseVisualStyleBackColor = True
        '
        'rbSetupSectionC
        '
        Me.rbSetupSectionC.AutoSize = True
        Me.rbSetupSectionC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSetupSectionC.Location = New System.Drawing.Point(316, 241)
        Me.rbSetupSectionC.Name = "rbSetupSectionC"
        Me.rbSetupSectionC.Size = New System.Drawing.Size(127, 19)
        Me.rbSetupSectionC.TabIndex = 13
        Me.rbSetupSectionC.TabStop = True
        Me.rbSetupSectionC.Text = "Setup Section C"
        Me.rbSetupSectionC.UseVisualStyleBackColor = True
        '
        'rbSetupSectionB
        '
        Me.rbSetupSectionB.AutoSize = True
        Me.rbSetupSectionB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSetupSectionB.Location = New System.Drawing.Point(316, 183)
        Me.rbSetupSectionB.Name = "rbSetupSectionB"
        Me.rbSetupSectionB.Size = New System.Drawing.Size(127, 19)
        Me.rbSetupSectionB.TabIndex = 12
        Me.rbSetupSectionB.TabStop = True
        Me.rbSetupSectionB.Text = "Setup Section B"
        Me.rbSetupSectionB.UseVisualStyleBackColor = True
        '
        'rbSetupSectionA
        '
        Me.rbSetupSectionA.AutoSize = True
        Me.rbSetupSectionA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSetupSectionA.Location = New System.Drawing.Point(316, 125)
        Me.rbSetupSectionA.Name = "rbSetupSectionA"
        Me.rbSetupSectionA.Size = New System.Drawing.Size(126, 19)
        Me.rbSetupSectionA.TabIndex = 11
        Me.rbSetupSectionA.Text = "Setup Section A"
        Me.rbSetupSectionA.UseVisualStyleBackColor = True
        '
        'SelectContentType
        '
        Me.SelectContentType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectContentType.Controls.Add(Me.pnlContentSection)
        Me.SelectContentType.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectContentType.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectContentType.Icon = CType(resources.GetObject("SelectContentType.Icon"), System.Drawing.Image)
        Me.SelectContentType.Name = "SelectContentType"
        Me.SelectContentType.Subtitle = "Define whether content uses a Template, Custom Content or Web Page"
        Me.SelectContentType.Title = "Select Content Type"
        Me.SelectContentType.WizardColor = System.Drawing.Color.Black
        '
        'pnlContentSection
        '
        Me.pnlContentSection.Controls.Add(Me.lblContentSection)
        Me.pnlContentSection.Controls.Add(Me.lblURLDesc2)
        Me.pnlContentSection.Controls.Add(Me.lblURLDesc1)
        Me.pnlContentSection.Controls.Add(Me.rbURL)
        Me.pnlContentSection.Controls.Add(Me.lblSelectTypeCustomH5)
        Me.pnlContentSection.Controls.Add(Me.lblSelectTypeCustomH4)
        Me.pnlContentSection.Controls.Add(Me.lblSelectTypeCustomH1)
        Me.pnlContentSection.Controls.Add(Me.lblSelectTypeTemplateH3)
        Me.pnlContentSection.Controls.Add(Me.lblSelectTypeTemplateH2)
        Me.pnlContentSection.Controls.Add(Me.lblSelectTypeTemplateH1)
        Me.pnlContentSection.Controls.Add(Me.rbCustom)
        Me.pnlContentSection.Controls.Add(Me.rbTemplate)
        Me.pnlContentSection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContentSection.Location = New System.Drawing.Point(0, 60)
        Me.pnlContentSection.Name = "pnlContentSection"
        Me.pnlContentSection.Size = New System.Drawing.Size(0, 0)
        Me.pnlContentSection.TabIndex = 1
        '
        'lblContentSection
        '
        Me.lblContentSection.AutoSize = True
        Me.lblContentSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContentSection.Location = New System.Drawing.Point(485, 10)
        Me.lblContentSection.Name = "lblContentSection"
        Me.lblContentSection.Size = New System.Drawing.Size(67, 15)
        Me.lblContentSection.TabIndex = 32
        Me.lblContentSection.Text = "Section A"
        '
        'lblURLDesc2
        '
        Me.lblURLDesc2.AutoSize = True
        Me.lblURLDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblURLDesc2.Location = New System.Drawing.Point(111, 277)
        Me.lblURLDesc2.Name = "lblURLDesc2"
        Me.lblURLDesc2.Size = New System.Drawing.Size(181, 15)
        Me.lblURLDesc2.TabIndex = 31
        Me.lblURLDesc2.Text = "News feed, Weather or Web site"
        '
        'lblURLDesc1
        '
        Me.lblURLDesc1.AutoSize = True
        Me.lblURLDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblURLDesc1.Location = New System.Drawing.Point(111, 257)
        Me.lblURLDesc1.Name = "lblURLDesc1"
        Me.lblURLDesc1.Size = New System.Drawing.Size(198, 15)
        Me.lblURLDesc1.TabIndex = 30
        Me.lblURLDesc1.Text = "Display a web page that may show:"
        '
        'rbURL
        '
        Me.rbURL.AutoSize = True
        Me.rbURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbURL.Location = New System.Drawing.Point(91, 232)
        Me.rbURL.Name = "rbURL"
        Me.rbURL.Size = New System.Drawing.Size(90, 19)
        Me.rbURL.TabIndex = 29
        Me.rbURL.Text = "Web Page"
        Me.rbURL.UseVisualStyleBackColor = True
        '
        'lblSelectTypeCustomH5
        '
        Me.lblSelectTypeCustomH5.AutoSize = True
        Me.lblSelectTypeCustomH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTypeCustomH5.Location = New System.Drawing.Point(111, 197)
        Me.lblSelectTypeCustomH5.Name = "lblSelectTypeCustomH5"
        Me.lblSelectTypeCustomH5.Size = New System.Drawing.Size(246, 15)
        Me.lblSelectTypeCustomH5.TabIndex = 28
        Me.lblSelectTypeCustomH5.Text = "For Video: SWF, WMV, AVI, MPG and MPEG"
        '
        'lblSelectTypeCustomH4
        '
        Me.lblSelectTypeCustomH4.AutoSize = True
        Me.lblSelectTypeCustomH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTypeCustomH4.Location = New System.Drawing.Point(111, 177)
        Me.lblSelectTypeCustomH4.Name = "lblSelectTypeCustomH4"
        Me.lblSelectTypeCustomH4.Size = New System.Drawing.Size(212, 15)
        Me.lblSelectTypeCustomH4.TabIndex = 27
        Me.lblSelectTypeCustomH4.Text = "For Images: GIF, JPG, BMP and  PNG"
        '
        'lblSelectTypeCustomH1
        '
        Me.lblSelectTypeCustomH1.AutoSize = True
        Me.lblSelectTypeCustomH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTypeCustomH1.Location = New System.Drawing.Point(111, 157)
        Me.lblSelectTypeCustomH1.Name = "lblSelectTypeCustomH1"
        Me.lblSelectTypeCustomH1.Size = New System.Drawing.Size(359, 15)
        Me.lblSelectTypeCustomH1.TabIndex = 26
        Me.lblSelectTypeCustomH1.Text = "Upload your custom advertisement / infomercial in many formats:"
        '
        'lblSelectTypeTemplateH3
        '
        Me.lblSelectTypeTemplateH3.AutoSize = True
        Me.lblSelectTypeTemplateH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTypeTemplateH3.Location = New System.Drawing.Point(111, 97)
        Me.lblSelectTypeTemplateH3.Name = "lblSelectTypeTemplateH3"
        Me.lblSelectTypeTemplateH3.Size = New System.Drawing.Size(240, 15)
        Me.lblSelectTypeTemplateH3.TabIndex = 25
        Me.lblSelectTypeTemplateH3.Text = "Upload business logo and product pictures"
        '
        'lblSelectTypeTemplateH2
        '
        Me.lblSelectTypeTemplateH2.AutoSize = True
        Me.lblSelectTypeTemplateH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTypeTemplateH2.Location = New System.Drawing.Point(111, 77)
        Me.lblSelectTypeTemplateH2.Name = "lblSelectTypeTemplateH2"
        Me.lblSelectTypeTemplateH2.Size = New System.Drawing.Size(271, 15)
        Me.lblSelectTypeTemplateH2.TabIndex = 24
        Me.lblSelectTypeTemplateH2.Text = "Enter your product description / other information"
        '
        'lblSelectTypeTemplateH1
        '
        Me.lblSelectTypeTemplateH1.AutoSize = True
        Me.lblSelectTypeTemplateH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTypeTemplateH1.Location = New System.Drawing.Point(111, 57)
        Me.lblSelectTypeTemplateH1.Name = "lblSelectTypeTemplateH1"
        Me.lblSelectTypeTemplateH1.Size = New System.Drawing.Size(294, 15)
        Me.lblSelectTypeTemplateH1.TabIndex = 23
        Me.lblSelectTypeTemplateH1.Text = "Create content using our custom designed templates"
        '
        'rbCustom
        '
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCustom.Location = New System.Drawing.Point(91, 132)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(126, 19)
        Me.rbCustom.TabIndex = 22
        Me.rbCustom.Text = "Custom Content"
        Me.rbCustom.UseVisualStyleBackColor = True
        '
        'rbTemplate
        '
        Me.rbTemplate.AutoSize = True
        Me.rbTemplate.Checked = True
        Me.rbTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTemplate.Location = New System.Drawing.Point(91, 32)
        Me.rbTemplate.Name = "rbTemplate"
        Me.rbTemplate.Size = New System.Drawing.Size(182, 19)
        Me.rbTemplate.TabIndex = 21
        Me.rbTemplate.TabStop = True
        Me.rbTemplate.Text = "Template Based Content"
        Me.rbTemplate.UseVisualStyleBackColor = True
        '
        'SelectTemplate1HFree
        '
        Me.SelectTemplate1HFree.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate1HFree.Controls.Add(Me.lblNoTemplatesAvailableHFree)
        Me.SelectTemplate1HFree.Controls.Add(Me.lblCatSelectedHFree)
        Me.SelectTemplate1HFree.Controls.Add(Me.lblTemplateCategorySelectedHFree)
        Me.SelectTemplate1HFree.Controls.Add(Me.lbTemplateCategoryHFree)
        Me.SelectTemplate1HFree.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate1HFree.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate1HFree.Icon = CType(resources.GetObject("SelectTemplate1HFree.Icon"), System.Drawing.Image)
        Me.SelectTemplate1HFree.Name = "SelectTemplate1HFree"
        Me.SelectTemplate1HFree.Subtitle = "Pick a template category for this content"
        Me.SelectTemplate1HFree.Title = "Select Template Category"
        Me.SelectTemplate1HFree.WizardColor = System.Drawing.Color.Black
        '
        'lblNoTemplatesAvailableHFree
        '
        Me.lblNoTemplatesAvailableHFree.AutoSize = True
        Me.lblNoTemplatesAvailableHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoTemplatesAvailableHFree.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNoTemplatesAvailableHFree.Location = New System.Drawing.Point(44, 100)
        Me.lblNoTemplatesAvailableHFree.Name = "lblNoTemplatesAvailableHFree"
        Me.lblNoTemplatesAvailableHFree.Size = New System.Drawing.Size(472, 15)
        Me.lblNoTemplatesAvailableHFree.TabIndex = 8
        Me.lblNoTemplatesAvailableHFree.Text = "No Templates available in this Category. Please select another Category."
        Me.lblNoTemplatesAvailableHFree.Visible = False
        '
        'lblCatSelectedHFree
        '
        Me.lblCatSelectedHFree.AutoSize = True
        Me.lblCatSelectedHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatSelectedHFree.Location = New System.Drawing.Point(155, 330)
        Me.lblCatSelectedHFree.Name = "lblCatSelectedHFree"
        Me.lblCatSelectedHFree.Size = New System.Drawing.Size(109, 15)
        Me.lblCatSelectedHFree.TabIndex = 7
        Me.lblCatSelectedHFree.Text = "Category Selected:"
        '
        'lblTemplateCategorySelectedHFree
        '
        Me.lblTemplateCategorySelectedHFree.AutoSize = True
        Me.lblTemplateCategorySelectedHFree.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateCategoryBindingSource, "CategoryName", True))
        Me.lblTemplateCategorySelectedHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemplateCategorySelectedHFree.Location = New System.Drawing.Point(260, 330)
        Me.lblTemplateCategorySelectedHFree.Name = "lblTemplateCategorySelectedHFree"
        Me.lblTemplateCategorySelectedHFree.Size = New System.Drawing.Size(51, 15)
        Me.lblTemplateCategorySelectedHFree.TabIndex = 6
        Me.lblTemplateCategorySelectedHFree.Text = "Label1"
        '
        'TemplateCategoryBindingSource
        '
        Me.TemplateCategoryBindingSource.DataMember = "TemplateCategory"
        Me.TemplateCategoryBindingSource.DataSource = Me.DsTemplateCategoryDataSet
        '
        'DsTemplateCategoryDataSet
        '
        Me.DsTemplateCategoryDataSet.DataSetName = "dsTemplateCategoryDataSet"
        Me.DsTemplateCategoryDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lbTemplateCategoryHFree
        '
        Me.lbTemplateCategoryHFree.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TemplateNameBindingSource, "Category", True))
        Me.lbTemplateCategoryHFree.DataSource = Me.TemplateCategoryBindingSource
        Me.lbTemplateCategoryHFree.DisplayMember = "CategoryName"
        Me.lbTemplateCategoryHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemplateCategoryHFree.FormattingEnabled = True
        Me.lbTemplateCategoryHFree.ItemHeight = 15
        Me.lbTemplateCategoryHFree.Location = New System.Drawing.Point(155, 140)
        Me.lbTemplateCategoryHFree.Name = "lbTemplateCategoryHFree"
        Me.lbTemplateCategoryHFree.Size = New System.Drawing.Size(250, 169)
        Me.lbTemplateCategoryHFree.TabIndex = 5
        Me.lbTemplateCategoryHFree.ValueMember = "TemplateCategoryID"
        '
        'TemplateNameBindingSource
        '
        Me.TemplateNameBindingSource.DataMember = "Templates"
        Me.TemplateNameBindingSource.DataSource = Me.DsTemplatesDataSet
        '
        'DsTemplatesDataSet
        '
        Me.DsTemplatesDataSet.DataSetName = "dsTemplatesDataSet"
        Me.DsTemplatesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SelectTemplate2HFree
        '
        Me.SelectTemplate2HFree.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate2HFree.Controls.Add(Me.lbTemplateHFree)
        Me.SelectTemplate2HFree.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate2HFree.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate2HFree.Icon = CType(resources.GetObject("SelectTemplate2HFree.Icon"), System.Drawing.Image)
        Me.SelectTemplate2HFree.Name = "SelectTemplate2HFree"
        Me.SelectTemplate2HFree.Subtitle = "Pick a template for this content"
        Me.SelectTemplate2HFree.Title = "Select Template Style"
        Me.SelectTemplate2HFree.WizardColor = System.Drawing.Color.Black
        '
        'lbTemplateHFree
        '
        Me.lbTemplateHFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemplateHFree.FormattingEnabled = True
        Me.lbTemplateHFree.ItemHeight = 15
        Me.lbTemplateHFree.Location = New System.Drawing.Point(105, 125)
        Me.lbTemplateHFree.Name = "lbTemplateHFree"
        Me.lbTemplateHFree.Size = New System.Drawing.Size(350, 199)
        Me.lbTemplateHFree.TabIndex = 3
        '
        'SelectTemplate1
        '
        Me.SelectTemplate1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate1.Controls.Add(Me.lblSelectTemplate1Sec)
        Me.SelectTemplate1.Controls.Add(Me.lblNoTemplatesAvailableH)
        Me.SelectTemplate1.Controls.Add(Me.lblCatSelectedH)
        Me.SelectTemplate1.Controls.Add(Me.lblTemplateCategorySelected)
        Me.SelectTemplate1.Controls.Add(Me.lbTemplateCategory)
        Me.SelectTemplate1.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate1.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate1.Icon = CType(resources.GetObject("SelectTemplate1.Icon"), System.Drawing.Image)
        Me.SelectTemplate1.Name = "SelectTemplate1"
        Me.SelectTemplate1.Subtitle = "Pick a template category for this content"
        Me.SelectTemplate1.Title = "Select Template Category"
        Me.SelectTemplate1.WizardColor = System.Drawing.Color.Black
        '
        'lblSelectTemplate1Sec
        '
        Me.lblSelectTemplate1Sec.AutoSize = True
        Me.lblSelectTemplate1Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectTemplate1Sec.Location = New System.Drawing.Point(485, 70)
        Me.lblSelectTemplate1Sec.Name = "lblSelectTemplate1Sec"
        Me.lblSelectTemplate1Sec.Size = New System.Drawing.Size(67, 15)
        Me.lblSelectTemplate1Sec.TabIndex = 34
        Me.lblSelectTemplate1Sec.Text = "Section A"
        '
        'lblNoTemplatesAvailableH
        '
        Me.lblNoTemplatesAvailableH.AutoSize = True
        Me.lblNoTemplatesAvailableH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoTemplatesAvailableH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNoTemplatesAvailableH.Location = New System.Drawing.Point(5, 70)
        Me.lblNoTemplatesAvailableH.Name = "lblNoTemplatesAvailableH"
        Me.lblNoTemplatesAvailableH.Size = New System.Drawing.Size(472, 15)
        Me.lblNoTemplatesAvailableH.TabIndex = 4
        Me.lblNoTemplatesAvailableH.Text = "No Templates available in this Category. Please select another Category."
        Me.lblNoTemplatesAvailableH.Visible = False
        '
        'lblCatSelectedH
        '
        Me.lblCatSelectedH.AutoSize = True
        Me.lblCatSelectedH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatSelectedH.Location = New System.Drawing.Point(155, 340)
        Me.lblCatSelectedH.Name = "lblCatSelectedH"
        Me.lblCatSelectedH.Size = New System.Drawing.Size(109, 15)
        Me.lblCatSelectedH.TabIndex = 3
        Me.lblCatSelectedH.Text = "Category Selected:"
        '
        'lblTemplateCategorySelected
        '
        Me.lblTemplateCategorySelected.AutoSize = True
        Me.lblTemplateCategorySelected.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplateCategoryBindingSource, "CategoryName", True))
        Me.lblTemplateCategorySelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemplateCategorySelected.Location = New System.Drawing.Point(260, 340)
        Me.lblTemplateCategorySelected.Name = "lblTemplateCategorySelected"
        Me.lblTemplateCategorySelected.Size = New System.Drawing.Size(51, 15)
        Me.lblTemplateCategorySelected.TabIndex = 2
        Me.lblTemplateCategorySelected.Text = "Label1"
        '
        'lbTemplateCategory
        '
        Me.lbTemplateCategory.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.TemplateNameBindingSource, "Category", True))
        Me.lbTemplateCategory.DataSource = Me.TemplateCategoryBindingSource
        Me.lbTemplateCategory.DisplayMember = "CategoryName"
        Me.lbTemplateCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemplateCategory.FormattingEnabled = True
        Me.lbTemplateCategory.ItemHeight = 15
        Me.lbTemplateCategory.Location = New System.Drawing.Point(135, 110)
        Me.lbTemplateCategory.Name = "lbTemplateCategory"
        Me.lbTemplateCategory.Size = New System.Drawing.Size(290, 214)
        Me.lbTemplateCategory.TabIndex = 1
        Me.lbTemplateCategory.ValueMember = "TemplateCategoryID"
        '
        'SelectTemplate2
        '
        Me.SelectTemplate2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelectTemplate2.Controls.Add(Me.lblSelectTemplate2Sec)
        Me.SelectTemplate2.Controls.Add(Me.lbTemplate)
        Me.SelectTemplate2.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectTemplate2.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SelectTemplate2.Icon = CType(resources.GetObject("SelectTemplate2.Icon"), System.Drawing.Image)
        Me.SelectTemplate2.Name = "SelectTemplate2"
        Me.SelectTemplate2.Subtitle = "Pick a template for this content"
        Me.SelectTemplate2.Title = "Select Template Style"
        Me.SelectTemplate2.WizardColor = System.Drawing.Color.Black
    End Sub
End Class
