Partial Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    ''' <summary>
    ''' First part of the designer: creates every component, suspends the layouts that Part6
    ''' resumes, sets up the wizard, the welcome, name, location and clock pages and the colour
    ''' dialogs, adds the pages in the order the Next handler walks them, then runs Part2 to Part6.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditScreenEdit))
        Me.pnlThursday = New System.Windows.Forms.Panel
        Me.pnlFriday = New System.Windows.Forms.Panel
        Me.pnlSaturday = New System.Windows.Forms.Panel
        Me.pnlSunday = New System.Windows.Forms.Panel
        Me.WizardEditScreen = New KellermanSoftware.ThemedWizard.Wizard
        Me.WizWelcomePage = New KellermanSoftware.ThemedWizard.WelcomePage
        Me.WizFinish = New KellermanSoftware.ThemedWizard.CompletionPage
        Me.ScreenName = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.LocationDetails = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.WorkingDays = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Monday = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Tuesday = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Wednesday = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Thursday = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Friday = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Saturday = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Sunday = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.tbScreenName = New System.Windows.Forms.TextBox
        Me.lblScreenName = New System.Windows.Forms.Label
        Me.pnlLocationDetails = New System.Windows.Forms.Panel
        Me.tbEmail = New System.Windows.Forms.TextBox
        Me.tbPhone = New System.Windows.Forms.TextBox
        Me.tbZip = New System.Windows.Forms.TextBox
        Me.tbState = New System.Windows.Forms.TextBox
        Me.tbCity = New System.Windows.Forms.TextBox
        Me.tbAdd2 = New System.Windows.Forms.TextBox
        Me.tbAdd1 = New System.Windows.Forms.TextBox
        Me.tbLocName = New System.Windows.Forms.TextBox
        Me.lblLocName = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblPhone = New System.Windows.Forms.Label
        Me.lblZip = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblAdd2 = New System.Windows.Forms.Label
        Me.lblAdd1 = New System.Windows.Forms.Label
        Me.tbContactPerson = New System.Windows.Forms.TextBox
        Me.lblContactPerson = New System.Windows.Forms.Label
        Me.cbSunday = New System.Windows.Forms.CheckBox
        Me.cbSaturday = New System.Windows.Forms.CheckBox
        Me.cbFriday = New System.Windows.Forms.CheckBox
        Me.cbThursday = New System.Windows.Forms.CheckBox
        Me.cbWednesday = New System.Windows.Forms.CheckBox
        Me.cbTuesday = New System.Windows.Forms.CheckBox
        Me.cbMonday = New System.Windows.Forms.CheckBox
        Me.pnlMonday = New System.Windows.Forms.Panel
        Me.pnlTuesday = New System.Windows.Forms.Panel
        Me.pnlWednesday = New System.Windows.Forms.Panel
        Me.epValidation = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SetTimeDisplay = New KellermanSoftware.ThemedWizard.InteriorPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbShowTime = New System.Windows.Forms.GroupBox
        Me.rbShowTimeY = New System.Windows.Forms.RadioButton
        Me.rbShowTimeN = New System.Windows.Forms.RadioButton
        Me.gbTimeStyle = New System.Windows.Forms.GroupBox
        Me.gbTimeSize = New System.Windows.Forms.GroupBox
        Me.rbTimeSizeM = New System.Windows.Forms.RadioButton
        Me.rbTimeSizeS = New System.Windows.Forms.RadioButton
        Me.rbTimeStyle24H = New System.Windows.Forms.RadioButton
        Me.rbTimeStyle12H = New System.Windows.Forms.RadioButton
        Me.rbTimeSizeL = New System.Windows.Forms.RadioButton
        Me.gbTimePosition = New System.Windows.Forms.GroupBox
        Me.rbTimePositionBL = New System.Windows.Forms.RadioButton
        Me.rbTimePositionTR = New System.Windows.Forms.RadioButton
        Me.rbTimePositionTL = New System.Windows.Forms.RadioButton
        Me.rbTimePositionBR = New System.Windows.Forms.RadioButton
        Me.gbTimeColors = New System.Windows.Forms.GroupBox
        Me.btnTimeTextColor = New System.Windows.Forms.Button
        Me.btnTimeBackColor = New System.Windows.Forms.Button
        Me.BGColor = New System.Windows.Forms.ColorDialog
        Me.TextColor = New System.Windows.Forms.ColorDialog
        Me.TimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblSample = New System.Windows.Forms.Label
        Me.lblR2WorkingDays = New System.Windows.Forms.Label
        Me.lblR2SetTimeDisplay = New System.Windows.Forms.Label
        Me.lblR2Monday = New System.Windows.Forms.Label
        Me.lblR2Tuesday = New System.Windows.Forms.Label
        Me.lblR2Wednesday = New System.Windows.Forms.Label
        Me.lblR2Thursday = New System.Windows.Forms.Label
        Me.lblR2Friday = New System.Windows.Forms.Label
        Me.lblR2Saturday = New System.Windows.Forms.Label
        Me.lblR2Sunday = New System.Windows.Forms.Label
        ' The 48 half-hour boxes of each day page, cbMo1 to cbSu48, are made through their
        ' WithEvents properties, as a line per box would.
        For Each xDay As String In New String() {"Mo", "Tu", "We", "Th", "Fr", "Sa", "Su"}
            For xBox As Integer = 1 To 48
                Me.GetType().GetProperty("cb" & xDay & xBox, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Me, New System.Windows.Forms.CheckBox, Nothing)
            Next
        Next
        Me.ScreenName.SuspendLayout()
        Me.LocationDetails.SuspendLayout()
        Me.pnlLocationDetails.SuspendLayout()
        Me.SetTimeDisplay.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbTimeColors.SuspendLayout()
        Me.gbTimePosition.SuspendLayout()
        Me.gbTimeSize.SuspendLayout()
        Me.gbTimeStyle.SuspendLayout()
        Me.gbShowTime.SuspendLayout()
        Me.WorkingDays.SuspendLayout()
        Me.Monday.SuspendLayout()
        Me.pnlMonday.SuspendLayout()
        Me.Tuesday.SuspendLayout()
        Me.pnlTuesday.SuspendLayout()
        Me.Wednesday.SuspendLayout()
        Me.pnlWednesday.SuspendLayout()
        Me.Thursday.SuspendLayout()
        Me.pnlThursday.SuspendLayout()
        Me.Friday.SuspendLayout()
        Me.pnlFriday.SuspendLayout()
        Me.Saturday.SuspendLayout()
        Me.pnlSaturday.SuspendLayout()
        Me.Sunday.SuspendLayout()
        Me.pnlSunday.SuspendLayout()
        CType(Me.epValidation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardEditScreen
        '
        Me.WizardEditScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardEditScreen.FinishButtonEnabled = True
        Me.WizardEditScreen.Location = New System.Drawing.Point(0, 0)
        Me.WizardEditScreen.Name = "WizardEditScreen"
        Me.WizardEditScreen.SeparateFinishButton = True
        Me.WizardEditScreen.Size = New System.Drawing.Size(560, 422)
        Me.WizardEditScreen.TabIndex = 0
        Me.WizardEditScreen.WizardPages.Add(Me.WizWelcomePage)
        Me.WizardEditScreen.WizardPages.Add(Me.ScreenName)
        Me.WizardEditScreen.WizardPages.Add(Me.LocationDetails)
        Me.WizardEditScreen.WizardPages.Add(Me.SetTimeDisplay)
        Me.WizardEditScreen.WizardPages.Add(Me.WorkingDays)
        Me.WizardEditScreen.WizardPages.Add(Me.Monday)
        Me.WizardEditScreen.WizardPages.Add(Me.Tuesday)
        Me.WizardEditScreen.WizardPages.Add(Me.Wednesday)
        Me.WizardEditScreen.WizardPages.Add(Me.Thursday)
        Me.WizardEditScreen.WizardPages.Add(Me.Friday)
        Me.WizardEditScreen.WizardPages.Add(Me.Saturday)
        Me.WizardEditScreen.WizardPages.Add(Me.Sunday)
        Me.WizardEditScreen.WizardPages.Add(Me.WizFinish)
        '
        'WizWelcomePage
        '
        Me.WizWelcomePage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WizWelcomePage.LeftPanelBackgroundImage = CType(resources.GetObject("WizFinish.BackgroundImage"), System.Drawing.Image)
        Me.WizWelcomePage.Name = "WizWelcomePage"
        Me.WizWelcomePage.Subtitle = "This wizard will provide step-by-step assistance to edit your screen name, location, clock and working hours"
        Me.WizWelcomePage.Title = "Edit Screen Wizard"
        Me.WizWelcomePage.WizardColor = System.Drawing.SystemColors.ControlText
        '
        'ScreenName
        '
        Me.ScreenName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ScreenName.Controls.Add(Me.tbScreenName)
        Me.ScreenName.Controls.Add(Me.lblScreenName)
        Me.ScreenName.HeaderPanelBackgroundImage = CType(resources.GetObject("WorkingDays.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.ScreenName.Icon = CType(resources.GetObject("WorkingDays.Icon"), System.Drawing.Image)
        Me.ScreenName.Name = "ScreenName"
        Me.ScreenName.Subtitle = "Name this screen (4 to 45 characters)"
        Me.ScreenName.Title = "Screen Name"
        Me.ScreenName.WizardColor = System.Drawing.Color.Black
        '
        'tbScreenName
        '
        Me.tbScreenName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbScreenName.Location = New System.Drawing.Point(200, 212)
        Me.tbScreenName.Name = "tbScreenName"
        Me.tbScreenName.Size = New System.Drawing.Size(250, 21)
        Me.tbScreenName.TabIndex = 1
        '
        'lblScreenName
        '
        Me.lblScreenName.AutoSize = True
        Me.lblScreenName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreenName.Location = New System.Drawing.Point(100, 215)
        Me.lblScreenName.Name = "lblScreenName"
        Me.lblScreenName.Size = New System.Drawing.Size(92, 15)
        Me.lblScreenName.TabIndex = 0
        Me.lblScreenName.Text = "Screen Name"
        '
        'LocationDetails
        '
        Me.LocationDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LocationDetails.Controls.Add(Me.pnlLocationDetails)
        Me.LocationDetails.HeaderPanelBackgroundImage = CType(resources.GetObject("WorkingDays.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.LocationDetails.Icon = CType(resources.GetObject("WorkingDays.Icon"), System.Drawing.Image)
        Me.LocationDetails.Name = "LocationDetails"
        Me.LocationDetails.Subtitle = "Where this screen stands and whom to contact"
        Me.LocationDetails.Title = "Location Details"
        Me.LocationDetails.WizardColor = System.Drawing.Color.Black
        '
        'pnlLocationDetails
        '
        Me.pnlLocationDetails.Controls.Add(Me.tbEmail)
        Me.pnlLocationDetails.Controls.Add(Me.tbPhone)
        Me.pnlLocationDetails.Controls.Add(Me.tbZip)
        Me.pnlLocationDetails.Controls.Add(Me.tbState)
        Me.pnlLocationDetails.Controls.Add(Me.tbCity)
        Me.pnlLocationDetails.Controls.Add(Me.tbAdd2)
        Me.pnlLocationDetails.Controls.Add(Me.tbAdd1)
        Me.pnlLocationDetails.Controls.Add(Me.tbContactPerson)
        Me.pnlLocationDetails.Controls.Add(Me.tbLocName)
        Me.pnlLocationDetails.Controls.Add(Me.lblEmail)
        Me.pnlLocationDetails.Controls.Add(Me.lblPhone)
        Me.pnlLocationDetails.Controls.Add(Me.lblZip)
        Me.pnlLocationDetails.Controls.Add(Me.lblState)
        Me.pnlLocationDetails.Controls.Add(Me.lblCity)
        Me.pnlLocationDetails.Controls.Add(Me.lblAdd2)
        Me.pnlLocationDetails.Controls.Add(Me.lblAdd1)
        Me.pnlLocationDetails.Controls.Add(Me.lblContactPerson)
        Me.pnlLocationDetails.Controls.Add(Me.lblLocName)
        Me.pnlLocationDetails.Location = New System.Drawing.Point(5, 70)
        Me.pnlLocationDetails.Name = "pnlLocationDetails"
        Me.pnlLocationDetails.Size = New System.Drawing.Size(550, 300)
        Me.pnlLocationDetails.TabIndex = 0
        '
        'lblLocName
        '
        Me.lblLocName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocName.Location = New System.Drawing.Point(55, 10)
        Me.lblLocName.Name = "lblLocName"
        Me.lblLocName.Size = New System.Drawing.Size(125, 18)
        Me.lblLocName.TabIndex = 9
        Me.lblLocName.Text = "Business Name"
        Me.lblLocName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbLocName
        '
        Me.tbLocName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLocName.Location = New System.Drawing.Point(190, 8)
        Me.tbLocName.Name = "tbLocName"
        Me.tbLocName.Size = New System.Drawing.Size(280, 21)
        Me.tbLocName.TabIndex = 0
        '
        'lblContactPerson
        '
        Me.lblContactPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPerson.Location = New System.Drawing.Point(55, 41)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(125, 18)
        Me.lblContactPerson.TabIndex = 10
        Me.lblContactPerson.Text = "Contact Person"
        Me.lblContactPerson.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbContactPerson
        '
        Me.tbContactPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbContactPerson.Location = New System.Drawing.Point(190, 39)
        Me.tbContactPerson.Name = "tbContactPerson"
        Me.tbContactPerson.Size = New System.Drawing.Size(280, 21)
        Me.tbContactPerson.TabIndex = 1
        '
        'lblAdd1
        '
        Me.lblAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd1.Location = New System.Drawing.Point(55, 72)
        Me.lblAdd1.Name = "lblAdd1"
        Me.lblAdd1.Size = New System.Drawing.Size(125, 18)
        Me.lblAdd1.TabIndex = 11
        Me.lblAdd1.Text = "Address 1"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbAdd1
        '
        Me.tbAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAdd1.Location = New System.Drawing.Point(190, 70)
        Me.tbAdd1.Name = "tbAdd1"
        Me.tbAdd1.Size = New System.Drawing.Size(280, 21)
        Me.tbAdd1.TabIndex = 2
        '
        'lblAdd2
        '
        Me.lblAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd2.Location = New System.Drawing.Point(55, 103)
        Me.lblAdd2.Name = "lblAdd2"
        Me.lblAdd2.Size = New System.Drawing.Size(125, 18)
        Me.lblAdd2.TabIndex = 12
        Me.lblAdd2.Text = "Address 2"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbAdd2
        '
        Me.tbAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAdd2.Location = New System.Drawing.Point(190, 101)
        Me.tbAdd2.Name = "tbAdd2"
        Me.tbAdd2.Size = New System.Drawing.Size(280, 21)
        Me.tbAdd2.TabIndex = 3
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(55, 134)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(125, 18)
        Me.lblCity.TabIndex = 13
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbCity
        '
        Me.tbCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCity.Location = New System.Drawing.Point(190, 132)
        Me.tbCity.Name = "tbCity"
        Me.tbCity.Size = New System.Drawing.Size(280, 21)
        Me.tbCity.TabIndex = 4
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(55, 165)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(125, 18)
        Me.lblState.TabIndex = 14
        Me.lblState.Text = "State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbState
        '
        Me.tbState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbState.Location = New System.Drawing.Point(190, 163)
        Me.tbState.Name = "tbState"
        Me.tbState.Size = New System.Drawing.Size(280, 21)
        Me.tbState.TabIndex = 5
        '
        'lblZip
        '
        Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.Location = New System.Drawing.Point(55, 196)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(125, 18)
        Me.lblZip.TabIndex = 15
        Me.lblZip.Text = "Zip"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbZip
        '
        Me.tbZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZip.Location = New System.Drawing.Point(190, 194)
        Me.tbZip.Name = "tbZip"
        Me.tbZip.Size = New System.Drawing.Size(280, 21)
        Me.tbZip.TabIndex = 6
        '
        'lblPhone
        '
        Me.lblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(55, 227)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(125, 18)
        Me.lblPhone.TabIndex = 16
        Me.lblPhone.Text = "Phone"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPhone
        '
        Me.tbPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPhone.Location = New System.Drawing.Point(190, 225)
        Me.tbPhone.Name = "tbPhone"
        Me.tbPhone.Size = New System.Drawing.Size(280, 21)
        Me.tbPhone.TabIndex = 7
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(55, 258)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(125, 18)
        Me.lblEmail.TabIndex = 17
        Me.lblEmail.Text = "Email"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbEmail
        '
        Me.tbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEmail.Location = New System.Drawing.Point(190, 256)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(280, 21)
        Me.tbEmail.TabIndex = 8
        '
        'SetTimeDisplay
        '
        Me.SetTimeDisplay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SetTimeDisplay.Controls.Add(Me.lblR2SetTimeDisplay)
        Me.SetTimeDisplay.Controls.Add(Me.Panel1)
        Me.SetTimeDisplay.HeaderPanelBackgroundImage = CType(resources.GetObject("WorkingDays.HeaderPanelBackgroundImage"), System.Drawing.Image)
        Me.SetTimeDisplay.Icon = CType(resources.GetObject("WorkingDays.Icon"), System.Drawing.Image)
        Me.SetTimeDisplay.Name = "SetTimeDisplay"
        Me.SetTimeDisplay.Subtitle = "Show a clock on the screen, and how it looks"
        Me.SetTimeDisplay.Title = "Set Time Display"
        Me.SetTimeDisplay.WizardColor = System.Drawing.Color.Black
        '
        'lblR2SetTimeDisplay
        '
        Me.lblR2SetTimeDisplay.AutoSize = True
        Me.lblR2SetTimeDisplay.BackColor = System.Drawing.Color.White
        Me.lblR2SetTimeDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2SetTimeDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblR2SetTimeDisplay.Location = New System.Drawing.Point(135, 67)
        Me.lblR2SetTimeDisplay.Name = "lblR2SetTimeDisplay"
        Me.lblR2SetTimeDisplay.Size = New System.Drawing.Size(290, 15)
        Me.lblR2SetTimeDisplay.TabIndex = 1
        Me.lblR2SetTimeDisplay.Text = "This feature is available in the PRO+ Edition"
        Me.lblR2SetTimeDisplay.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblSample)
        Me.Panel1.Controls.Add(Me.gbTimeColors)
        Me.Panel1.Controls.Add(Me.gbTimePosition)
        Me.Panel1.Controls.Add(Me.gbTimeSize)
        Me.Panel1.Controls.Add(Me.gbTimeStyle)
        Me.Panel1.Controls.Add(Me.gbShowTime)
        Me.Panel1.Location = New System.Drawing.Point(10, 84)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(540, 300)
        Me.Panel1.TabIndex = 0
        '
        'gbShowTime
        '
        Me.gbShowTime.Controls.Add(Me.rbShowTimeN)
        Me.gbShowTime.Controls.Add(Me.rbShowTimeY)
        Me.gbShowTime.Location = New System.Drawing.Point(5, 5)
        Me.gbShowTime.Name = "gbShowTime"
        Me.gbShowTime.Size = New System.Drawing.Size(125, 60)
        Me.gbShowTime.TabIndex = 0
        Me.gbShowTime.TabStop = False
        Me.gbShowTime.Text = "Show Time"
        '
        'gbTimeStyle
        '
        Me.gbTimeStyle.Controls.Add(Me.rbTimeStyle24H)
        Me.gbTimeStyle.Controls.Add(Me.rbTimeStyle12H)
        Me.gbTimeStyle.Location = New System.Drawing.Point(140, 5)
        Me.gbTimeStyle.Name = "gbTimeStyle"
        Me.gbTimeStyle.Size = New System.Drawing.Size(170, 60)
        Me.gbTimeStyle.TabIndex = 1
        Me.gbTimeStyle.TabStop = False
        Me.gbTimeStyle.Text = "Time Style"
        '
        'gbTimeSize
        '
        Me.gbTimeSize.Controls.Add(Me.rbTimeSizeL)
        Me.gbTimeSize.Controls.Add(Me.rbTimeSizeM)
        Me.gbTimeSize.Controls.Add(Me.rbTimeSizeS)
        Me.gbTimeSize.Location = New System.Drawing.Point(320, 5)
        Me.gbTimeSize.Name = "gbTimeSize"
        Me.gbTimeSize.Size = New System.Drawing.Size(215, 60)
        Me.gbTimeSize.TabIndex = 2
        Me.gbTimeSize.TabStop = False
        Me.gbTimeSize.Text = "Time Size"
        '
        'gbTimePosition
        '
        Me.gbTimePosition.Controls.Add(Me.rbTimePositionBR)
        Me.gbTimePosition.Controls.Add(Me.rbTimePositionBL)
        Me.gbTimePosition.Controls.Add(Me.rbTimePositionTR)
        Me.gbTimePosition.Controls.Add(Me.rbTimePositionTL)
        Me.gbTimePosition.Location = New System.Drawing.Point(5, 75)
        Me.gbTimePosition.Name = "gbTimePosition"
        Me.gbTimePosition.Size = New System.Drawing.Size(260, 80)
        Me.gbTimePosition.TabIndex = 3
        Me.gbTimePosition.TabStop = False
        Me.gbTimePosition.Text = "Time Position"
        '
        'gbTimeColors
        '
        Me.gbTimeColors.Controls.Add(Me.btnTimeTextColor)
        Me.gbTimeColors.Controls.Add(Me.btnTimeBackColor)
        Me.gbTimeColors.Location = New System.Drawing.Point(275, 75)
        Me.gbTimeColors.Name = "gbTimeColors"
        Me.gbTimeColors.Size = New System.Drawing.Size(260, 80)
        Me.gbTimeColors.TabIndex = 4
        Me.gbTimeColors.TabStop = False
        Me.gbTimeColors.Text = "Time Colors"
        '
        'rbShowTimeY
        '
        Me.rbShowTimeY.AutoSize = True
        Me.rbShowTimeY.Location = New System.Drawing.Point(15, 25)
        Me.rbShowTimeY.Name = "rbShowTimeY"
        Me.rbShowTimeY.Size = New System.Drawing.Size(41, 17)
        Me.rbShowTimeY.TabIndex = 0
        Me.rbShowTimeY.TabStop = True
        Me.rbShowTimeY.Text = "Yes"
        Me.rbShowTimeY.UseVisualStyleBackColor = True
        '
        'rbShowTimeN
        '
        Me.rbShowTimeN.AutoSize = True
        Me.rbShowTimeN.Location = New System.Drawing.Point(70, 25)
        Me.rbShowTimeN.Name = "rbShowTimeN"
        Me.rbShowTimeN.Size = New System.Drawing.Size(34, 17)
        Me.rbShowTimeN.TabIndex = 1
        Me.rbShowTimeN.TabStop = True
        Me.rbShowTimeN.Text = "No"
        Me.rbShowTimeN.UseVisualStyleBackColor = True
        '
        'rbTimeStyle12H
        '
        Me.rbTimeStyle12H.AutoSize = True
        Me.rbTimeStyle12H.Location = New System.Drawing.Point(15, 25)
        Me.rbTimeStyle12H.Name = "rbTimeStyle12H"
        Me.rbTimeStyle12H.Size = New System.Drawing.Size(69, 17)
        Me.rbTimeStyle12H.TabIndex = 2
        Me.rbTimeStyle12H.TabStop = True
        Me.rbTimeStyle12H.Text = "12 Hour"
        Me.rbTimeStyle12H.UseVisualStyleBackColor = True
        '
        'rbTimeStyle24H
        '
        Me.rbTimeStyle24H.AutoSize = True
        Me.rbTimeStyle24H.Location = New System.Drawing.Point(90, 25)
        Me.rbTimeStyle24H.Name = "rbTimeStyle24H"
        Me.rbTimeStyle24H.Size = New System.Drawing.Size(69, 17)
        Me.rbTimeStyle24H.TabIndex = 3
        Me.rbTimeStyle24H.TabStop = True
        Me.rbTimeStyle24H.Text = "24 Hour"
        Me.rbTimeStyle24H.UseVisualStyleBackColor = True
        '
        'rbTimeSizeS
        '
        Me.rbTimeSizeS.AutoSize = True
        Me.rbTimeSizeS.Location = New System.Drawing.Point(10, 25)
        Me.rbTimeSizeS.Name = "rbTimeSizeS"
        Me.rbTimeSizeS.Size = New System.Drawing.Size(55, 17)
        Me.rbTimeSizeS.TabIndex = 0
        Me.rbTimeSizeS.TabStop = True
        Me.rbTimeSizeS.Text = "Small"
        Me.rbTimeSizeS.UseVisualStyleBackColor = True
        '
        'rbTimeSizeM
        '
        Me.rbTimeSizeM.AutoSize = True
        Me.rbTimeSizeM.Location = New System.Drawing.Point(70, 25)
        Me.rbTimeSizeM.Name = "rbTimeSizeM"
        Me.rbTimeSizeM.Size = New System.Drawing.Size(62, 17)
        Me.rbTimeSizeM.TabIndex = 1
        Me.rbTimeSizeM.TabStop = True
        Me.rbTimeSizeM.Text = "Medium"
        Me.rbTimeSizeM.UseVisualStyleBackColor = True
        '
        'rbTimeSizeL
        '
        Me.rbTimeSizeL.AutoSize = True
        Me.rbTimeSizeL.Location = New System.Drawing.Point(140, 25)
        Me.rbTimeSizeL.Name = "rbTimeSizeL"
        Me.rbTimeSizeL.Size = New System.Drawing.Size(55, 17)
        Me.rbTimeSizeL.TabIndex = 2
        Me.rbTimeSizeL.TabStop = True
        Me.rbTimeSizeL.Text = "Large"
        Me.rbTimeSizeL.UseVisualStyleBackColor = True
        '
        'rbTimePositionTL
        '
        Me.rbTimePositionTL.AutoSize = True
        Me.rbTimePositionTL.Location = New System.Drawing.Point(15, 22)
        Me.rbTimePositionTL.Name = "rbTimePositionTL"
        Me.rbTimePositionTL.Size = New System.Drawing.Size(76, 17)
        Me.rbTimePositionTL.TabIndex = 3
        Me.rbTimePositionTL.TabStop = True
        Me.rbTimePositionTL.Text = "Top Left"
        Me.rbTimePositionTL.UseVisualStyleBackColor = True
        '
        'rbTimePositionTR
        '
        Me.rbTimePositionTR.AutoSize = True
        Me.rbTimePositionTR.Location = New System.Drawing.Point(135, 22)
        Me.rbTimePositionTR.Name = "rbTimePositionTR"
        Me.rbTimePositionTR.Size = New System.Drawing.Size(83, 17)
        Me.rbTimePositionTR.TabIndex = 0
        Me.rbTimePositionTR.TabStop = True
        Me.rbTimePositionTR.Text = "Top Right"
        Me.rbTimePositionTR.UseVisualStyleBackColor = True
        '
        'rbTimePositionBL
        '
        Me.rbTimePositionBL.AutoSize = True
        Me.rbTimePositionBL.Location = New System.Drawing.Point(15, 50)
        Me.rbTimePositionBL.Name = "rbTimePositionBL"
        Me.rbTimePositionBL.Size = New System.Drawing.Size(97, 17)
        Me.rbTimePositionBL.TabIndex = 1
        Me.rbTimePositionBL.TabStop = True
        Me.rbTimePositionBL.Text = "Bottom Left"
        Me.rbTimePositionBL.UseVisualStyleBackColor = True
        '
        'rbTimePositionBR
        '
        Me.rbTimePositionBR.AutoSize = True
        Me.rbTimePositionBR.Location = New System.Drawing.Point(135, 50)
        Me.rbTimePositionBR.Name = "rbTimePositionBR"
        Me.rbTimePositionBR.Size = New System.Drawing.Size(104, 17)
        Me.rbTimePositionBR.TabIndex = 2
        Me.rbTimePositionBR.TabStop = True
        Me.rbTimePositionBR.Text = "Bottom Right"
        Me.rbTimePositionBR.UseVisualStyleBackColor = True
        '
        'btnTimeBackColor
        '
        Me.btnTimeBackColor.Location = New System.Drawing.Point(15, 30)
        Me.btnTimeBackColor.Name = "btnTimeBackColor"
        Me.btnTimeBackColor.Size = New System.Drawing.Size(110, 28)
        Me.btnTimeBackColor.TabIndex = 0
        Me.btnTimeBackColor.Text = "Background Color"
        Me.btnTimeBackColor.UseVisualStyleBackColor = True
        '
        'btnTimeTextColor
        '
        Me.btnTimeTextColor.Location = New System.Drawing.Point(135, 30)
        Me.btnTimeTextColor.Name = "btnTimeTextColor"
        Me.btnTimeTextColor.Size = New System.Drawing.Size(110, 28)
        Me.btnTimeTextColor.TabIndex = 1
        Me.btnTimeTextColor.Text = "Text Color"
        Me.btnTimeTextColor.UseVisualStyleBackColor = True
        '
        'lblSample
        '
        Me.lblSample.BackColor = System.Drawing.Color.Black
        Me.lblSample.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSample.ForeColor = System.Drawing.Color.White
        Me.lblSample.Location = New System.Drawing.Point(230, 265)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(80, 24)
        Me.lblSample.TabIndex = 5
        Me.lblSample.Text = "12:00 PM"
        Me.lblSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BGColor
        '
        Me.BGColor.FullOpen = True
        '
        'TextColor
        '
        Me.TextColor.FullOpen = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
