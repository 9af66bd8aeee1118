Partial Class AddContent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddContent))
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(111, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(359, 15)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Upload your custom advertisement / infomercial in many formats:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(111, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(240, 15)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Upload business logo and product pictures"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(111, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(271, 15)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Enter your product description / other information"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(111, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(294, 15)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Create content using our custom designed templates"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(91, 132)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(126, 19)
        Me.RadioButton2.TabIndex = 22
        Me.RadioButton2.Text = "Custom Content"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(91, 32)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(182, 19)
        Me.RadioButton3.TabIndex = 21
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Template Based Content"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'SelectType_SC
        '
        Me.SelectType_SC.Name = "SelectType_SC"
        Me.SelectType_SC.Subtitle = "Define whether content uses a Template, Custom Content or Web Page"
        Me.SelectType_SC.Title = "Select Content Type for Section C"
        Me.SelectType_SC.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'SelectType_SD
        '
        Me.SelectType_SD.Name = "SelectType_SD"
        Me.SelectType_SD.Subtitle = "Define whether content uses a Template, Custom Content or Web Page"
        Me.SelectType_SD.Title = "Select Content Type for Section D"
        Me.SelectType_SD.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'dlgColor
        '
        Me.dlgColor.FullOpen = True
        '
        'AddContent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(560, 422)
        Me.Controls.Add(Me.WizAddContent)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(576, 460)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(576, 460)
        Me.Name = "AddContent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Content"
        Me.TopMost = True
        Me.ContentTitle.ResumeLayout(False)
        Me.ContentTitle.PerformLayout()
        Me.SelectLayout.ResumeLayout(False)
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
        CType(Me.TemplateNameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.SelectType_SB.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
