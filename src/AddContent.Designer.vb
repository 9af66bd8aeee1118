Partial Class AddContent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddContent))
    Me.WizAddContent = New KellermanSoftware.ThemedWizard.Wizard
    Me.WizWelcomePage = New KellermanSoftware.ThemedWizard.WelcomePage
    Me.ContentTitle = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.tbTitle = New System.Windows.Forms.TextBox
    Me.lblTitle = New System.Windows.Forms.Label
    Me.SelectLayout = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.tbLayoutSelection = New System.Windows.Forms.TabControl
    Me.TabPage1 = New System.Windows.Forms.TabPage
    Me.rbLayout1AV = New System.Windows.Forms.RadioButton
    Me.rbLayout1AH = New System.Windows.Forms.RadioButton
    Me.pbLayout1AV = New System.Windows.Forms.PictureBox
    Me.pbLayout1AH = New System.Windows.Forms.PictureBox
    Me.TabPage2 = New System.Windows.Forms.TabPage
    Me.lbl2Sections = New System.Windows.Forms.Label
    Me.rbLayout2FH = New System.Windows.Forms.RadioButton
    Me.pbLayout2FH = New System.Windows.Forms.PictureBox
    Me.rbLayout2EH = New System.Windows.Forms.RadioButton
    Me.pbLayout2EH = New System.Windows.Forms.PictureBox
    Me.rbLayout2DH = New System.Windows.Forms.RadioButton
    Me.pbLayout2DH = New System.Windows.Forms.PictureBox
    Me.rbLayout2CH = New System.Windows.Forms.RadioButton
    Me.pbLayout2CH = New System.Windows.Forms.PictureBox
    Me.rbLayout2BH = New System.Windows.Forms.RadioButton
    Me.pbLayout2BH = New System.Windows.Forms.PictureBox
    Me.rbLayout2AV = New System.Windows.Forms.RadioButton
    Me.rbLayout2AH = New System.Windows.Forms.RadioButton
    Me.pbLayout2AV = New System.Windows.Forms.PictureBox
    Me.pbLayout2AH = New System.Windows.Forms.PictureBox
    Me.TabPage3 = New System.Windows.Forms.TabPage
    Me.lbl3ASections = New System.Windows.Forms.Label
    Me.rbLayout3HH = New System.Windows.Forms.RadioButton
    Me.pbLayout3HH = New System.Windows.Forms.PictureBox
    Me.rbLayout3GH = New System.Windows.Forms.RadioButton
    Me.pbLayout3GH = New System.Windows.Forms.PictureBox
    Me.rbLayout3FH = New System.Windows.Forms.RadioButton
    Me.pbLayout3FH = New System.Windows.Forms.PictureBox
    Me.rbLayout3EH = New System.Windows.Forms.RadioButton
    Me.pbLayout3EH = New System.Windows.Forms.PictureBox
    Me.rbLayout3DH = New System.Windows.Forms.RadioButton
    Me.pbLayout3DH = New System.Windows.Forms.PictureBox
    Me.rbLayout3CH = New System.Windows.Forms.RadioButton
    Me.pbLayout3CH = New System.Windows.Forms.PictureBox
    Me.rbLayout3BH = New System.Windows.Forms.RadioButton
    Me.pbLayout3BH = New System.Windows.Forms.PictureBox
    Me.rbLayout3AH = New System.Windows.Forms.RadioButton
    Me.pbLayout3AH = New System.Windows.Forms.PictureBox
    Me.TabPage4 = New System.Windows.Forms.TabPage
    Me.rbLayout3LH = New System.Windows.Forms.RadioButton
    Me.pbLayout3LH = New System.Windows.Forms.PictureBox
    Me.rbLayout3KH = New System.Windows.Forms.RadioButton
    Me.pbLayout3KH = New System.Windows.Forms.PictureBox
    Me.rbLayout3JH = New System.Windows.Forms.RadioButton
    Me.pbLayout3JH = New System.Windows.Forms.PictureBox
    Me.rbLayout3IH = New System.Windows.Forms.RadioButton
    Me.pbLayout3IH = New System.Windows.Forms.PictureBox
    Me.lbl3BSections = New System.Windows.Forms.Label
    Me.rbLayout3CV = New System.Windows.Forms.RadioButton
    Me.pbLayout3CV = New System.Windows.Forms.PictureBox
    Me.rbLayout3BV = New System.Windows.Forms.RadioButton
    Me.pbLayout3BV = New System.Windows.Forms.PictureBox
    Me.rbLayout3AV = New System.Windows.Forms.RadioButton
    Me.pbLayout3AV = New System.Windows.Forms.PictureBox
    Me.TabPage5 = New System.Windows.Forms.TabPage
    Me.lbl4Sections = New System.Windows.Forms.Label
    Me.rbLayout4BV = New System.Windows.Forms.RadioButton
    Me.pbLayout4BV = New System.Windows.Forms.PictureBox
    Me.rbLayout4BH = New System.Windows.Forms.RadioButton
    Me.pbLayout4BH = New System.Windows.Forms.PictureBox
    Me.rbLayout4AV = New System.Windows.Forms.RadioButton
    Me.rbLayout4AH = New System.Windows.Forms.RadioButton
    Me.pbLayout4AV = New System.Windows.Forms.PictureBox
    Me.pbLayout4AH = New System.Windows.Forms.PictureBox
    Me.SetBorder = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.pnlBorderColor = New System.Windows.Forms.Panel
    Me.pnlWhite = New System.Windows.Forms.Panel
    Me.pnlHolder = New System.Windows.Forms.Panel
    Me.btnBorderColor = New System.Windows.Forms.Button
    Me.Label15 = New System.Windows.Forms.Label
    Me.lblBorderThick = New System.Windows.Forms.Label
    Me.rbBorder40 = New System.Windows.Forms.RadioButton
    Me.rbBorder20 = New System.Windows.Forms.RadioButton
    Me.rbBorder10 = New System.Windows.Forms.RadioButton
    Me.rbBorder5 = New System.Windows.Forms.RadioButton
    Me.rbBorder0 = New System.Windows.Forms.RadioButton
    Me.SelectPanelToSetup = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.pbShowSelectedLayout = New System.Windows.Forms.PictureBox
    Me.rbSetupSectionD = New System.Windows.Forms.RadioButton
    Me.rbSetupSectionC = New System.Windows.Forms.RadioButton
    Me.rbSetupSectionB = New System.Windows.Forms.RadioButton
    Me.rbSetupSectionA = New System.Windows.Forms.RadioButton
    Me.SelectContentType = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.pnlContentSection = New System.Windows.Forms.Panel
    Me.lblContentSection = New System.Windows.Forms.Label
    Me.lblURLDesc2 = New System.Windows.Forms.Label
    Me.lblURLDesc1 = New System.Windows.Forms.Label
    Me.rbURL = New System.Windows.Forms.RadioButton
    Me.lblSelectTypeCustomH5 = New System.Windows.Forms.Label
    Me.lblSelectTypeCustomH4 = New System.Windows.Forms.Label
    Me.lblSelectTypeCustomH1 = New System.Windows.Forms.Label
    Me.lblSelectTypeTemplateH3 = New System.Windows.Forms.Label
    Me.lblSelectTypeTemplateH2 = New System.Windows.Forms.Label
    Me.lblSelectTypeTemplateH1 = New System.Windows.Forms.Label
    Me.rbCustom = New System.Windows.Forms.RadioButton
    Me.rbTemplate = New System.Windows.Forms.RadioButton
    Me.SelectTemplate1HFree = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblNoTemplatesAvailableHFree = New System.Windows.Forms.Label
    Me.lblCatSelectedHFree = New System.Windows.Forms.Label
    Me.lblTemplateCategorySelectedHFree = New System.Windows.Forms.Label
    Me.TemplateCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.DsTemplateCategoryDataSet = New ixsaVex.dsTemplateCategoryDataSet
    Me.lbTemplateCategoryHFree = New System.Windows.Forms.ListBox
    Me.TemplateNameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.DsTemplatesDataSet = New ixsaVex.dsTemplatesDataSet
    Me.SelectTemplate2HFree = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lbTemplateHFree = New System.Windows.Forms.ListBox
    Me.SelectTemplate1 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblSelectTemplate1Sec = New System.Windows.Forms.Label
    Me.lblNoTemplatesAvailableH = New System.Windows.Forms.Label
    Me.lblCatSelectedH = New System.Windows.Forms.Label
    Me.lblTemplateCategorySelected = New System.Windows.Forms.Label
    Me.lbTemplateCategory = New System.Windows.Forms.ListBox
    Me.SelectTemplate2 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblSelectTemplate2Sec = New System.Windows.Forms.Label
    Me.lbTemplate = New System.Windows.Forms.ListBox
    Me.SelectTemplate3 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblSelectTemplate3Sec = New System.Windows.Forms.Label
    Me.TemplateDesc3 = New System.Windows.Forms.Label
    Me.pbTemplate = New System.Windows.Forms.PictureBox
    Me.UploadGenLogo = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadGenLogoSec = New System.Windows.Forms.Label
    Me.btnGenLogo = New System.Windows.Forms.Button
    Me.pbGenLogo = New System.Windows.Forms.PictureBox
    Me.UploadGenPicture = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadGenPictureSec = New System.Windows.Forms.Label
    Me.btnGenPicture = New System.Windows.Forms.Button
    Me.pbGenPicture = New System.Windows.Forms.PictureBox
    Me.GenDescription = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.pnlGenHDescription = New System.Windows.Forms.Panel
    Me.lblGenDescriptionSec = New System.Windows.Forms.Label
    Me.tbGenWebsite = New System.Windows.Forms.TextBox
    Me.tbGenEmail = New System.Windows.Forms.TextBox
    Me.tbGenPhone = New System.Windows.Forms.TextBox
    Me.tbGenZip = New System.Windows.Forms.TextBox
    Me.tbGenState = New System.Windows.Forms.TextBox
    Me.tbGenCity = New System.Windows.Forms.TextBox
    Me.tbGenAdd2 = New System.Windows.Forms.TextBox
    Me.tbGenAdd1 = New System.Windows.Forms.TextBox
    Me.tbGenBizName = New System.Windows.Forms.TextBox
    Me.lblGenHBizName = New System.Windows.Forms.Label
    Me.lblGenHWebsite = New System.Windows.Forms.Label
    Me.lblGenHEmail = New System.Windows.Forms.Label
    Me.lblGenHPhone = New System.Windows.Forms.Label
    Me.lblGenHZip = New System.Windows.Forms.Label
    Me.lblGenHState = New System.Windows.Forms.Label
    Me.lblGenHCity = New System.Windows.Forms.Label
    Me.lblGenHAdd2 = New System.Windows.Forms.Label
    Me.lblGenHAdd1 = New System.Windows.Forms.Label
    Me.lblGenHContactInfo = New System.Windows.Forms.Label
    Me.tbGenDesc3 = New System.Windows.Forms.TextBox
    Me.tbGenDesc2 = New System.Windows.Forms.TextBox
    Me.tbGenDesc1 = New System.Windows.Forms.TextBox
    Me.lblGenHDesc3 = New System.Windows.Forms.Label
    Me.lblGenHDesc2 = New System.Windows.Forms.Label
    Me.lblGenHDesc1 = New System.Windows.Forms.Label
    Me.UploadImage1 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage1Sec = New System.Windows.Forms.Label
    Me.btnUploadImage1 = New System.Windows.Forms.Button
    Me.pbUploadImage1 = New System.Windows.Forms.PictureBox
    Me.AddInfo1 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem1Line3Chars = New System.Windows.Forms.Label
    Me.lblItem1Line2Chars = New System.Windows.Forms.Label
    Me.lblItem1Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars1H = New System.Windows.Forms.Label
    Me.lblAddInfo1Sec = New System.Windows.Forms.Label
    Me.tbPageTitle1 = New System.Windows.Forms.TextBox
    Me.lblPageTitle1H = New System.Windows.Forms.Label
    Me.tbItem1Line3 = New System.Windows.Forms.TextBox
    Me.tbItem1Line2 = New System.Windows.Forms.TextBox
    Me.tbItem1Line1 = New System.Windows.Forms.TextBox
    Me.lblItem1Line3 = New System.Windows.Forms.Label
    Me.lblItem1Line2 = New System.Windows.Forms.Label
    Me.lblItem1Line1 = New System.Windows.Forms.Label
    Me.UploadImage2 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage2Sec = New System.Windows.Forms.Label
    Me.btnUploadImage2 = New System.Windows.Forms.Button
    Me.pbUploadImage2 = New System.Windows.Forms.PictureBox
    Me.AddInfo2 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem2Line3Chars = New System.Windows.Forms.Label
    Me.lblItem2Line2Chars = New System.Windows.Forms.Label
    Me.lblItem2Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars2H = New System.Windows.Forms.Label
    Me.lblAddInfo2Sec = New System.Windows.Forms.Label
    Me.tbPageTitle2 = New System.Windows.Forms.TextBox
    Me.lblPageTitle2H = New System.Windows.Forms.Label
    Me.tbItem2Line3 = New System.Windows.Forms.TextBox
    Me.tbItem2Line2 = New System.Windows.Forms.TextBox
    Me.tbItem2Line1 = New System.Windows.Forms.TextBox
    Me.lblItem2Line3 = New System.Windows.Forms.Label
    Me.lblItem2Line2 = New System.Windows.Forms.Label
    Me.lblItem2Line1 = New System.Windows.Forms.Label
    Me.UploadImage3 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage3Sec = New System.Windows.Forms.Label
    Me.btnUploadImage3 = New System.Windows.Forms.Button
    Me.pbUploadImage3 = New System.Windows.Forms.PictureBox
    Me.AddInfo3 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem3Line3Chars = New System.Windows.Forms.Label
    Me.lblItem3Line2Chars = New System.Windows.Forms.Label
    Me.lblItem3Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars3H = New System.Windows.Forms.Label
    Me.lblAddInfo3Sec = New System.Windows.Forms.Label
    Me.tbPageTitle3 = New System.Windows.Forms.TextBox
    Me.lblPageTitle3H = New System.Windows.Forms.Label
    Me.tbItem3Line3 = New System.Windows.Forms.TextBox
    Me.tbItem3Line2 = New System.Windows.Forms.TextBox
    Me.tbItem3Line1 = New System.Windows.Forms.TextBox
    Me.lblItem3Line3 = New System.Windows.Forms.Label
    Me.lblItem3Line2 = New System.Windows.Forms.Label
    Me.lblItem3Line1 = New System.Windows.Forms.Label
    Me.UploadImage4 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage4Sec = New System.Windows.Forms.Label
    Me.btnUploadImage4 = New System.Windows.Forms.Button
    Me.pbUploadImage4 = New System.Windows.Forms.PictureBox
    Me.AddInfo4 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem4Line3Chars = New System.Windows.Forms.Label
    Me.lblItem4Line2Chars = New System.Windows.Forms.Label
    Me.lblItem4Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars4H = New System.Windows.Forms.Label
    Me.lblAddInfo4Sec = New System.Windows.Forms.Label
    Me.tbPageTitle4 = New System.Windows.Forms.TextBox
    Me.lblPageTitle4H = New System.Windows.Forms.Label
    Me.tbItem4Line3 = New System.Windows.Forms.TextBox
    Me.tbItem4Line2 = New System.Windows.Forms.TextBox
    Me.tbItem4Line1 = New System.Windows.Forms.TextBox
    Me.lblItem4Line3 = New System.Windows.Forms.Label
    Me.lblItem4Line2 = New System.Windows.Forms.Label
    Me.lblItem4Line1 = New System.Windows.Forms.Label
    Me.UploadImage5 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage5Sec = New System.Windows.Forms.Label
    Me.btnUploadImage5 = New System.Windows.Forms.Button
    Me.pbUploadImage5 = New System.Windows.Forms.PictureBox
    Me.AddInfo5 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem5Line3Chars = New System.Windows.Forms.Label
    Me.lblItem5Line2Chars = New System.Windows.Forms.Label
    Me.lblItem5Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars5H = New System.Windows.Forms.Label
    Me.lblAddInfo5Sec = New System.Windows.Forms.Label
    Me.tbPageTitle5 = New System.Windows.Forms.TextBox
    Me.lblPageTitle5H = New System.Windows.Forms.Label
    Me.tbItem5Line3 = New System.Windows.Forms.TextBox
    Me.tbItem5Line2 = New System.Windows.Forms.TextBox
    Me.tbItem5Line1 = New System.Windows.Forms.TextBox
    Me.lblItem5Line3 = New System.Windows.Forms.Label
    Me.lblItem5Line2 = New System.Windows.Forms.Label
    Me.lblItem5Line1 = New System.Windows.Forms.Label
    Me.UploadImage6 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage6Sec = New System.Windows.Forms.Label
    Me.btnUploadImage6 = New System.Windows.Forms.Button
    Me.pbUploadImage6 = New System.Windows.Forms.PictureBox
    Me.AddInfo6 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem6Line3Chars = New System.Windows.Forms.Label
    Me.lblItem6Line2Chars = New System.Windows.Forms.Label
    Me.lblItem6Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars6H = New System.Windows.Forms.Label
    Me.lblAddInfo6Sec = New System.Windows.Forms.Label
    Me.tbPageTitle6 = New System.Windows.Forms.TextBox
    Me.lblPageTitle6H = New System.Windows.Forms.Label
    Me.tbItem6Line3 = New System.Windows.Forms.TextBox
    Me.tbItem6Line2 = New System.Windows.Forms.TextBox
    Me.tbItem6Line1 = New System.Windows.Forms.TextBox
    Me.lblItem6Line3 = New System.Windows.Forms.Label
    Me.lblItem6Line2 = New System.Windows.Forms.Label
    Me.lblItem6Line1 = New System.Windows.Forms.Label
    Me.UploadImage7 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage7Sec = New System.Windows.Forms.Label
    Me.btnUploadImage7 = New System.Windows.Forms.Button
    Me.pbUploadImage7 = New System.Windows.Forms.PictureBox
    Me.AddInfo7 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem7Line3Chars = New System.Windows.Forms.Label
    Me.lblItem7Line2Chars = New System.Windows.Forms.Label
    Me.lblItem7Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars7H = New System.Windows.Forms.Label
    Me.lblAddInfo7Sec = New System.Windows.Forms.Label
    Me.tbPageTitle7 = New System.Windows.Forms.TextBox
    Me.lblPageTitle7H = New System.Windows.Forms.Label
    Me.tbItem7Line3 = New System.Windows.Forms.TextBox
    Me.tbItem7Line2 = New System.Windows.Forms.TextBox
    Me.tbItem7Line1 = New System.Windows.Forms.TextBox
    Me.lblItem7Line3 = New System.Windows.Forms.Label
    Me.lblItem7Line2 = New System.Windows.Forms.Label
    Me.lblItem7Line1 = New System.Windows.Forms.Label
    Me.UploadImage8 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage8Sec = New System.Windows.Forms.Label
    Me.btnUploadImage8 = New System.Windows.Forms.Button
    Me.pbUploadImage8 = New System.Windows.Forms.PictureBox
    Me.AddInfo8 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem8Line3Chars = New System.Windows.Forms.Label
    Me.lblItem8Line2Chars = New System.Windows.Forms.Label
    Me.lblItem8Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars8H = New System.Windows.Forms.Label
    Me.lblAddInfo8Sec = New System.Windows.Forms.Label
    Me.tbPageTitle8 = New System.Windows.Forms.TextBox
    Me.lblPageTitle8H = New System.Windows.Forms.Label
    Me.tbItem8Line3 = New System.Windows.Forms.TextBox
    Me.tbItem8Line2 = New System.Windows.Forms.TextBox
    Me.tbItem8Line1 = New System.Windows.Forms.TextBox
    Me.lblItem8Line3 = New System.Windows.Forms.Label
    Me.lblItem8Line2 = New System.Windows.Forms.Label
    Me.lblItem8Line1 = New System.Windows.Forms.Label
    Me.UploadImage9 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage9Sec = New System.Windows.Forms.Label
    Me.btnUploadImage9 = New System.Windows.Forms.Button
    Me.pbUploadImage9 = New System.Windows.Forms.PictureBox
    Me.AddInfo9 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem9Line3Chars = New System.Windows.Forms.Label
    Me.lblItem9Line2Chars = New System.Windows.Forms.Label
    Me.lblItem9Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars9H = New System.Windows.Forms.Label
    Me.lblAddInfo9Sec = New System.Windows.Forms.Label
    Me.tbPageTitle9 = New System.Windows.Forms.TextBox
    Me.lblPageTitle9H = New System.Windows.Forms.Label
    Me.tbItem9Line3 = New System.Windows.Forms.TextBox
    Me.tbItem9Line2 = New System.Windows.Forms.TextBox
    Me.tbItem9Line1 = New System.Windows.Forms.TextBox
    Me.lblItem9Line3 = New System.Windows.Forms.Label
    Me.lblItem9Line2 = New System.Windows.Forms.Label
    Me.lblItem9Line1 = New System.Windows.Forms.Label
    Me.UploadImage10 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadImage10Sec = New System.Windows.Forms.Label
    Me.btnUploadImage10 = New System.Windows.Forms.Button
    Me.pbUploadImage10 = New System.Windows.Forms.PictureBox
    Me.AddInfo10 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblItem10Line3Chars = New System.Windows.Forms.Label
    Me.lblItem10Line2Chars = New System.Windows.Forms.Label
    Me.lblItem10Line1Chars = New System.Windows.Forms.Label
    Me.lblPageTitleChars10H = New System.Windows.Forms.Label
    Me.lblAddInfo10Sec = New System.Windows.Forms.Label
    Me.tbPageTitle10 = New System.Windows.Forms.TextBox
    Me.lblPageTitle10H = New System.Windows.Forms.Label
    Me.tbItem10Line3 = New System.Windows.Forms.TextBox
    Me.tbItem10Line2 = New System.Windows.Forms.TextBox
    Me.tbItem10Line1 = New System.Windows.Forms.TextBox
    Me.lblItem10Line3 = New System.Windows.Forms.Label
    Me.lblItem10Line2 = New System.Windows.Forms.Label
    Me.lblItem10Line1 = New System.Windows.Forms.Label
    Me.AddAudio = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblAddAudioSec = New System.Windows.Forms.Label
    Me.btnAddAudio = New System.Windows.Forms.Button
    Me.UploadCustomContent = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblUploadCustomContentSec = New System.Windows.Forms.Label
    Me.btnUploadCustomContent = New System.Windows.Forms.Button
    Me.AddURL = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.lblExample = New System.Windows.Forms.Label
    Me.tbURL = New System.Windows.Forms.TextBox
    Me.lblURL = New System.Windows.Forms.Label
    Me.lblAddURLSec = New System.Windows.Forms.Label
    Me.ProceedToNextPanel = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.rbDONE = New System.Windows.Forms.RadioButton
    Me.lblPanelDStatus = New System.Windows.Forms.Label
    Me.lblPanelCStatus = New System.Windows.Forms.Label
    Me.lblPanelBStatus = New System.Windows.Forms.Label
    Me.lblPanelAStatus = New System.Windows.Forms.Label
    Me.pbNextPanel = New System.Windows.Forms.PictureBox
    Me.rbNextPanelD = New System.Windows.Forms.RadioButton
    Me.rbNextPanelC = New System.Windows.Forms.RadioButton
    Me.rbNextPanelB = New System.Windows.Forms.RadioButton
    Me.rbNextPanelA = New System.Windows.Forms.RadioButton
    Me.WizFinish = New KellermanSoftware.ThemedWizard.CompletionPage
    Me.epValidation = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.TemplateCategoryTableAdapter = New ixsaVex.dsTemplateCategoryDataSetTableAdapters.TemplateCategoryTableAdapter
    Me.TemplatesTableAdapter = New ixsaVex.dsTemplatesDataSetTableAdapters.TemplatesTableAdapter
    Me.InteriorPage1 = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.ListBox1 = New System.Windows.Forms.ListBox
    Me.Label6 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.ListBox2 = New System.Windows.Forms.ListBox
    Me.SelectType_SB = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.RadioButton1 = New System.Windows.Forms.RadioButton
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.Label11 = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.Label13 = New System.Windows.Forms.Label
    Me.Label14 = New System.Windows.Forms.Label
    Me.RadioButton2 = New System.Windows.Forms.RadioButton
    Me.RadioButton3 = New System.Windows.Forms.RadioButton
    Me.SelectType_SC = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.SelectType_SD = New KellermanSoftware.ThemedWizard.InteriorPage
    Me.dlgColor = New System.Windows.Forms.ColorDialog
    Me.ContentTitle.SuspendLayout()
    Me.SelectLayout.SuspendLayout()
    Me.tbLayoutSelection.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    CType(Me.pbLayout1AV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout1AH, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage2.SuspendLayout()
    CType(Me.pbLayout2FH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout2EH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout2DH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout2CH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout2BH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout2AV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout2AH, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage3.SuspendLayout()
    CType(Me.pbLayout3HH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3GH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3FH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3EH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3DH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3CH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3BH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3AH, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage4.SuspendLayout()
    CType(Me.pbLayout3LH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3KH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3JH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3IH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3CV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3BV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout3AV, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage5.SuspendLayout()
    CType(Me.pbLayout4BV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout4BH, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout4AV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbLayout4AH, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SetBorder.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.pnlBorderColor.SuspendLayout()
    Me.pnlWhite.SuspendLayout()
    Me.pnlHolder.SuspendLayout()
    Me.SelectPanelToSetup.SuspendLayout()
    CType(Me.pbShowSelectedLayout, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SelectContentType.SuspendLayout()
    Me.pnlContentSection.SuspendLayout()
    Me.SelectTemplate1HFree.SuspendLayout()
    CType(Me.TemplateCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DsTemplateCategoryDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TemplateNameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DsTemplatesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SelectTemplate2HFree.SuspendLayout()
    Me.SelectTemplate1.SuspendLayout()
    Me.SelectTemplate2.SuspendLayout()
    Me.SelectTemplate3.SuspendLayout()
    CType(Me.pbTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UploadGenLogo.SuspendLayout()
    CType(Me.pbGenLogo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UploadGenPicture.SuspendLayout()
    CType(Me.pbGenPicture, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GenDescription.SuspendLayout()
    Me.pnlGenHDescription.SuspendLayout()
    Me.UploadImage1.SuspendLayout()
    CType(Me.pbUploadImage1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo1.SuspendLayout()
    Me.UploadImage2.SuspendLayout()
    CType(Me.pbUploadImage2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo2.SuspendLayout()
    Me.UploadImage3.SuspendLayout()
    CType(Me.pbUploadImage3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo3.SuspendLayout()
    Me.UploadImage4.SuspendLayout()
    CType(Me.pbUploadImage4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo4.SuspendLayout()
    Me.UploadImage5.SuspendLayout()
    CType(Me.pbUploadImage5, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo5.SuspendLayout()
    Me.UploadImage6.SuspendLayout()
    CType(Me.pbUploadImage6, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo6.SuspendLayout()
    Me.UploadImage7.SuspendLayout()
    CType(Me.pbUploadImage7, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo7.SuspendLayout()
    Me.UploadImage8.SuspendLayout()
    CType(Me.pbUploadImage8, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo8.SuspendLayout()
    Me.UploadImage9.SuspendLayout()
    CType(Me.pbUploadImage9, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo9.SuspendLayout()
    Me.UploadImage10.SuspendLayout()
    CType(Me.pbUploadImage10, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.AddInfo10.SuspendLayout()
    Me.AddAudio.SuspendLayout()
    Me.UploadCustomContent.SuspendLayout()
    Me.AddURL.SuspendLayout()
    Me.ProceedToNextPanel.SuspendLayout()
    CType(Me.pbNextPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.epValidation, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SelectType_SB.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'WizAddContent
    '
    Me.WizAddContent.Dock = System.Windows.Forms.DockStyle.Fill
    Me.WizAddContent.FinishButtonEnabled = True
    Me.WizAddContent.Location = New System.Drawing.Point(0, 0)
    Me.WizAddContent.Name = "WizAddContent"
    Me.WizAddContent.SeparateFinishButton = True
    Me.WizAddContent.Size = New System.Drawing.Size(560, 422)
    Me.WizAddContent.WizardPages.Add(Me.WizWelcomePage)
    Me.WizAddContent.WizardPages.Add(Me.ContentTitle)
    Me.WizAddContent.WizardPages.Add(Me.SelectLayout)
    Me.WizAddContent.WizardPages.Add(Me.SetBorder)
    Me.WizAddContent.WizardPages.Add(Me.SelectPanelToSetup)
    Me.WizAddContent.WizardPages.Add(Me.SelectContentType)
    Me.WizAddContent.WizardPages.Add(Me.SelectTemplate1HFree)
    Me.WizAddContent.WizardPages.Add(Me.SelectTemplate2HFree)
    Me.WizAddContent.WizardPages.Add(Me.SelectTemplate1)
    Me.WizAddContent.WizardPages.Add(Me.SelectTemplate2)
    Me.WizAddContent.WizardPages.Add(Me.SelectTemplate3)
    Me.WizAddContent.WizardPages.Add(Me.UploadGenLogo)
    Me.WizAddContent.WizardPages.Add(Me.UploadGenPicture)
    Me.WizAddContent.WizardPages.Add(Me.GenDescription)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage1)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo1)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage2)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo2)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage3)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo3)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage4)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo4)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage5)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo5)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage6)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo6)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage7)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo7)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage8)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo8)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage9)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo9)
    Me.WizAddContent.WizardPages.Add(Me.UploadImage10)
    Me.WizAddContent.WizardPages.Add(Me.AddInfo10)
    Me.WizAddContent.WizardPages.Add(Me.AddAudio)
    Me.WizAddContent.WizardPages.Add(Me.UploadCustomContent)
    Me.WizAddContent.WizardPages.Add(Me.AddURL)
    Me.WizAddContent.WizardPages.Add(Me.ProceedToNextPanel)
    Me.WizAddContent.WizardPages.Add(Me.WizFinish)
    '
    'WizWelcomePage
    '
    Me.WizWelcomePage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.WizWelcomePage.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.WizWelcomePage.Icon = CType(resources.GetObject("WizWelcomePage.Icon"), System.Drawing.Image)
    Me.WizWelcomePage.LeftPanelBackgroundImage = CType(resources.GetObject("WizWelcomePage.LeftPanelBackgroundImage"), System.Drawing.Image)
    Me.WizWelcomePage.Name = "WizWelcomePage"
    Me.WizWelcomePage.Subtitle = "This wizard will assist you in adding content for shceduling and display."
    Me.WizWelcomePage.Title = "Add Content Wizard"
    Me.WizWelcomePage.WizardColor = System.Drawing.SystemColors.ControlText
    '
    'ContentTitle
    '
    Me.ContentTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.ContentTitle.Controls.Add(Me.tbTitle)
    Me.ContentTitle.Controls.Add(Me.lblTitle)
    Me.ContentTitle.HeaderPanelBackgroundImage = CType(resources.GetObject("ContentTitle.HeaderPanelBackgroundImage"), System.Drawing.Image)
    Me.ContentTitle.Icon = CType(resources.GetObject("ContentTitle.Icon"), System.Drawing.Image)
    Me.ContentTitle.Name = "ContentTitle"
    Me.ContentTitle.Subtitle = "Title and description for this content"
    Me.ContentTitle.Title = "Content Title and Description"
    Me.ContentTitle.WizardColor = System.Drawing.Color.Black
    '
    'tbTitle
    '
    Me.tbTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tbTitle.Location = New System.Drawing.Point(175, 212)
    Me.tbTitle.MaxLength = 50
    Me.tbTitle.Name = "tbTitle"
    Me.tbTitle.Size = New System.Drawing.Size(250, 21)
    Me.tbTitle.TabIndex = 3
    '
    'lblTitle
    '
    Me.lblTitle.AutoSize = True
    Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTitle.Location = New System.Drawing.Point(135, 215)
    Me.lblTitle.Name = "lblTitle"
    Me.lblTitle.Size = New System.Drawing.Size(35, 15)
    Me.lblTitle.TabIndex = 1
    Me.lblTitle.Text = "Title"
    '
    'SelectLayout
    '
    Me.SelectLayout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.SelectLayout.Controls.Add(Me.tbLayoutSelection)
    Me.SelectLayout.HeaderPanelBackgroundImage = CType(resources.GetObject("SelectLayout.HeaderPanelBackgroundImage"), System.Drawing.Image)
    Me.SelectLayout.Icon = CType(resources.GetObject("SelectLayout.Icon"), System.Drawing.Image)
    Me.SelectLayout.Name = "SelectLayout"
    Me.SelectLayout.Subtitle = "Select from 1, 2, 3 and 4 section layouts"
    Me.SelectLayout.Title = "Select Layout Type"
    Me.SelectLayout.WizardColor = System.Drawing.Color.Black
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
    Me.tbLayoutSelection.TabIndex = 1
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
    InitializeComponentPart2()
    InitializeComponentPart3()
    InitializeComponentPart4()
    InitializeComponentPart5()
    InitializeComponentPart6()
    End Sub
End Class
