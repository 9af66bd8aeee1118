Partial Class ScreenDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb0000_0030_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb0000_0030_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb0000_0030_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel53 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbFriday As System.Windows.Forms.PictureBox
    Friend WithEvents pbSaturday As System.Windows.Forms.PictureBox
    Friend WithEvents pbSunday As System.Windows.Forms.PictureBox
    Friend WithEvents pbThursday As System.Windows.Forms.PictureBox
    Friend WithEvents pbMonday As System.Windows.Forms.PictureBox
    Friend WithEvents pbTuesday As System.Windows.Forms.PictureBox
    Friend WithEvents pbWednesday As System.Windows.Forms.PictureBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents btnEditLocation As System.Windows.Forms.Button
End Class
