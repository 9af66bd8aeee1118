Partial Class EditContentEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditContentEdit))
        Me.WizardEditContent = New KellermanSoftware.ThemedWizard.Wizard
        Me.WizWelcomePage = New KellermanSoftware.ThemedWizard.WelcomePage
        Me.ContentTitle = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.tbTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.SelectLayout = New KellermanSoftware.ThemedWizard.InteriorPage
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
        Me.TemplatesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.btnGenHLogo = New System.Windows.Forms.Button
        Me.pbGenLogo = New System.Windows.Forms.PictureBox
        Me.UploadGenPicture = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadGenPictureSec = New System.Windows.Forms.Label
        Me.btnGenHPicture = New System.Windows.Forms.Button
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
        Me.btnUploadImage1H = New System.Windows.Forms.Button
        Me.pbUploadImage1 = New System.Windows.Forms.PictureBox
        Me.AddInfo1 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem1Line3Chars = New System.Windows.Forms.Label
        Me.lblItem1Line2Chars = New System.Windows.Forms.Label
        Me.lblItem1Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars1H = New System.Windows.Forms.Label
        Me.tbPageTitle1 = New System.Windows.Forms.TextBox
        Me.lblPageTitle1H = New System.Windows.Forms.Label
        Me.tbItem1Line3 = New System.Windows.Forms.TextBox
        Me.tbItem1Line2 = New System.Windows.Forms.TextBox
        Me.tbItem1Line1 = New System.Windows.Forms.TextBox
        Me.lblItem1Line3 = New System.Windows.Forms.Label
        Me.lblItem1Line2 = New System.Windows.Forms.Label
        Me.lblItem1Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo1Sec = New System.Windows.Forms.Label
        Me.UploadImage2 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage2Sec = New System.Windows.Forms.Label
        Me.btnUploadImage2H = New System.Windows.Forms.Button
        Me.pbUploadImage2 = New System.Windows.Forms.PictureBox
        Me.AddInfo2 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem2Line3Chars = New System.Windows.Forms.Label
        Me.lblItem2Line2Chars = New System.Windows.Forms.Label
        Me.lblItem2Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars2H = New System.Windows.Forms.Label
        Me.tbPageTitle2 = New System.Windows.Forms.TextBox
        Me.lblPageTitle2H = New System.Windows.Forms.Label
        Me.tbItem2Line3 = New System.Windows.Forms.TextBox
        Me.tbItem2Line2 = New System.Windows.Forms.TextBox
        Me.tbItem2Line1 = New System.Windows.Forms.TextBox
        Me.lblItem2Line3 = New System.Windows.Forms.Label
        Me.lblItem2Line2 = New System.Windows.Forms.Label
        Me.lblItem2Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo2Sec = New System.Windows.Forms.Label
        Me.UploadImage3 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage3Sec = New System.Windows.Forms.Label
        Me.btnUploadImage3H = New System.Windows.Forms.Button
        Me.pbUploadImage3 = New System.Windows.Forms.PictureBox
        Me.AddInfo3 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem3Line3Chars = New System.Windows.Forms.Label
        Me.lblItem3Line2Chars = New System.Windows.Forms.Label
        Me.lblItem3Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars3H = New System.Windows.Forms.Label
        Me.tbPageTitle3 = New System.Windows.Forms.TextBox
        Me.lblPageTitle3H = New System.Windows.Forms.Label
        Me.tbItem3Line3 = New System.Windows.Forms.TextBox
        Me.tbItem3Line2 = New System.Windows.Forms.TextBox
        Me.tbItem3Line1 = New System.Windows.Forms.TextBox
        Me.lblItem3Line3 = New System.Windows.Forms.Label
        Me.lblItem3Line2 = New System.Windows.Forms.Label
        Me.lblItem3Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo3Sec = New System.Windows.Forms.Label
        Me.UploadImage4 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage4Sec = New System.Windows.Forms.Label
        Me.btnUploadImage4H = New System.Windows.Forms.Button
        Me.pbUploadImage4 = New System.Windows.Forms.PictureBox
        Me.AddInfo4 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem4Line3Chars = New System.Windows.Forms.Label
        Me.lblItem4Line2Chars = New System.Windows.Forms.Label
        Me.lblItem4Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars4H = New System.Windows.Forms.Label
        Me.tbPageTitle4 = New System.Windows.Forms.TextBox
        Me.lblPageTitle4H = New System.Windows.Forms.Label
        Me.tbItem4Line3 = New System.Windows.Forms.TextBox
        Me.tbItem4Line2 = New System.Windows.Forms.TextBox
        Me.tbItem4Line1 = New System.Windows.Forms.TextBox
        Me.lblItem4Line3 = New System.Windows.Forms.Label
        Me.lblItem4Line2 = New System.Windows.Forms.Label
        Me.lblItem4Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo4Sec = New System.Windows.Forms.Label
        Me.UploadImage5 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage5Sec = New System.Windows.Forms.Label
        Me.btnUploadImage5H = New System.Windows.Forms.Button
        Me.pbUploadImage5 = New System.Windows.Forms.PictureBox
        Me.AddInfo5 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem5Line3Chars = New System.Windows.Forms.Label
        Me.lblItem5Line2Chars = New System.Windows.Forms.Label
        Me.lblItem5Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars5H = New System.Windows.Forms.Label
        Me.tbPageTitle5 = New System.Windows.Forms.TextBox
        Me.lblPageTitle5H = New System.Windows.Forms.Label
        Me.tbItem5Line3 = New System.Windows.Forms.TextBox
        Me.tbItem5Line2 = New System.Windows.Forms.TextBox
        Me.tbItem5Line1 = New System.Windows.Forms.TextBox
        Me.lblItem5Line3 = New System.Windows.Forms.Label
        Me.lblItem5Line2 = New System.Windows.Forms.Label
        Me.lblItem5Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo5Sec = New System.Windows.Forms.Label
        Me.UploadImage6 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage6Sec = New System.Windows.Forms.Label
        Me.btnUploadImage6H = New System.Windows.Forms.Button
        Me.pbUploadImage6 = New System.Windows.Forms.PictureBox
        Me.AddInfo6 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem6Line3Chars = New System.Windows.Forms.Label
        Me.lblItem6Line2Chars = New System.Windows.Forms.Label
        Me.lblItem6Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars6H = New System.Windows.Forms.Label
        Me.tbPageTitle6 = New System.Windows.Forms.TextBox
        Me.lblPageTitle6H = New System.Windows.Forms.Label
        Me.tbItem6Line3 = New System.Windows.Forms.TextBox
        Me.tbItem6Line2 = New System.Windows.Forms.TextBox
        Me.tbItem6Line1 = New System.Windows.Forms.TextBox
        Me.lblItem6Line3 = New System.Windows.Forms.Label
        Me.lblItem6Line2 = New System.Windows.Forms.Label
        Me.lblItem6Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo6Sec = New System.Windows.Forms.Label
        Me.UploadImage7 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage7Sec = New System.Windows.Forms.Label
        Me.btnUploadImage7H = New System.Windows.Forms.Button
        Me.pbUploadImage7 = New System.Windows.Forms.PictureBox
        Me.AddInfo7 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem7Line3Chars = New System.Windows.Forms.Label
        Me.lblItem7Line2Chars = New System.Windows.Forms.Label
        Me.lblItem7Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars7H = New System.Windows.Forms.Label
        Me.tbPageTitle7 = New System.Windows.Forms.TextBox
        Me.lblPageTitle7H = New System.Windows.Forms.Label
        Me.tbItem7Line3 = New System.Windows.Forms.TextBox
        Me.tbItem7Line2 = New System.Windows.Forms.TextBox
        Me.tbItem7Line1 = New System.Windows.Forms.TextBox
        Me.lblItem7Line3 = New System.Windows.Forms.Label
        Me.lblItem7Line2 = New System.Windows.Forms.Label
        Me.lblItem7Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo7Sec = New System.Windows.Forms.Label
        Me.UploadImage8 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage8Sec = New System.Windows.Forms.Label
        Me.btnUploadImage8H = New System.Windows.Forms.Button
        Me.pbUploadImage8 = New System.Windows.Forms.PictureBox
        Me.AddInfo8 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem8Line3Chars = New System.Windows.Forms.Label
        Me.lblItem8Line2Chars = New System.Windows.Forms.Label
        Me.lblItem8Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars8H = New System.Windows.Forms.Label
        Me.tbPageTitle8 = New System.Windows.Forms.TextBox
        Me.lblPageTitle8H = New System.Windows.Forms.Label
        Me.tbItem8Line3 = New System.Windows.Forms.TextBox
        Me.tbItem8Line2 = New System.Windows.Forms.TextBox
        Me.tbItem8Line1 = New System.Windows.Forms.TextBox
        Me.lblItem8Line3 = New System.Windows.Forms.Label
        Me.lblItem8Line2 = New System.Windows.Forms.Label
        Me.lblItem8Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo8Sec = New System.Windows.Forms.Label
        Me.UploadImage9 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage9Sec = New System.Windows.Forms.Label
        Me.btnUploadImage9H = New System.Windows.Forms.Button
        Me.pbUploadImage9 = New System.Windows.Forms.PictureBox
        Me.AddInfo9 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem9Line3Chars = New System.Windows.Forms.Label
        Me.lblItem9Line2Chars = New System.Windows.Forms.Label
        Me.lblItem9Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars9H = New System.Windows.Forms.Label
        Me.tbPageTitle9 = New System.Windows.Forms.TextBox
        Me.lblPageTitle9H = New System.Windows.Forms.Label
        Me.tbItem9Line3 = New System.Windows.Forms.TextBox
        Me.tbItem9Line2 = New System.Windows.Forms.TextBox
        Me.tbItem9Line1 = New System.Windows.Forms.TextBox
        Me.lblItem9Line3 = New System.Windows.Forms.Label
        Me.lblItem9Line2 = New System.Windows.Forms.Label
        Me.lblItem9Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo9Sec = New System.Windows.Forms.Label
        Me.UploadImage10 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadImage10Sec = New System.Windows.Forms.Label
        Me.btnUploadImage10H = New System.Windows.Forms.Button
        Me.pbUploadImage10 = New System.Windows.Forms.PictureBox
        Me.AddInfo10 = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblItem10Line3Chars = New System.Windows.Forms.Label
        Me.lblItem10Line2Chars = New System.Windows.Forms.Label
        Me.lblItem10Line1Chars = New System.Windows.Forms.Label
        Me.lblPageTitleChars10H = New System.Windows.Forms.Label
        Me.tbPageTitle10 = New System.Windows.Forms.TextBox
        Me.lblPageTitle10H = New System.Windows.Forms.Label
        Me.tbItem10Line3 = New System.Windows.Forms.TextBox
        Me.tbItem10Line2 = New System.Windows.Forms.TextBox
        Me.tbItem10Line1 = New System.Windows.Forms.TextBox
        Me.lblItem10Line3 = New System.Windows.Forms.Label
        Me.lblItem10Line2 = New System.Windows.Forms.Label
        Me.lblItem10Line1 = New System.Windows.Forms.Label
        Me.lblAddInfo10Sec = New System.Windows.Forms.Label
        Me.AddAudio = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblAddAudioSec = New System.Windows.Forms.Label
        Me.btnAddAudio = New System.Windows.Forms.Button
        Me.UploadCustomContent = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.lblUploadCustomContentSec = New System.Windows.Forms.Label
        Me.btnUploadCustomContentH = New System.Windows.Forms.Button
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
        Me.dlgColor = New System.Windows.Forms.ColorDialog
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
        Me.ContentTitle.SuspendLayout()
        Me.SelectLayout.SuspendLayout()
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
        CType(Me.TemplatesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'WizardEditContent
        '
        Me.WizardEditContent.FinishButtonEnabled = True
        Me.WizardEditContent.Location = New System.Drawing.Point(0, 0)
        Me.WizardEditContent.Name = "WizardEditContent"
        Me.WizardEditContent.SeparateFinishButton = True
        Me.WizardEditContent.Size = New System.Drawing.Size(560, 424)
        Me.WizardEditContent.WizardPages.Add(Me.WizWelcomePage)
        Me.WizardEditContent.WizardPages.Add(Me.ContentTitle)
        Me.WizardEditContent.WizardPages.Add(Me.SelectLayout)
        Me.WizardEditContent.WizardPages.Add(Me.SetBorder)
        Me.WizardEditContent.WizardPages.Add(Me.SelectPanelToSetup)
        Me.WizardEditContent.WizardPages.Add(Me.SelectContentType)
        Me.WizardEditContent.WizardPages.Add(Me.SelectTemplate1HFree)
        Me.WizardEditContent.WizardPages.Add(Me.SelectTemplate2HFree)
        Me.WizardEditContent.WizardPages.Add(Me.SelectTemplate1)
        Me.WizardEditContent.WizardPages.Add(Me.SelectTemplate2)
        Me.WizardEditContent.WizardPages.Add(Me.SelectTemplate3)
        Me.WizardEditContent.WizardPages.Add(Me.UploadGenLogo)
        Me.WizardEditContent.WizardPages.Add(Me.UploadGenPicture)
        Me.WizardEditContent.WizardPages.Add(Me.GenDescription)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage1)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo1)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage2)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo2)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage3)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo3)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage4)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo4)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage5)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo5)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage6)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo6)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage7)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo7)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage8)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo8)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage9)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo9)
        Me.WizardEditContent.WizardPages.Add(Me.UploadImage10)
        Me.WizardEditContent.WizardPages.Add(Me.AddInfo10)
        Me.WizardEditContent.WizardPages.Add(Me.AddAudio)
        Me.WizardEditContent.WizardPages.Add(Me.UploadCustomContent)
        Me.WizardEditContent.WizardPages.Add(Me.AddURL)
        Me.WizardEditContent.WizardPages.Add(Me.ProceedToNextPanel)
        Me.WizardEditContent.WizardPages.Add(Me.WizFinish)
        '
        'WizWelcomePage
        '
        Me.WizWelcomePage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WizWelcomePage.Icon = CType(resources.GetObject("WizWelcomePage.Icon"), System.Drawing.Image)
        Me.WizWelcomePage.LeftPanelBackgroundImage = CType(resources.GetObject("WizWelcomePage.LeftPanelBackgroundImage"), System.Drawing.Image)
        Me.WizWelcomePage.Name = "WizWelcomePage"
        Me.WizWelcomePage.Subtitle = "This wizard will provide step-by-step assistance to edit your content"
        Me.WizWelcomePage.Title = "Edit Content Wizard"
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
        Me.ContentTitle.WizardColor = System.Drawing.Color.White
        '
        'tbTitle
        '
        Me.tbTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTitle.Location = New System.Drawing.Point(175, 212)
        Me.tbTitle.MaxLength = 50
        Me.tbTitle.Name = "tbTitle"
        Me.tbTitle.Size = New System.Drawing.Size(250, 21)
        Me.tbTitle.TabIndex = 7
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(135, 215)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(35, 15)
        Me.lblTitle.TabIndex = 5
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
        Me.SelectLayout.WizardColor = System.Drawing.Color.White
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
        Me.SetBorder.WizardColor = System.Drawing.Color.White
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlBorderColor)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(0, 0)
        Me.Panel2.TabIndex = 2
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
        Me.rbBorder10.Location = New System.Drawing.Point(199, 43)
        Me.rbBorder10.Name = "rbBorder10"
        Me.rbBorder10.Size = New System.Drawing.Size(62, 17)
        Me.rbBorder10.TabIndex = 17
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
        Me.SelectPanelToSetup.WizardColor = System.Drawing.Color.White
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
        Me.rbSetupSectionD.Size = New System.Drawing.Size(116, 19)
        Me.rbSetupSectionD.TabIndex = 14
        Me.rbSetupSectionD.TabStop = True
        Me.rbSetupSectionD.Text = "Edit Section D"
        Me.rbSetupSectionD.UseVisualStyleBackColor = True
        '
        'rbSetupSectionC
        '
        Me.rbSetupSectionC.AutoSize = True
        Me.rbSetupSectionC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSetupSectionC.Location = New System.Drawing.Point(316, 241)
        Me.rbSetupSectionC.Name = "rbSetupSectionC"
        Me.rbSetupSectionC.Size = New System.Drawing.Size(115, 19)
        Me.rbSetupSectionC.TabIndex = 13
        Me.rbSetupSectionC.TabStop = True
        Me.rbSetupSectionC.Text = "Edit Section C"
        Me.rbSetupSectionC.UseVisualStyleBackColor = True
        '
        'rbSetupSectionB
        '
        Me.rbSetupSectionB.AutoSize = True
        Me.rbSetupSectionB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSetupSectionB.Location = New System.Drawing.Point(316, 183)
        Me.rbSetupSectionB.Name = "rbSetupSectionB"
        Me.rbSetupSectionB.Size = New System.Drawing.Size(115, 19)
        Me.rbSetupSectionB.TabIndex = 12
        Me.rbSetupSectionB.TabStop = True
        Me.rbSetupSectionB.Text = "Edit Section B"
        Me.rbSetupSectionB.UseVisualStyleBackColor = True
        '
        'rbSetupSectionA
        '
        Me.rbSetupSectionA.AutoSize = True
        Me.rbSetupSectionA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSetupSectionA.Location = New System.Drawing.Point(316, 125)
        Me.rbSetupSectionA.Name = "rbSetupSectionA"
        Me.rbSetupSectionA.Size = New System.Drawing.Size(114, 19)
        Me.rbSetupSectionA.TabIndex = 11
        Me.rbSetupSectionA.Text = "Edit Section A"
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
        Me.SelectContentType.WizardColor = System.Drawing.Color.White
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
        Me.pnlContentSection.TabIndex = 2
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
