Partial Class EditContentEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditContentEdit))
        Me.lblPanelAStatus.AutoSize = True
        Me.lblPanelAStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelAStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPanelAStatus.Location = New System.Drawing.Point(335, 115)
        Me.lblPanelAStatus.Name = "lblPanelAStatus"
        Me.lblPanelAStatus.Size = New System.Drawing.Size(59, 15)
        Me.lblPanelAStatus.TabIndex = 21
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
        Me.pbNextPanel.TabIndex = 20
        Me.pbNextPanel.TabStop = False
        '
        'rbNextPanelD
        '
        Me.rbNextPanelD.AutoSize = True
        Me.rbNextPanelD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelD.Location = New System.Drawing.Point(316, 269)
        Me.rbNextPanelD.Name = "rbNextPanelD"
        Me.rbNextPanelD.Size = New System.Drawing.Size(116, 19)
        Me.rbNextPanelD.TabIndex = 19
        Me.rbNextPanelD.TabStop = True
        Me.rbNextPanelD.Text = "Edit Section D"
        Me.rbNextPanelD.UseVisualStyleBackColor = True
        '
        'rbNextPanelC
        '
        Me.rbNextPanelC.AutoSize = True
        Me.rbNextPanelC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelC.Location = New System.Drawing.Point(316, 211)
        Me.rbNextPanelC.Name = "rbNextPanelC"
        Me.rbNextPanelC.Size = New System.Drawing.Size(115, 19)
        Me.rbNextPanelC.TabIndex = 18
        Me.rbNextPanelC.TabStop = True
        Me.rbNextPanelC.Text = "Edit Section C"
        Me.rbNextPanelC.UseVisualStyleBackColor = True
        '
        'rbNextPanelB
        '
        Me.rbNextPanelB.AutoSize = True
        Me.rbNextPanelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelB.Location = New System.Drawing.Point(316, 153)
        Me.rbNextPanelB.Name = "rbNextPanelB"
        Me.rbNextPanelB.Size = New System.Drawing.Size(115, 19)
        Me.rbNextPanelB.TabIndex = 17
        Me.rbNextPanelB.TabStop = True
        Me.rbNextPanelB.Text = "Edit Section B"
        Me.rbNextPanelB.UseVisualStyleBackColor = True
        '
        'rbNextPanelA
        '
        Me.rbNextPanelA.AutoSize = True
        Me.rbNextPanelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNextPanelA.Location = New System.Drawing.Point(316, 95)
        Me.rbNextPanelA.Name = "rbNextPanelA"
        Me.rbNextPanelA.Size = New System.Drawing.Size(114, 19)
        Me.rbNextPanelA.TabIndex = 16
        Me.rbNextPanelA.Text = "Edit Section A"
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
        'tbLayoutSelection
        '
        Me.tbLayoutSelection.Controls.Add(Me.TabPage1)
        Me.tbLayoutSelection.Controls.Add(Me.TabPage2)
        Me.tbLayoutSelection.Controls.Add(Me.TabPage3)
        Me.tbLayoutSelection.Controls.Add(Me.TabPage4)
        Me.tbLayoutSelection.Controls.Add(Me.TabPage5)
        Me.tbLayoutSelection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLayoutSelection.Location = New System.Drawing.Point(5, 70)
        Me.tbLayoutSelection.Name = "tbLayoutSelection"
        Me.tbLayoutSelection.SelectedIndex = 0
        Me.tbLayoutSelection.Size = New System.Drawing.Size(550, 305)
        Me.tbLayoutSelection.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.rbLayout1AV)
        Me.TabPage1.Controls.Add(Me.rbLayout1AH)
        Me.TabPage1.Controls.Add(Me.pbLayout1AV)
        Me.TabPage1.Controls.Add(Me.pbLayout1AH)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(542, 277)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Single Section"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'rbLayout1AV
        '
        Me.rbLayout1AV.AutoSize = True
        Me.rbLayout1AV.Location = New System.Drawing.Point(314, 194)
        Me.rbLayout1AV.Name = "rbLayout1AV"
        Me.rbLayout1AV.Size = New System.Drawing.Size(95, 19)
        Me.rbLayout1AV.TabIndex = 3
        Me.rbLayout1AV.Text = "Layout 1AV"
        Me.rbLayout1AV.UseVisualStyleBackColor = True
        '
        'rbLayout1AH
        '
        Me.rbLayout1AH.AutoSize = True
        Me.rbLayout1AH.Checked = True
        Me.rbLayout1AH.Location = New System.Drawing.Point(163, 194)
        Me.rbLayout1AH.Name = "rbLayout1AH"
        Me.rbLayout1AH.Size = New System.Drawing.Size(97, 19)
        Me.rbLayout1AH.TabIndex = 2
        Me.rbLayout1AH.TabStop = True
        Me.rbLayout1AH.Text = "Layout 1AH"
        Me.rbLayout1AH.UseVisualStyleBackColor = True
        '
        'pbLayout1AV
        '
        Me.pbLayout1AV.ErrorImage = Nothing
        Me.pbLayout1AV.Image = My.Resources.Resources.Layout1AV
        Me.pbLayout1AV.InitialImage = Nothing
        Me.pbLayout1AV.Location = New System.Drawing.Point(321, 63)
        Me.pbLayout1AV.Name = "pbLayout1AV"
        Me.pbLayout1AV.Size = New System.Drawing.Size(70, 125)
        Me.pbLayout1AV.TabIndex = 1
        Me.pbLayout1AV.TabStop = False
        '
        'pbLayout1AH
        '
        Me.pbLayout1AH.ErrorImage = Nothing
        Me.pbLayout1AH.Image = My.Resources.Resources.Layout1AH
        Me.pbLayout1AH.InitialImage = Nothing
        Me.pbLayout1AH.Location = New System.Drawing.Point(144, 117)
        Me.pbLayout1AH.Name = "pbLayout1AH"
        Me.pbLayout1AH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout1AH.TabIndex = 0
        Me.pbLayout1AH.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.lbl2Sections)
        Me.TabPage2.Controls.Add(Me.rbLayout2FH)
        Me.TabPage2.Controls.Add(Me.pbLayout2FH)
        Me.TabPage2.Controls.Add(Me.rbLayout2EH)
        Me.TabPage2.Controls.Add(Me.pbLayout2EH)
        Me.TabPage2.Controls.Add(Me.rbLayout2DH)
        Me.TabPage2.Controls.Add(Me.pbLayout2DH)
        Me.TabPage2.Controls.Add(Me.rbLayout2CH)
        Me.TabPage2.Controls.Add(Me.pbLayout2CH)
        Me.TabPage2.Controls.Add(Me.rbLayout2BH)
        Me.TabPage2.Controls.Add(Me.pbLayout2BH)
        Me.TabPage2.Controls.Add(Me.rbLayout2AV)
        Me.TabPage2.Controls.Add(Me.rbLayout2AH)
        Me.TabPage2.Controls.Add(Me.pbLayout2AV)
        Me.TabPage2.Controls.Add(Me.pbLayout2AH)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(542, 277)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2 Sections"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lbl2Sections
        '
        Me.lbl2Sections.AutoSize = True
        Me.lbl2Sections.BackColor = System.Drawing.Color.Maroon
        Me.lbl2Sections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Sections.ForeColor = System.Drawing.Color.White
        Me.lbl2Sections.Location = New System.Drawing.Point(107, 126)
        Me.lbl2Sections.Name = "lbl2Sections"
        Me.lbl2Sections.Padding = New System.Windows.Forms.Padding(5)
        Me.lbl2Sections.Size = New System.Drawing.Size(328, 25)
        Me.lbl2Sections.TabIndex = 29
        Me.lbl2Sections.Text = "These layouts are available only in PRO+ Edition"
        Me.lbl2Sections.Visible = False
        '
        'rbLayout2FH
        '
        Me.rbLayout2FH.AutoSize = True
        Me.rbLayout2FH.Location = New System.Drawing.Point(315, 220)
        Me.rbLayout2FH.Name = "rbLayout2FH"
        Me.rbLayout2FH.Size = New System.Drawing.Size(97, 19)
        Me.rbLayout2FH.TabIndex = 33
        Me.rbLayout2FH.TabStop = True
        Me.rbLayout2FH.Text = "Layout 2FH"
        Me.rbLayout2FH.UseVisualStyleBackColor = True
        '
        'pbLayout2FH
        '
        Me.pbLayout2FH.ErrorImage = Nothing
        Me.pbLayout2FH.Image = My.Resources.Resources.Layout2FH
        Me.pbLayout2FH.InitialImage = Nothing
        Me.pbLayout2FH.Location = New System.Drawing.Point(301, 145)
        Me.pbLayout2FH.Name = "pbLayout2FH"
        Me.pbLayout2FH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout2FH.TabIndex = 32
        Me.pbLayout2FH.TabStop = False
        '
        'rbLayout2EH
        '
        Me.rbLayout2EH.AutoSize = True
        Me.rbLayout2EH.Location = New System.Drawing.Point(172, 220)
        Me.rbLayout2EH.Name = "rbLayout2EH"
        Me.rbLayout2EH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout2EH.TabIndex = 31
        Me.rbLayout2EH.TabStop = True
        Me.rbLayout2EH.Text = "Layout 2EH"
        Me.rbLayout2EH.UseVisualStyleBackColor = True
        '
        'pbLayout2EH
        '
        Me.pbLayout2EH.ErrorImage = Nothing
        Me.pbLayout2EH.Image = My.Resources.Resources.Layout2EH
        Me.pbLayout2EH.InitialImage = Nothing
        Me.pbLayout2EH.Location = New System.Drawing.Point(159, 145)
        Me.pbLayout2EH.Name = "pbLayout2EH"
        Me.pbLayout2EH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout2EH.TabIndex = 30
        Me.pbLayout2EH.TabStop = False
        '
        'rbLayout2DH
        '
        Me.rbLayout2DH.AutoSize = True
        Me.rbLayout2DH.Location = New System.Drawing.Point(30, 220)
        Me.rbLayout2DH.Name = "rbLayout2DH"
        Me.rbLayout2DH.Size = New System.Drawing.Size(99, 19)
        Me.rbLayout2DH.TabIndex = 13
        Me.rbLayout2DH.TabStop = True
        Me.rbLayout2DH.Text = "Layout 2DH"
        Me.rbLayout2DH.UseVisualStyleBackColor = True
        '
        'pbLayout2DH
        '
        Me.pbLayout2DH.ErrorImage = Nothing
        Me.pbLayout2DH.Image = My.Resources.Resources.Layout2DH
        Me.pbLayout2DH.InitialImage = Nothing
        Me.pbLayout2DH.Location = New System.Drawing.Point(17, 145)
        Me.pbLayout2DH.Name = "pbLayout2DH"
        Me.pbLayout2DH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout2DH.TabIndex = 12
        Me.pbLayout2DH.TabStop = False
        '
        'rbLayout2CH
        '
        Me.rbLayout2CH.AutoSize = True
        Me.rbLayout2CH.Location = New System.Drawing.Point(314, 112)
        Me.rbLayout2CH.Name = "rbLayout2CH"
        Me.rbLayout2CH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout2CH.TabIndex = 11
        Me.rbLayout2CH.TabStop = True
        Me.rbLayout2CH.Text = "Layout 2CH"
        Me.rbLayout2CH.UseVisualStyleBackColor = True
        '
        'pbLayout2CH
        '
        Me.pbLayout2CH.ErrorImage = Nothing
        Me.pbLayout2CH.Image = My.Resources.Resources.Layout2CH
        Me.pbLayout2CH.InitialImage = Nothing
        Me.pbLayout2CH.Location = New System.Drawing.Point(301, 37)
        Me.pbLayout2CH.Name = "pbLayout2CH"
        Me.pbLayout2CH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout2CH.TabIndex = 10
        Me.pbLayout2CH.TabStop = False
        '
        'rbLayout2BH
        '
        Me.rbLayout2BH.AutoSize = True
        Me.rbLayout2BH.Location = New System.Drawing.Point(172, 112)
        Me.rbLayout2BH.Name = "rbLayout2BH"
        Me.rbLayout2BH.Size = New System.Drawing.Size(98, 19)
        Me.rbLayout2BH.TabIndex = 9
        Me.rbLayout2BH.TabStop = True
        Me.rbLayout2BH.Text = "Layout 2BH"
        Me.rbLayout2BH.UseVisualStyleBackColor = True
        '
        'pbLayout2BH
        '
        Me.pbLayout2BH.ErrorImage = Nothing
        Me.pbLayout2BH.Image = My.Resources.Resources.Layout2BH
        Me.pbLayout2BH.InitialImage = Nothing
        Me.pbLayout2BH.Location = New System.Drawing.Point(159, 37)
        Me.pbLayout2BH.Name = "pbLayout2BH"
        Me.pbLayout2BH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout2BH.TabIndex = 8
        Me.pbLayout2BH.TabStop = False
        '
        'rbLayout2AV
        '
        Me.rbLayout2AV.AutoSize = True
        Me.rbLayout2AV.Location = New System.Drawing.Point(431, 194)
        Me.rbLayout2AV.Name = "rbLayout2AV"
        Me.rbLayout2AV.Size = New System.Drawing.Size(95, 19)
        Me.rbLayout2AV.TabIndex = 7
        Me.rbLayout2AV.TabStop = True
        Me.rbLayout2AV.Text = "Layout 2AV"
        Me.rbLayout2AV.UseVisualStyleBackColor = True
        '
        'rbLayout2AH
        '
        Me.rbLayout2AH.AutoSize = True
        Me.rbLayout2AH.Location = New System.Drawing.Point(31, 112)
        Me.rbLayout2AH.Name = "rbLayout2AH"
        Me.rbLayout2AH.Size = New System.Drawing.Size(97, 19)
        Me.rbLayout2AH.TabIndex = 6
        Me.rbLayout2AH.TabStop = True
        Me.rbLayout2AH.Text = "Layout 2AH"
        Me.rbLayout2AH.UseVisualStyleBackColor = True
        '
        'pbLayout2AV
        '
        Me.pbLayout2AV.ErrorImage = Nothing
        Me.pbLayout2AV.Image = My.Resources.Resources.Layout2AV
        Me.pbLayout2AV.InitialImage = Nothing
        Me.pbLayout2AV.Location = New System.Drawing.Point(443, 64)
        Me.pbLayout2AV.Name = "pbLayout2AV"
        Me.pbLayout2AV.Size = New System.Drawing.Size(70, 125)
        Me.pbLayout2AV.TabIndex = 5
        Me.pbLayout2AV.TabStop = False
        '
        'pbLayout2AH
        '
        Me.pbLayout2AH.ErrorImage = Nothing
        Me.pbLayout2AH.Image = My.Resources.Resources.Layout2AH
        Me.pbLayout2AH.InitialImage = Nothing
        Me.pbLayout2AH.Location = New System.Drawing.Point(17, 37)
        Me.pbLayout2AH.Name = "pbLayout2AH"
        Me.pbLayout2AH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout2AH.TabIndex = 4
        Me.pbLayout2AH.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.lbl3ASections)
        Me.TabPage3.Controls.Add(Me.rbLayout3HH)
        Me.TabPage3.Controls.Add(Me.pbLayout3HH)
        Me.TabPage3.Controls.Add(Me.rbLayout3GH)
        Me.TabPage3.Controls.Add(Me.pbLayout3GH)
        Me.TabPage3.Controls.Add(Me.rbLayout3FH)
        Me.TabPage3.Controls.Add(Me.pbLayout3FH)
        Me.TabPage3.Controls.Add(Me.rbLayout3EH)
        Me.TabPage3.Controls.Add(Me.pbLayout3EH)
        Me.TabPage3.Controls.Add(Me.rbLayout3DH)
        Me.TabPage3.Controls.Add(Me.pbLayout3DH)
        Me.TabPage3.Controls.Add(Me.rbLayout3CH)
        Me.TabPage3.Controls.Add(Me.pbLayout3CH)
        Me.TabPage3.Controls.Add(Me.rbLayout3BH)
        Me.TabPage3.Controls.Add(Me.pbLayout3BH)
        Me.TabPage3.Controls.Add(Me.rbLayout3AH)
        Me.TabPage3.Controls.Add(Me.pbLayout3AH)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(542, 277)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3 Sections - A"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lbl3ASections
        '
        Me.lbl3ASections.AutoSize = True
        Me.lbl3ASections.BackColor = System.Drawing.Color.Maroon
        Me.lbl3ASections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3ASections.ForeColor = System.Drawing.Color.White
        Me.lbl3ASections.Location = New System.Drawing.Point(107, 126)
        Me.lbl3ASections.Name = "lbl3ASections"
        Me.lbl3ASections.Padding = New System.Windows.Forms.Padding(5)
        Me.lbl3ASections.Size = New System.Drawing.Size(328, 25)
        Me.lbl3ASections.TabIndex = 36
        Me.lbl3ASections.Text = "These layouts are available only in PRO+ Edition"
        Me.lbl3ASections.Visible = False
        '
        'rbLayout3HH
        '
        Me.rbLayout3HH.AutoSize = True
        Me.rbLayout3HH.Location = New System.Drawing.Point(423, 220)
        Me.rbLayout3HH.Name = "rbLayout3HH"
        Me.rbLayout3HH.Size = New System.Drawing.Size(99, 19)
        Me.rbLayout3HH.TabIndex = 31
        Me.rbLayout3HH.Text = "Layout 3HH"
        Me.rbLayout3HH.UseVisualStyleBackColor = True
        '
        'pbLayout3HH
        '
        Me.pbLayout3HH.ErrorImage = Nothing
        Me.pbLayout3HH.Image = My.Resources.Resources.Layout3HH
        Me.pbLayout3HH.InitialImage = Nothing
        Me.pbLayout3HH.Location = New System.Drawing.Point(405, 145)
        Me.pbLayout3HH.Name = "pbLayout3HH"
        Me.pbLayout3HH.Size = New System.Drawing.Size(125, 70)
        Me.pbLayout3HH.TabIndex = 30
        Me.pbLayout3HH.TabStop = False
        '
        'rbLayout3GH
        '
        Me.rbLayout3GH.AutoSize = True
        Me.rbLayout3GH.Location = New System.Drawing.Point(292, 220)
        Me.rbLayout3GH.Name = "rbLayout3GH"
        Me.rbLayout3GH.Size = New System.Drawing.Size(99, 19)
        Me.rbLayout3GH.TabIndex = 29
        Me.rbLayout3GH.Text = "Layout 3GH"
        Me.rbLayout3GH.UseVisualStyleBackColor = True
        '
        'pbLayout3GH
        '
        Me.pbLayout3GH.ErrorImage = Nothing
        Me.pbLayout3GH.Image = My.Resources.Resources.Layout3GH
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
        Me.pbLayout3CV.Image = My.Resources.Resources.Layout3AV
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
        Me.pbLayout3BV.Image = My.Resources.Resources.Layout3AV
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
        'EditContentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 422)
        Me.Controls.Add(Me.WizardEditContent)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(576, 460)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(576, 460)
        Me.Name = "EditContentEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Content"
        Me.TopMost = True
        Me.ContentTitle.ResumeLayout(False)
        Me.ContentTitle.PerformLayout()
        Me.SelectLayout.ResumeLayout(False)
        Me.SetBorder.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlBorderColor.ResumeLayout(False)
        Me.pnlWhite.ResumeLayout(False)
        Me.pnlHolder.ResumeLayout(False)
        Me.pnlHolder.PerformLayout()
        Me.SelectPanelToSetup.ResumeLayout(False)
        Me.SelectPanelToSetup.PerformLayout()
        CType(Me.pbShowSelectedLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectContentType.ResumeLayout(False)
        Me.pnlContentSection.ResumeLayout(False)
        Me.pnlContentSection.PerformLayout()
        Me.SelectTemplate1HFree.ResumeLayout(False)
        Me.SelectTemplate1HFree.PerformLayout()
        CType(Me.TemplateCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTemplateCategoryDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTemplatesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectTemplate2HFree.ResumeLayout(False)
        Me.SelectTemplate1.ResumeLayout(False)
        Me.SelectTemplate1.PerformLayout()
        Me.SelectTemplate2.ResumeLayout(False)
        Me.SelectTemplate2.PerformLayout()
        Me.SelectTemplate3.ResumeLayout(False)
        Me.SelectTemplate3.PerformLayout()
        CType(Me.pbTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UploadGenLogo.ResumeLayout(False)
        Me.UploadGenLogo.PerformLayout()
        CType(Me.pbGenLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UploadGenPicture.ResumeLayout(False)
        Me.UploadGenPicture.PerformLayout()
        CType(Me.pbGenPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GenDescription.ResumeLayout(False)
        Me.pnlGenHDescription.ResumeLayout(False)
        Me.pnlGenHDescription.PerformLayout()
        Me.UploadImage1.ResumeLayout(False)
        Me.UploadImage1.PerformLayout()
        CType(Me.pbUploadImage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo1.ResumeLayout(False)
        Me.AddInfo1.PerformLayout()
        Me.UploadImage2.ResumeLayout(False)
        Me.UploadImage2.PerformLayout()
        CType(Me.pbUploadImage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo2.ResumeLayout(False)
        Me.AddInfo2.PerformLayout()
        Me.UploadImage3.ResumeLayout(False)
        Me.UploadImage3.PerformLayout()
        CType(Me.pbUploadImage3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo3.ResumeLayout(False)
        Me.AddInfo3.PerformLayout()
        Me.UploadImage4.ResumeLayout(False)
        Me.UploadImage4.PerformLayout()
        CType(Me.pbUploadImage4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo4.ResumeLayout(False)
        Me.AddInfo4.PerformLayout()
        Me.UploadImage5.ResumeLayout(False)
        Me.UploadImage5.PerformLayout()
        CType(Me.pbUploadImage5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo5.ResumeLayout(False)
        Me.AddInfo5.PerformLayout()
        Me.UploadImage6.ResumeLayout(False)
        Me.UploadImage6.PerformLayout()
        CType(Me.pbUploadImage6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo6.ResumeLayout(False)
        Me.AddInfo6.PerformLayout()
        Me.UploadImage7.ResumeLayout(False)
        Me.UploadImage7.PerformLayout()
        CType(Me.pbUploadImage7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo7.ResumeLayout(False)
        Me.AddInfo7.PerformLayout()
        Me.UploadImage8.ResumeLayout(False)
        Me.UploadImage8.PerformLayout()
        CType(Me.pbUploadImage8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo8.ResumeLayout(False)
        Me.AddInfo8.PerformLayout()
        Me.UploadImage9.ResumeLayout(False)
        Me.UploadImage9.PerformLayout()
        CType(Me.pbUploadImage9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo9.ResumeLayout(False)
        Me.AddInfo9.PerformLayout()
        Me.UploadImage10.ResumeLayout(False)
        Me.UploadImage10.PerformLayout()
        CType(Me.pbUploadImage10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInfo10.ResumeLayout(False)
        Me.AddInfo10.PerformLayout()
        Me.AddAudio.ResumeLayout(False)
        Me.AddAudio.PerformLayout()
        Me.UploadCustomContent.ResumeLayout(False)
        Me.UploadCustomContent.PerformLayout()
        Me.AddURL.ResumeLayout(False)
        Me.AddURL.PerformLayout()
        Me.ProceedToNextPanel.ResumeLayout(False)
        Me.ProceedToNextPanel.PerformLayout()
        CType(Me.pbNextPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epValidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbLayoutSelection.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.pbLayout1AV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout1AH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.pbLayout2FH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout2EH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout2DH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout2CH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout2BH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout2AV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout2AH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.pbLayout3HH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3GH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3FH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3EH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3DH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3CH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3BH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3AH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.pbLayout3LH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3KH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3JH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3IH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3CV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3BV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout3AV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.pbLayout4BV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout4BH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout4AV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLayout4AH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
