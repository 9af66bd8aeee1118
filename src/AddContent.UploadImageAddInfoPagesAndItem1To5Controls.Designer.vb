Partial Class AddContent
    Inherits System.Windows.Forms.Form

#Region "Wizard 9 - Upload Image 2"
    Friend WithEvents pbUploadImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents tbPageTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPageTitle1H As System.Windows.Forms.Label
    Friend WithEvents tbItem1Line3 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem1Line2 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem1Line1 As System.Windows.Forms.TextBox
    Friend WithEvents lblItem1Line3 As System.Windows.Forms.Label
    Friend WithEvents lblItem1Line2 As System.Windows.Forms.Label
    Friend WithEvents lblItem1Line1 As System.Windows.Forms.Label
    Friend WithEvents tbPageTitle2 As System.Windows.Forms.TextBox
    Friend WithEvents lblPageTitle2H As System.Windows.Forms.Label
    Friend WithEvents tbItem2Line3 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem2Line2 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem2Line1 As System.Windows.Forms.TextBox
    Friend WithEvents lblItem2Line3 As System.Windows.Forms.Label
    Friend WithEvents lblItem2Line2 As System.Windows.Forms.Label
    Friend WithEvents lblItem2Line1 As System.Windows.Forms.Label

#End Region

    Friend WithEvents UploadImage3 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents UploadImage4 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents UploadImage5 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents UploadImage6 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents UploadImage7 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents UploadImage8 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents UploadImage9 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents UploadImage10 As KellermanSoftware.ThemedWizard.InteriorPage

#Region "Wizard 11 - Add Info 2"

    Friend WithEvents AddInfo3 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents AddInfo4 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents AddInfo5 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents AddInfo6 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents AddInfo7 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents AddInfo8 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents AddInfo9 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents AddInfo10 As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents btnUploadImage3 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUploadImage4 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUploadImage5 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage5 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUploadImage6 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage6 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUploadImage7 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage7 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUploadImage8 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage8 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUploadImage9 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage9 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUploadImage10 As System.Windows.Forms.Button
    Friend WithEvents pbUploadImage10 As System.Windows.Forms.PictureBox
    Friend WithEvents tbPageTitle3 As System.Windows.Forms.TextBox
    Friend WithEvents lblPageTitle3H As System.Windows.Forms.Label
    Friend WithEvents tbItem3Line3 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem3Line2 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem3Line1 As System.Windows.Forms.TextBox
    Friend WithEvents lblItem3Line3 As System.Windows.Forms.Label
    Friend WithEvents lblItem3Line2 As System.Windows.Forms.Label
    Friend WithEvents lblItem3Line1 As System.Windows.Forms.Label
    Friend WithEvents tbPageTitle4 As System.Windows.Forms.TextBox
    Friend WithEvents lblPageTitle4H As System.Windows.Forms.Label
    Friend WithEvents tbItem4Line3 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem4Line2 As System.Windows.Forms.TextBox
    Friend WithEvents tbItem4Line1 As System.Windows.Forms.TextBox
    Friend WithEvents lblItem4Line3 As System.Windows.Forms.Label
    Friend WithEvents lblItem4Line2 As System.Windows.Forms.Label
    Friend WithEvents lblItem4Line1 As System.Windows.Forms.Label
    Friend WithEvents tbPageTitle5 As System.Windows.Forms.TextBox
    Friend WithEvents lblPageTitle5H As System.Windows.Forms.Label
    Friend WithEvents tbItem5Line3 As System.Windows.Forms.TextBox

#End Region
End Class
