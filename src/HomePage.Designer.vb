<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HomePage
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
        Me.pbCreateContent = New System.Windows.Forms.PictureBox
        Me.pbAddToPlaylist = New System.Windows.Forms.PictureBox
        Me.pbRunDisplay = New System.Windows.Forms.PictureBox
        CType(Me.pbCreateContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAddToPlaylist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRunDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbCreateContent
        '
        Me.pbCreateContent.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbCreateContent.BackColor = System.Drawing.Color.Transparent
        Me.pbCreateContent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCreateContent.Image = Global.ixsaVex.My.Resources.Resources.CreateContentButtonA
        Me.pbCreateContent.Location = New System.Drawing.Point(62, 400)
        Me.pbCreateContent.Name = "pbCreateContent"
        Me.pbCreateContent.Size = New System.Drawing.Size(250, 80)
        Me.pbCreateContent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbCreateContent.TabIndex = 0
        Me.pbCreateContent.TabStop = False
        Me.pbCreateContent.Tag = "CreateContentButton"
        '
        'pbAddToPlaylist
        '
        Me.pbAddToPlaylist.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbAddToPlaylist.BackColor = System.Drawing.Color.Transparent
        Me.pbAddToPlaylist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAddToPlaylist.Image = Global.ixsaVex.My.Resources.Resources.AddToPlaylistButtonA
        Me.pbAddToPlaylist.Location = New System.Drawing.Point(342, 400)
        Me.pbAddToPlaylist.Name = "pbAddToPlaylist"
        Me.pbAddToPlaylist.Size = New System.Drawing.Size(250, 80)
        Me.pbAddToPlaylist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbAddToPlaylist.TabIndex = 1
        Me.pbAddToPlaylist.TabStop = False
        Me.pbAddToPlaylist.Tag = "AddToPlaylistButton"
        '
        'pbRunDisplay
        '
        Me.pbRunDisplay.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbRunDisplay.BackColor = System.Drawing.Color.Transparent
        Me.pbRunDisplay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbRunDisplay.Image = Global.ixsaVex.My.Resources.Resources.RunDisplayButtonA
        Me.pbRunDisplay.Location = New System.Drawing.Point(622, 400)
        Me.pbRunDisplay.Name = "pbRunDisplay"
        Me.pbRunDisplay.Size = New System.Drawing.Size(250, 80)
        Me.pbRunDisplay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbRunDisplay.TabIndex = 2
        Me.pbRunDisplay.TabStop = False
        Me.pbRunDisplay.Tag = "RunDisplayButton"
        '
        'HomePage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.ixsaVex.My.Resources.Resources.HomePageBG
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.Controls.Add(Me.pbCreateContent)
        Me.Controls.Add(Me.pbAddToPlaylist)
        Me.Controls.Add(Me.pbRunDisplay)
        Me.Name = "HomePage"
        Me.ShowIcon = False
        Me.Text = "Home"
        CType(Me.pbCreateContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAddToPlaylist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRunDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbCreateContent As System.Windows.Forms.PictureBox
    Friend WithEvents pbAddToPlaylist As System.Windows.Forms.PictureBox
    Friend WithEvents pbRunDisplay As System.Windows.Forms.PictureBox
End Class
