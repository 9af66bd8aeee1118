<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Loading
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
        Me.pbLoadingDots = New System.Windows.Forms.PictureBox
        Me.lblLoading = New System.Windows.Forms.Label
        CType(Me.pbLoadingDots, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbLoadingDots
        '
        Me.pbLoadingDots.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbLoadingDots.Image = Global.ixsaVex.My.Resources.Resources.LoadingDots
        Me.pbLoadingDots.Location = New System.Drawing.Point(367, 274)
        Me.pbLoadingDots.Name = "pbLoadingDots"
        Me.pbLoadingDots.Size = New System.Drawing.Size(200, 40)
        Me.pbLoadingDots.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbLoadingDots.TabIndex = 0
        Me.pbLoadingDots.TabStop = False
        '
        'lblLoading
        '
        Me.lblLoading.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.ForeColor = System.Drawing.Color.Navy
        Me.lblLoading.Location = New System.Drawing.Point(317, 234)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(300, 30)
        Me.lblLoading.TabIndex = 1
        Me.lblLoading.Text = "Loading ..."
        Me.lblLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Loading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblLoading)
        Me.Controls.Add(Me.pbLoadingDots)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Loading"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Loading"
        CType(Me.pbLoadingDots, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbLoadingDots As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoading As System.Windows.Forms.Label
End Class
