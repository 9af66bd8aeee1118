<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddBanner
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.rbCustom = New System.Windows.Forms.RadioButton
        Me.rbRSSFeed = New System.Windows.Forms.RadioButton
        Me.lblTitle = New System.Windows.Forms.Label
        Me.tbTitle = New System.Windows.Forms.TextBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.tbMessage = New System.Windows.Forms.TextBox
        Me.tbURL = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.epValidation = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.epValidation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbCustom
        '
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Checked = True
        Me.rbCustom.Location = New System.Drawing.Point(110, 15)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.TabIndex = 0
        Me.rbCustom.TabStop = True
        Me.rbCustom.Text = "Custom Message"
        Me.rbCustom.UseVisualStyleBackColor = True
        '
        'rbRSSFeed
        '
        Me.rbRSSFeed.AutoSize = True
        Me.rbRSSFeed.Location = New System.Drawing.Point(270, 15)
        Me.rbRSSFeed.Name = "rbRSSFeed"
        Me.rbRSSFeed.TabIndex = 1
        Me.rbRSSFeed.Text = "RSS Feed"
        Me.rbRSSFeed.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(15, 48)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "Title"
        '
        'tbTitle
        '
        Me.tbTitle.Location = New System.Drawing.Point(110, 45)
        Me.tbTitle.MaxLength = 50
        Me.tbTitle.Name = "tbTitle"
        Me.tbTitle.Size = New System.Drawing.Size(440, 20)
        Me.tbTitle.TabIndex = 3
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(15, 78)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.TabIndex = 4
        Me.lblMessage.Text = "Message"
        '
        'tbMessage
        '
        Me.tbMessage.Location = New System.Drawing.Point(110, 75)
        Me.tbMessage.MaxLength = 250
        Me.tbMessage.Multiline = True
        Me.tbMessage.Name = "tbMessage"
        Me.tbMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbMessage.Size = New System.Drawing.Size(440, 100)
        Me.tbMessage.TabIndex = 5
        '
        'tbURL
        '
        Me.tbURL.Location = New System.Drawing.Point(110, 75)
        Me.tbURL.MaxLength = 100
        Me.tbURL.Name = "tbURL"
        Me.tbURL.Size = New System.Drawing.Size(440, 20)
        Me.tbURL.TabIndex = 6
        Me.tbURL.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(375, 190)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(175, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(110, 190)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(175, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'epValidation
        '
        Me.epValidation.ContainerControl = Me
        '
        'AddBanner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(580, 230)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tbURL)
        Me.Controls.Add(Me.tbMessage)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.tbTitle)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.rbRSSFeed)
        Me.Controls.Add(Me.rbCustom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddBanner"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Banner Content"
        CType(Me.epValidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbRSSFeed As System.Windows.Forms.RadioButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tbTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents tbMessage As System.Windows.Forms.TextBox
    Friend WithEvents tbURL As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents epValidation As System.Windows.Forms.ErrorProvider
End Class
