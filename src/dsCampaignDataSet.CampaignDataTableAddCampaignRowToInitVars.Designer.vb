Option Strict Off
Option Explicit On

Partial Public Class dsCampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CampaignDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCampaignRow( _
                    ByVal Status As String,  _
                    ByVal AdType As String,  _
                    ByVal Orientation As String,  _
                    ByVal AdSpreadStatus As String,  _
                    ByVal Advertiser As String,  _
                    ByVal AdvertiserTitle As String,  _
                    ByVal AdFileName As String,  _
                    ByVal AdFileName2 As String,  _
                    ByVal AdName As String,  _
                    ByVal MediaType As String,  _
                    ByVal Template As String,  _
                    ByVal Layout As String,  _
                    ByVal Background As String,  _
                    ByVal Description As String,  _
                    ByVal Description2 As String,  _
                    ByVal Description3 As String,  _
                    ByVal BusinessName As String,  _
                    ByVal Add1 As String,  _
                    ByVal Add2 As String,  _
                    ByVal City As String,  _
                    ByVal State As String,  _
                    ByVal Zip As String,  _
                    ByVal Phone As String,  _
                    ByVal Fax As String,  _
                    ByVal Email As String,  _
                    ByVal Website As String,  _
                    ByVal Logo As String,  _
                    ByVal Graphic As String,  _
                    ByVal Shoutout As String,  _
                    ByVal Duration As Integer,  _
                    ByVal FileSize As Integer,  _
                    ByVal DisplaysPurchased As Integer,  _
                    ByVal StartDate As Date,  _
                    ByVal EndDate As Date,  _
                    ByVal TodayDate As Date,  _
                    ByVal DaysElapsed As Integer,  _
                    ByVal CampPercent As Decimal,  _
                    ByVal Displayed As Integer,  _
                    ByVal Rate As Double,  _
                    ByVal AvailableDisplays As Integer,  _
                    ByVal Credit As Double,  _
                    ByVal Debit As Double,  _
                    ByVal Balance As Double,  _
                    ByVal CampaignDays As Integer,  _
                    ByVal DaysDisplayed As Integer,  _
                    ByVal CampaignDaysLeft As Integer,  _
                    ByVal StoresToDisplay As Integer,  _
                    ByVal ActiveLocations As Integer,  _
                    ByVal DailyAdDisplays As Integer,  _
                    ByVal AdSpread As Integer,  _
                    ByVal ToCharge As String,  _
                    ByVal PageTitle As String,  _
                    ByVal Desc1 As String,  _
                    ByVal Desc2 As String,  _
                    ByVal Desc3 As String,  _
                    ByVal Desc4 As String,  _
                    ByVal Desc5 As String,  _
                    ByVal Desc6 As String,  _
                    ByVal Desc7 As String,  _
                    ByVal Desc8 As String,  _
                    ByVal Desc9 As String,  _
                    ByVal Desc10 As String,  _
                    ByVal Price1 As String,  _
                    ByVal Price2 As String,  _
                    ByVal Price3 As String,  _
                    ByVal Price4 As String,  _
                    ByVal Price5 As String,  _
                    ByVal Price6 As String,  _
                    ByVal Price7 As String,  _
                    ByVal Price8 As String,  _
                    ByVal Price9 As String,  _
                    ByVal Price10 As String,  _
                    ByVal Product1 As String,  _
                    ByVal Product2 As String,  _
                    ByVal Product3 As String,  _
                    ByVal Product4 As String,  _
                    ByVal Product5 As String,  _
                    ByVal Product6 As String,  _
                    ByVal Product7 As String,  _
                    ByVal Product8 As String,  _
                    ByVal Product9 As String,  _
                    ByVal Product10 As String,  _
                    ByVal Image1 As String,  _
                    ByVal Image2 As String,  _
                    ByVal Image3 As String,  _
                    ByVal Image4 As String,  _
                    ByVal Image5 As String,  _
                    ByVal Image6 As String,  _
                    ByVal Image7 As String,  _
                    ByVal Image8 As String,  _
                    ByVal Image9 As String,  _
                    ByVal Image10 As String,  _
                    ByVal Desc2_1 As String,  _
                    ByVal Desc2_2 As String,  _
                    ByVal Desc2_3 As String,  _
                    ByVal Desc2_4 As String,  _
                    ByVal Desc2_5 As String,  _
                    ByVal Desc2_6 As String,  _
                    ByVal Desc2_7 As String,  _
                    ByVal Desc2_8 As String,  _
                    ByVal Desc2_9 As String,  _
                    ByVal Desc2_10 As String,  _
                    ByVal Price2_1 As String,  _
                    ByVal Price2_2 As String,  _
                    ByVal Price2_3 As String,  _
                    ByVal Price2_4 As String,  _
                    ByVal Price2_5 As String,  _
                    ByVal Price2_6 As String,  _
                    ByVal Price2_7 As String,  _
                    ByVal Price2_8 As String,  _
                    ByVal Price2_9 As String,  _
                    ByVal Price2_10 As String,  _
                    ByVal Product2_1 As String,  _
                    ByVal Product2_2 As String,  _
                    ByVal Product2_3 As String,  _
                    ByVal Product2_4 As String,  _
                    ByVal Product2_5 As String,  _
                    ByVal Product2_6 As String,  _
                    ByVal Product2_7 As String,  _
                    ByVal Product2_8 As String,  _
                    ByVal Product2_9 As String,  _
                    ByVal Product2_10 As String,  _
                    ByVal Image2_1 As String,  _
                    ByVal Image2_2 As String,  _
                    ByVal Image2_3 As String,  _
                    ByVal Image2_4 As String,  _
                    ByVal Image2_5 As String,  _
                    ByVal Image2_6 As String,  _
                    ByVal Image2_7 As String,  _
                    ByVal Image2_8 As String,  _
                    ByVal Image2_9 As String,  _
                    ByVal Image2_10 As String,  _
                    ByVal Monday As Boolean,  _
                    ByVal Tuesday As Boolean,  _
                    ByVal Wednesday As Boolean,  _
                    ByVal Thursday As Boolean,  _
                    ByVal Friday As Boolean,  _
                    ByVal Saturday As Boolean,  _
                    ByVal Sunday As Boolean,  _
                    ByVal UpdateRef As Integer,  _
                    ByVal ReadyForDisplay As Boolean,  _
                    ByVal AdOnLocalDrive As String,  _
                    ByVal AdOnLocalDrive2 As String,  _
                    ByVal TemplateAvailable As String,  _
                    ByVal LayoutAvailable As String,  _
                    ByVal FlashAvailable As String,  _
                    ByVal FlashAvailable2 As String,  _
                    ByVal LogoAvailable As String,  _
                    ByVal GraphicAvailable As String,  _
                    ByVal AdType2 As String,  _
                    ByVal MediaType2 As String,  _
                    ByVal Description2_1 As String,  _
                    ByVal Description2_2 As String,  _
                    ByVal Description2_3 As String,  _
                    ByVal BusinessName2 As String,  _
                    ByVal Add2_1 As String,  _
                    ByVal Add2_2 As String,  _
                    ByVal City2 As String,  _
                    ByVal State2 As String,  _
                    ByVal Zip2 As String,  _
                    ByVal Phone2 As String,  _
                    ByVal Fax2 As String,  _
                    ByVal Email2 As String,  _
                    ByVal Website2 As String,  _
                    ByVal Logo2 As String,  _
                    ByVal Graphic2 As String,  _
                    ByVal FileSize2 As Integer,  _
                    ByVal Image1Available As String,  _
                    ByVal Image2Available As String,  _
                    ByVal Image3Available As String,  _
                    ByVal Image4Available As String,  _
                    ByVal Image5Available As String,  _
                    ByVal Image6Available As String,  _
                    ByVal Image7Available As String,  _
                    ByVal Image8Available As String,  _
                    ByVal Image9Available As String,  _
                    ByVal Image10Available As String,  _
                    ByVal PageTitle2 As String,  _
                    ByVal Image2_1Available As String,  _
                    ByVal Image2_2Available As String,  _
                    ByVal Image2_3Available As String,  _
                    ByVal Image2_4Available As String,  _
                    ByVal Image2_5Available As String,  _
                    ByVal Image2_6Available As String,  _
                    ByVal Image2_7Available As String,  _
                    ByVal Image2_8Available As String,  _
                    ByVal Image2_9Available As String,  _
                    ByVal Image2_10Available As String,  _
                    ByVal PanelA_BGColor As String,  _
                    ByVal PanelB_BGColor As String) As CampaignRow
            Dim rowCampaignRow As CampaignRow = CType(Me.NewRow,CampaignRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Status, AdType, Orientation, AdSpreadStatus, Advertiser, AdvertiserTitle, AdFileName, AdFileName2, AdName, MediaType, Template, Layout, Background, Description, Description2, Description3, BusinessName, Add1, Add2, City, State, Zip, Phone, Fax, Email, Website, Logo, Graphic, Shoutout, Duration, FileSize, DisplaysPurchased, StartDate, EndDate, TodayDate, DaysElapsed, CampPercent, Displayed, Rate, AvailableDisplays, Credit, Debit, Balance, CampaignDays, DaysDisplayed, CampaignDaysLeft, StoresToDisplay, ActiveLocations, DailyAdDisplays, AdSpread, ToCharge, PageTitle, Desc1, Desc2, Desc3, Desc4, Desc5, Desc6, Desc7, Desc8, Desc9, Desc10, Price1, Price2, Price3, Price4, Price5, Price6, Price7, Price8, Price9, Price10, Product1, Product2, Product3, Product4, Product5, Product6, Product7, Product8, Product9, Product10, Image1, Image2, Image3, Image4, Image5, Image6, Image7, Image8, Image9, Image10, Desc2_1, Desc2_2, Desc2_3, Desc2_4, Desc2_5, Desc2_6, Desc2_7, Desc2_8, Desc2_9, Desc2_10, Price2_1, Price2_2, Price2_3, Price2_4, Price2_5, Price2_6, Price2_7, Price2_8, Price2_9, Price2_10, Product2_1, Product2_2, Product2_3, Product2_4, Product2_5, Product2_6, Product2_7, Product2_8, Product2_9, Product2_10, Image2_1, Image2_2, Image2_3, Image2_4, Image2_5, Image2_6, Image2_7, Image2_8, Image2_9, Image2_10, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday, Sunday, UpdateRef, ReadyForDisplay, AdOnLocalDrive, AdOnLocalDrive2, TemplateAvailable, LayoutAvailable, FlashAvailable, FlashAvailable2, LogoAvailable, GraphicAvailable, AdType2, MediaType2, Description2_1, Description2_2, Description2_3, BusinessName2, Add2_1, Add2_2, City2, State2, Zip2, Phone2, Fax2, Email2, Website2, Logo2, Graphic2, FileSize2, Image1Available, Image2Available, Image3Available, Image4Available, Image5Available, Image6Available, Image7Available, Image8Available, Image9Available, Image10Available, PageTitle2, Image2_1Available, Image2_2Available, Image2_3Available, Image2_4Available, Image2_5Available, Image2_6Available, Image2_7Available, Image2_8Available, Image2_9Available, Image2_10Available, PanelA_BGColor, PanelB_BGColor}
            rowCampaignRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCampaignRow)
            Return rowCampaignRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCampaignID(ByVal CampaignID As Integer) As CampaignRow
            Return CType(Me.Rows.Find(New Object() {CampaignID}),CampaignRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CampaignDataTable = CType(MyBase.Clone,CampaignDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CampaignDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCampaignID = MyBase.Columns("CampaignID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnAdType = MyBase.Columns("AdType")
            Me.columnOrientation = MyBase.Columns("Orientation")
            Me.columnAdSpreadStatus = MyBase.Columns("AdSpreadStatus")
            Me.columnAdvertiser = MyBase.Columns("Advertiser")
            Me.columnAdvertiserTitle = MyBase.Columns("AdvertiserTitle")
            Me.columnAdFileName = MyBase.Columns("AdFileName")
            Me.columnAdFileName2 = MyBase.Columns("AdFileName2")
            Me.columnAdName = MyBase.Columns("AdName")
            Me.columnMediaType = MyBase.Columns("MediaType")
            Me.columnTemplate = MyBase.Columns("Template")
            Me.columnLayout = MyBase.Columns("Layout")
            Me.columnBackground = MyBase.Columns("Background")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDescription2 = MyBase.Columns("Description2")
            Me.columnDescription3 = MyBase.Columns("Description3")
            Me.columnBusinessName = MyBase.Columns("BusinessName")
            Me.columnAdd1 = MyBase.Columns("Add1")
            Me.columnAdd2 = MyBase.Columns("Add2")
            Me.columnCity = MyBase.Columns("City")
            Me.columnState = MyBase.Columns("State")
            Me.columnZip = MyBase.Columns("Zip")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnWebsite = MyBase.Columns("Website")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnGraphic = MyBase.Columns("Graphic")
            Me.columnShoutout = MyBase.Columns("Shoutout")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnFileSize = MyBase.Columns("FileSize")
            Me.columnDisplaysPurchased = MyBase.Columns("DisplaysPurchased")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnTodayDate = MyBase.Columns("TodayDate")
            Me.columnDaysElapsed = MyBase.Columns("DaysElapsed")
            Me.columnCampPercent = MyBase.Columns("CampPercent")
            Me.columnDisplayed = MyBase.Columns("Displayed")
            Me.columnRate = MyBase.Columns("Rate")
            Me.columnAvailableDisplays = MyBase.Columns("AvailableDisplays")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnCampaignDays = MyBase.Columns("CampaignDays")
            Me.columnDaysDisplayed = MyBase.Columns("DaysDisplayed")
            Me.columnCampaignDaysLeft = MyBase.Columns("CampaignDaysLeft")
            Me.columnStoresToDisplay = MyBase.Columns("StoresToDisplay")
            Me.columnActiveLocations = MyBase.Columns("ActiveLocations")
            Me.columnDailyAdDisplays = MyBase.Columns("DailyAdDisplays")
            Me.columnAdSpread = MyBase.Columns("AdSpread")
            Me.columnToCharge = MyBase.Columns("ToCharge")
            Me.columnPageTitle = MyBase.Columns("PageTitle")
            Me.columnDesc1 = MyBase.Columns("Desc1")
            Me.columnDesc2 = MyBase.Columns("Desc2")
            Me.columnDesc3 = MyBase.Columns("Desc3")
            Me.columnDesc4 = MyBase.Columns("Desc4")
            Me.columnDesc5 = MyBase.Columns("Desc5")
            Me.columnDesc6 = MyBase.Columns("Desc6")
            Me.columnDesc7 = MyBase.Columns("Desc7")
            Me.columnDesc8 = MyBase.Columns("Desc8")
            Me.columnDesc9 = MyBase.Columns("Desc9")
            Me.columnDesc10 = MyBase.Columns("Desc10")
            Me.columnPrice1 = MyBase.Columns("Price1")
            Me.columnPrice2 = MyBase.Columns("Price2")
            Me.columnPrice3 = MyBase.Columns("Price3")
            Me.columnPrice4 = MyBase.Columns("Price4")
            Me.columnPrice5 = MyBase.Columns("Price5")
            Me.columnPrice6 = MyBase.Columns("Price6")
            Me.columnPrice7 = MyBase.Columns("Price7")
            Me.columnPrice8 = MyBase.Columns("Price8")
            Me.columnPrice9 = MyBase.Columns("Price9")
            Me.columnPrice10 = MyBase.Columns("Price10")
            Me.columnProduct1 = MyBase.Columns("Product1")
            Me.columnProduct2 = MyBase.Columns("Product2")
            Me.columnProduct3 = MyBase.Columns("Product3")
            Me.columnProduct4 = MyBase.Columns("Product4")
            Me.columnProduct5 = MyBase.Columns("Product5")
            Me.columnProduct6 = MyBase.Columns("Product6")
            Me.columnProduct7 = MyBase.Columns("Product7")
            Me.columnProduct8 = MyBase.Columns("Product8")
            Me.columnProduct9 = MyBase.Columns("Product9")
            Me.columnProduct10 = MyBase.Columns("Product10")
            Me.columnImage1 = MyBase.Columns("Image1")
            Me.columnImage2 = MyBase.Columns("Image2")
            Me.columnImage3 = MyBase.Columns("Image3")
            Me.columnImage4 = MyBase.Columns("Image4")
            Me.columnImage5 = MyBase.Columns("Image5")
            Me.columnImage6 = MyBase.Columns("Image6")
            Me.columnImage7 = MyBase.Columns("Image7")
            Me.columnImage8 = MyBase.Columns("Image8")
            Me.columnImage9 = MyBase.Columns("Image9")
            Me.columnImage10 = MyBase.Columns("Image10")
            Me.columnDesc2_1 = MyBase.Columns("Desc2_1")
            Me.columnDesc2_2 = MyBase.Columns("Desc2_2")
            Me.columnDesc2_3 = MyBase.Columns("Desc2_3")
            Me.columnDesc2_4 = MyBase.Columns("Desc2_4")
            Me.columnDesc2_5 = MyBase.Columns("Desc2_5")
            Me.columnDesc2_6 = MyBase.Columns("Desc2_6")
            Me.columnDesc2_7 = MyBase.Columns("Desc2_7")
            Me.columnDesc2_8 = MyBase.Columns("Desc2_8")
            Me.columnDesc2_9 = MyBase.Columns("Desc2_9")
            Me.columnDesc2_10 = MyBase.Columns("Desc2_10")
            Me.columnPrice2_1 = MyBase.Columns("Price2_1")
            Me.columnPrice2_2 = MyBase.Columns("Price2_2")
            Me.columnPrice2_3 = MyBase.Columns("Price2_3")
            Me.columnPrice2_4 = MyBase.Columns("Price2_4")
            Me.columnPrice2_5 = MyBase.Columns("Price2_5")
            Me.columnPrice2_6 = MyBase.Columns("Price2_6")
            Me.columnPrice2_7 = MyBase.Columns("Price2_7")
            Me.columnPrice2_8 = MyBase.Columns("Price2_8")
            Me.columnPrice2_9 = MyBase.Columns("Price2_9")
            Me.columnPrice2_10 = MyBase.Columns("Price2_10")
            Me.columnProduct2_1 = MyBase.Columns("Product2_1")
            Me.columnProduct2_2 = MyBase.Columns("Product2_2")
            Me.columnProduct2_3 = MyBase.Columns("Product2_3")
            Me.columnProduct2_4 = MyBase.Columns("Product2_4")
            Me.columnProduct2_5 = MyBase.Columns("Product2_5")
            Me.columnProduct2_6 = MyBase.Columns("Product2_6")
            Me.columnProduct2_7 = MyBase.Columns("Product2_7")
            Me.columnProduct2_8 = MyBase.Columns("Product2_8")
            Me.columnProduct2_9 = MyBase.Columns("Product2_9")
            Me.columnProduct2_10 = MyBase.Columns("Product2_10")
            Me.columnImage2_1 = MyBase.Columns("Image2_1")
            Me.columnImage2_2 = MyBase.Columns("Image2_2")
            Me.columnImage2_3 = MyBase.Columns("Image2_3")
            Me.columnImage2_4 = MyBase.Columns("Image2_4")
            Me.columnImage2_5 = MyBase.Columns("Image2_5")
            Me.columnImage2_6 = MyBase.Columns("Image2_6")
            Me.columnImage2_7 = MyBase.Columns("Image2_7")
            Me.columnImage2_8 = MyBase.Columns("Image2_8")
            Me.columnImage2_9 = MyBase.Columns("Image2_9")
            Me.columnImage2_10 = MyBase.Columns("Image2_10")
            Me.columnMonday = MyBase.Columns("Monday")
            Me.columnTuesday = MyBase.Columns("Tuesday")
            Me.columnWednesday = MyBase.Columns("Wednesday")
            Me.columnThursday = MyBase.Columns("Thursday")
            Me.columnFriday = MyBase.Columns("Friday")
            Me.columnSaturday = MyBase.Columns("Saturday")
            Me.columnSunday = MyBase.Columns("Sunday")
            Me.columnUpdateRef = MyBase.Columns("UpdateRef")
            Me.columnReadyForDisplay = MyBase.Columns("ReadyForDisplay")
            Me.columnAdOnLocalDrive = MyBase.Columns("AdOnLocalDrive")
            Me.columnAdOnLocalDrive2 = MyBase.Columns("AdOnLocalDrive2")
            Me.columnTemplateAvailable = MyBase.Columns("TemplateAvailable")
            Me.columnLayoutAvailable = MyBase.Columns("LayoutAvailable")
            Me.columnFlashAvailable = MyBase.Columns("FlashAvailable")
            Me.columnFlashAvailable2 = MyBase.Columns("FlashAvailable2")
            Me.columnLogoAvailable = MyBase.Columns("LogoAvailable")
            Me.columnGraphicAvailable = MyBase.Columns("GraphicAvailable")
            Me.columnAdType2 = MyBase.Columns("AdType2")
            Me.columnMediaType2 = MyBase.Columns("MediaType2")
            Me.columnDescription2_1 = MyBase.Columns("Description2_1")
            Me.columnDescription2_2 = MyBase.Columns("Description2_2")
            Me.columnDescription2_3 = MyBase.Columns("Description2_3")
            Me.columnBusinessName2 = MyBase.Columns("BusinessName2")
            Me.columnAdd2_1 = MyBase.Columns("Add2_1")
            Me.columnAdd2_2 = MyBase.Columns("Add2_2")
            Me.columnCity2 = MyBase.Columns("City2")
            Me.columnState2 = MyBase.Columns("State2")
            Me.columnZip2 = MyBase.Columns("Zip2")
            Me.columnPhone2 = MyBase.Columns("Phone2")
            Me.columnFax2 = MyBase.Columns("Fax2")
            Me.columnEmail2 = MyBase.Columns("Email2")
            Me.columnWebsite2 = MyBase.Columns("Website2")
            Me.columnLogo2 = MyBase.Columns("Logo2")
            Me.columnGraphic2 = MyBase.Columns("Graphic2")
            Me.columnFileSize2 = MyBase.Columns("FileSize2")
            Me.columnImage1Available = MyBase.Columns("Image1Available")
            Me.columnImage2Available = MyBase.Columns("Image2Available")
            Me.columnImage3Available = MyBase.Columns("Image3Available")
            Me.columnImage4Available = MyBase.Columns("Image4Available")
            Me.columnImage5Available = MyBase.Columns("Image5Available")
            Me.columnImage6Available = MyBase.Columns("Image6Available")
            Me.columnImage7Available = MyBase.Columns("Image7Available")
            Me.columnImage8Available = MyBase.Columns("Image8Available")
            Me.columnImage9Available = MyBase.Columns("Image9Available")
            Me.columnImage10Available = MyBase.Columns("Image10Available")
            Me.columnPageTitle2 = MyBase.Columns("PageTitle2")
            Me.columnImage2_1Available = MyBase.Columns("Image2_1Available")
            Me.columnImage2_2Available = MyBase.Columns("Image2_2Available")
            Me.columnImage2_3Available = MyBase.Columns("Image2_3Available")
            Me.columnImage2_4Available = MyBase.Columns("Image2_4Available")
            Me.columnImage2_5Available = MyBase.Columns("Image2_5Available")
            Me.columnImage2_6Available = MyBase.Columns("Image2_6Available")
            Me.columnImage2_7Available = MyBase.Columns("Image2_7Available")
            Me.columnImage2_8Available = MyBase.Columns("Image2_8Available")
            Me.columnImage2_9Available = MyBase.Columns("Image2_9Available")
            Me.columnImage2_10Available = MyBase.Columns("Image2_10Available")
            Me.columnPanelA_BGColor = MyBase.Columns("PanelA_BGColor")
            Me.columnPanelB_BGColor = MyBase.Columns("PanelB_BGColor")
        End Sub
        
    End Class
    
End Class
