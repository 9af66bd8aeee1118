Partial Public Class dsCampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CampaignDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCampaignID = New Global.System.Data.DataColumn("CampaignID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnAdType = New Global.System.Data.DataColumn("AdType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdType)
            Me.columnOrientation = New Global.System.Data.DataColumn("Orientation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrientation)
            Me.columnAdSpreadStatus = New Global.System.Data.DataColumn("AdSpreadStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdSpreadStatus)
            Me.columnAdvertiser = New Global.System.Data.DataColumn("Advertiser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdvertiser)
            Me.columnAdvertiserTitle = New Global.System.Data.DataColumn("AdvertiserTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdvertiserTitle)
            Me.columnAdFileName = New Global.System.Data.DataColumn("AdFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdFileName)
            Me.columnAdFileName2 = New Global.System.Data.DataColumn("AdFileName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdFileName2)
            Me.columnAdName = New Global.System.Data.DataColumn("AdName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdName)
            Me.columnMediaType = New Global.System.Data.DataColumn("MediaType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType)
            Me.columnTemplate = New Global.System.Data.DataColumn("Template", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate)
            Me.columnLayout = New Global.System.Data.DataColumn("Layout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLayout)
            Me.columnBackground = New Global.System.Data.DataColumn("Background", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackground)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDescription2 = New Global.System.Data.DataColumn("Description2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription2)
            Me.columnDescription3 = New Global.System.Data.DataColumn("Description3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription3)
            Me.columnBusinessName = New Global.System.Data.DataColumn("BusinessName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusinessName)
            Me.columnAdd1 = New Global.System.Data.DataColumn("Add1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdd1)
            Me.columnAdd2 = New Global.System.Data.DataColumn("Add2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdd2)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnZip = New Global.System.Data.DataColumn("Zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZip)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnWebsite = New Global.System.Data.DataColumn("Website", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebsite)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnGraphic = New Global.System.Data.DataColumn("Graphic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphic)
            Me.columnShoutout = New Global.System.Data.DataColumn("Shoutout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoutout)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration)
            Me.columnFileSize = New Global.System.Data.DataColumn("FileSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileSize)
            Me.columnDisplaysPurchased = New Global.System.Data.DataColumn("DisplaysPurchased", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplaysPurchased)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnTodayDate = New Global.System.Data.DataColumn("TodayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodayDate)
            Me.columnDaysElapsed = New Global.System.Data.DataColumn("DaysElapsed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysElapsed)
            Me.columnCampPercent = New Global.System.Data.DataColumn("CampPercent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampPercent)
            Me.columnDisplayed = New Global.System.Data.DataColumn("Displayed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayed)
            Me.columnRate = New Global.System.Data.DataColumn("Rate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRate)
            Me.columnAvailableDisplays = New Global.System.Data.DataColumn("AvailableDisplays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvailableDisplays)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnCampaignDays = New Global.System.Data.DataColumn("CampaignDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignDays)
            Me.columnDaysDisplayed = New Global.System.Data.DataColumn("DaysDisplayed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysDisplayed)
            Me.columnCampaignDaysLeft = New Global.System.Data.DataColumn("CampaignDaysLeft", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignDaysLeft)
            Me.columnStoresToDisplay = New Global.System.Data.DataColumn("StoresToDisplay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoresToDisplay)
            Me.columnActiveLocations = New Global.System.Data.DataColumn("ActiveLocations", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActiveLocations)
            Me.columnDailyAdDisplays = New Global.System.Data.DataColumn("DailyAdDisplays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDailyAdDisplays)
            Me.columnAdSpread = New Global.System.Data.DataColumn("AdSpread", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdSpread)
            Me.columnToCharge = New Global.System.Data.DataColumn("ToCharge", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToCharge)
            Me.columnPageTitle = New Global.System.Data.DataColumn("PageTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPageTitle)
            Me.columnDesc1 = New Global.System.Data.DataColumn("Desc1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc1)
            Me.columnDesc2 = New Global.System.Data.DataColumn("Desc2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2)
            Me.columnDesc3 = New Global.System.Data.DataColumn("Desc3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc3)
            Me.columnDesc4 = New Global.System.Data.DataColumn("Desc4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc4)
            Me.columnDesc5 = New Global.System.Data.DataColumn("Desc5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc5)
            Me.columnDesc6 = New Global.System.Data.DataColumn("Desc6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc6)
            Me.columnDesc7 = New Global.System.Data.DataColumn("Desc7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc7)
            Me.columnDesc8 = New Global.System.Data.DataColumn("Desc8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc8)
            Me.columnDesc9 = New Global.System.Data.DataColumn("Desc9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc9)
            Me.columnDesc10 = New Global.System.Data.DataColumn("Desc10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc10)
            Me.columnPrice1 = New Global.System.Data.DataColumn("Price1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice1)
            Me.columnPrice2 = New Global.System.Data.DataColumn("Price2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2)
            Me.columnPrice3 = New Global.System.Data.DataColumn("Price3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice3)
            Me.columnPrice4 = New Global.System.Data.DataColumn("Price4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice4)
            Me.columnPrice5 = New Global.System.Data.DataColumn("Price5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice5)
            Me.columnPrice6 = New Global.System.Data.DataColumn("Price6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice6)
            Me.columnPrice7 = New Global.System.Data.DataColumn("Price7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice7)
            Me.columnPrice8 = New Global.System.Data.DataColumn("Price8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice8)
            Me.columnPrice9 = New Global.System.Data.DataColumn("Price9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice9)
            Me.columnPrice10 = New Global.System.Data.DataColumn("Price10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice10)
            Me.columnProduct1 = New Global.System.Data.DataColumn("Product1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct1)
            Me.columnProduct2 = New Global.System.Data.DataColumn("Product2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2)
            Me.columnProduct3 = New Global.System.Data.DataColumn("Product3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct3)
            Me.columnProduct4 = New Global.System.Data.DataColumn("Product4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct4)
            Me.columnProduct5 = New Global.System.Data.DataColumn("Product5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct5)
            Me.columnProduct6 = New Global.System.Data.DataColumn("Product6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct6)
            Me.columnProduct7 = New Global.System.Data.DataColumn("Product7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct7)
            Me.columnProduct8 = New Global.System.Data.DataColumn("Product8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct8)
            Me.columnProduct9 = New Global.System.Data.DataColumn("Product9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct9)
            Me.columnProduct10 = New Global.System.Data.DataColumn("Product10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct10)
            Me.columnImage1 = New Global.System.Data.DataColumn("Image1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage1)
            Me.columnImage2 = New Global.System.Data.DataColumn("Image2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2)
            Me.columnImage3 = New Global.System.Data.DataColumn("Image3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage3)
            Me.columnImage4 = New Global.System.Data.DataColumn("Image4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage4)
            Me.columnImage5 = New Global.System.Data.DataColumn("Image5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage5)
            Me.columnImage6 = New Global.System.Data.DataColumn("Image6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage6)
            Me.columnImage7 = New Global.System.Data.DataColumn("Image7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage7)
            Me.columnImage8 = New Global.System.Data.DataColumn("Image8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage8)
            Me.columnImage9 = New Global.System.Data.DataColumn("Image9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage9)
            Me.columnImage10 = New Global.System.Data.DataColumn("Image10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage10)
            Me.columnDesc2_1 = New Global.System.Data.DataColumn("Desc2_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_1)
            Me.columnDesc2_2 = New Global.System.Data.DataColumn("Desc2_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_2)
            Me.columnDesc2_3 = New Global.System.Data.DataColumn("Desc2_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_3)
            Me.columnDesc2_4 = New Global.System.Data.DataColumn("Desc2_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_4)
            Me.columnDesc2_5 = New Global.System.Data.DataColumn("Desc2_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_5)
            Me.columnDesc2_6 = New Global.System.Data.DataColumn("Desc2_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_6)
            Me.columnDesc2_7 = New Global.System.Data.DataColumn("Desc2_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_7)
            Me.columnDesc2_8 = New Global.System.Data.DataColumn("Desc2_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_8)
            Me.columnDesc2_9 = New Global.System.Data.DataColumn("Desc2_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_9)
            Me.columnDesc2_10 = New Global.System.Data.DataColumn("Desc2_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesc2_10)
            Me.columnPrice2_1 = New Global.System.Data.DataColumn("Price2_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_1)
            Me.columnPrice2_2 = New Global.System.Data.DataColumn("Price2_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_2)
            Me.columnPrice2_3 = New Global.System.Data.DataColumn("Price2_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_3)
            Me.columnPrice2_4 = New Global.System.Data.DataColumn("Price2_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_4)
            Me.columnPrice2_5 = New Global.System.Data.DataColumn("Price2_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_5)
            Me.columnPrice2_6 = New Global.System.Data.DataColumn("Price2_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_6)
            Me.columnPrice2_7 = New Global.System.Data.DataColumn("Price2_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_7)
            Me.columnPrice2_8 = New Global.System.Data.DataColumn("Price2_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_8)
            Me.columnPrice2_9 = New Global.System.Data.DataColumn("Price2_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_9)
            Me.columnPrice2_10 = New Global.System.Data.DataColumn("Price2_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2_10)
            Me.columnProduct2_1 = New Global.System.Data.DataColumn("Product2_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_1)
            Me.columnProduct2_2 = New Global.System.Data.DataColumn("Product2_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_2)
            Me.columnProduct2_3 = New Global.System.Data.DataColumn("Product2_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_3)
            Me.columnProduct2_4 = New Global.System.Data.DataColumn("Product2_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_4)
            Me.columnProduct2_5 = New Global.System.Data.DataColumn("Product2_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_5)
            Me.columnProduct2_6 = New Global.System.Data.DataColumn("Product2_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_6)
            Me.columnProduct2_7 = New Global.System.Data.DataColumn("Product2_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_7)
            Me.columnProduct2_8 = New Global.System.Data.DataColumn("Product2_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_8)
            Me.columnProduct2_9 = New Global.System.Data.DataColumn("Product2_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_9)
            Me.columnProduct2_10 = New Global.System.Data.DataColumn("Product2_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct2_10)
            Me.columnImage2_1 = New Global.System.Data.DataColumn("Image2_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_1)
            Me.columnImage2_2 = New Global.System.Data.DataColumn("Image2_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_2)
            Me.columnImage2_3 = New Global.System.Data.DataColumn("Image2_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_3)
            Me.columnImage2_4 = New Global.System.Data.DataColumn("Image2_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_4)
            Me.columnImage2_5 = New Global.System.Data.DataColumn("Image2_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_5)
            Me.columnImage2_6 = New Global.System.Data.DataColumn("Image2_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_6)
            Me.columnImage2_7 = New Global.System.Data.DataColumn("Image2_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_7)
            Me.columnImage2_8 = New Global.System.Data.DataColumn("Image2_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_8)
            Me.columnImage2_9 = New Global.System.Data.DataColumn("Image2_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_9)
            Me.columnImage2_10 = New Global.System.Data.DataColumn("Image2_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_10)
            Me.columnMonday = New Global.System.Data.DataColumn("Monday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonday)
            Me.columnTuesday = New Global.System.Data.DataColumn("Tuesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuesday)
            Me.columnWednesday = New Global.System.Data.DataColumn("Wednesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWednesday)
            Me.columnThursday = New Global.System.Data.DataColumn("Thursday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThursday)
            Me.columnFriday = New Global.System.Data.DataColumn("Friday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriday)
            Me.columnSaturday = New Global.System.Data.DataColumn("Saturday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaturday)
            Me.columnSunday = New Global.System.Data.DataColumn("Sunday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSunday)
            Me.columnUpdateRef = New Global.System.Data.DataColumn("UpdateRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateRef)
            Me.columnReadyForDisplay = New Global.System.Data.DataColumn("ReadyForDisplay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReadyForDisplay)
            Me.columnAdOnLocalDrive = New Global.System.Data.DataColumn("AdOnLocalDrive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdOnLocalDrive)
            Me.columnAdOnLocalDrive2 = New Global.System.Data.DataColumn("AdOnLocalDrive2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdOnLocalDrive2)
            Me.columnTemplateAvailable = New Global.System.Data.DataColumn("TemplateAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplateAvailable)
            Me.columnLayoutAvailable = New Global.System.Data.DataColumn("LayoutAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLayoutAvailable)
            Me.columnFlashAvailable = New Global.System.Data.DataColumn("FlashAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlashAvailable)
            Me.columnFlashAvailable2 = New Global.System.Data.DataColumn("FlashAvailable2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlashAvailable2)
            Me.columnLogoAvailable = New Global.System.Data.DataColumn("LogoAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogoAvailable)
            Me.columnGraphicAvailable = New Global.System.Data.DataColumn("GraphicAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphicAvailable)
            Me.columnAdType2 = New Global.System.Data.DataColumn("AdType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdType2)
            Me.columnMediaType2 = New Global.System.Data.DataColumn("MediaType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType2)
            Me.columnDescription2_1 = New Global.System.Data.DataColumn("Description2_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription2_1)
            Me.columnDescription2_2 = New Global.System.Data.DataColumn("Description2_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription2_2)
            Me.columnDescription2_3 = New Global.System.Data.DataColumn("Description2_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription2_3)
            Me.columnBusinessName2 = New Global.System.Data.DataColumn("BusinessName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusinessName2)
            Me.columnAdd2_1 = New Global.System.Data.DataColumn("Add2_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdd2_1)
            Me.columnAdd2_2 = New Global.System.Data.DataColumn("Add2_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdd2_2)
            Me.columnCity2 = New Global.System.Data.DataColumn("City2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity2)
            Me.columnState2 = New Global.System.Data.DataColumn("State2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState2)
            Me.columnZip2 = New Global.System.Data.DataColumn("Zip2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZip2)
            Me.columnPhone2 = New Global.System.Data.DataColumn("Phone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone2)
            Me.columnFax2 = New Global.System.Data.DataColumn("Fax2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax2)
            Me.columnEmail2 = New Global.System.Data.DataColumn("Email2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail2)
            Me.columnWebsite2 = New Global.System.Data.DataColumn("Website2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebsite2)
            Me.columnLogo2 = New Global.System.Data.DataColumn("Logo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo2)
            Me.columnGraphic2 = New Global.System.Data.DataColumn("Graphic2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphic2)
            Me.columnFileSize2 = New Global.System.Data.DataColumn("FileSize2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileSize2)
            Me.columnImage1Available = New Global.System.Data.DataColumn("Image1Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage1Available)
            Me.columnImage2Available = New Global.System.Data.DataColumn("Image2Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2Available)
            Me.columnImage3Available = New Global.System.Data.DataColumn("Image3Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage3Available)
            Me.columnImage4Available = New Global.System.Data.DataColumn("Image4Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage4Available)
            Me.columnImage5Available = New Global.System.Data.DataColumn("Image5Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage5Available)
            Me.columnImage6Available = New Global.System.Data.DataColumn("Image6Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage6Available)
            Me.columnImage7Available = New Global.System.Data.DataColumn("Image7Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage7Available)
            Me.columnImage8Available = New Global.System.Data.DataColumn("Image8Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage8Available)
            Me.columnImage9Available = New Global.System.Data.DataColumn("Image9Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage9Available)
            Me.columnImage10Available = New Global.System.Data.DataColumn("Image10Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage10Available)
            Me.columnPageTitle2 = New Global.System.Data.DataColumn("PageTitle2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPageTitle2)
            Me.columnImage2_1Available = New Global.System.Data.DataColumn("Image2_1Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_1Available)
            Me.columnImage2_2Available = New Global.System.Data.DataColumn("Image2_2Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_2Available)
            Me.columnImage2_3Available = New Global.System.Data.DataColumn("Image2_3Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_3Available)
            Me.columnImage2_4Available = New Global.System.Data.DataColumn("Image2_4Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_4Available)
            Me.columnImage2_5Available = New Global.System.Data.DataColumn("Image2_5Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_5Available)
            Me.columnImage2_6Available = New Global.System.Data.DataColumn("Image2_6Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_6Available)
            Me.columnImage2_7Available = New Global.System.Data.DataColumn("Image2_7Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_7Available)
            Me.columnImage2_8Available = New Global.System.Data.DataColumn("Image2_8Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_8Available)
            Me.columnImage2_9Available = New Global.System.Data.DataColumn("Image2_9Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_9Available)
            Me.columnImage2_10Available = New Global.System.Data.DataColumn("Image2_10Available", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_10Available)
            Me.columnPanelA_BGColor = New Global.System.Data.DataColumn("PanelA_BGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPanelA_BGColor)
            Me.columnPanelB_BGColor = New Global.System.Data.DataColumn("PanelB_BGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPanelB_BGColor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCampaignID}, true))
            Me.columnCampaignID.AutoIncrement = true
            Me.columnCampaignID.AllowDBNull = false
            Me.columnCampaignID.ReadOnly = true
            Me.columnCampaignID.Unique = true
            Me.columnStatus.MaxLength = 15
            Me.columnAdType.MaxLength = 50
            Me.columnOrientation.MaxLength = 15
            Me.columnAdSpreadStatus.MaxLength = 15
            Me.columnAdvertiser.MaxLength = 50
            Me.columnAdvertiserTitle.MaxLength = 75
            Me.columnAdFileName.MaxLength = 100
            Me.columnAdFileName2.MaxLength = 100
            Me.columnAdName.MaxLength = 100
            Me.columnMediaType.MaxLength = 10
            Me.columnTemplate.MaxLength = 50
            Me.columnLayout.MaxLength = 50
            Me.columnBackground.MaxLength = 50
            Me.columnDescription.MaxLength = 50
            Me.columnDescription2.MaxLength = 50
            Me.columnDescription3.MaxLength = 50
            Me.columnBusinessName.MaxLength = 50
            Me.columnAdd1.MaxLength = 50
            Me.columnAdd2.MaxLength = 50
            Me.columnCity.MaxLength = 40
            Me.columnState.MaxLength = 20
            Me.columnZip.MaxLength = 10
            Me.columnPhone.MaxLength = 20
            Me.columnFax.MaxLength = 20
            Me.columnEmail.MaxLength = 50
            Me.columnWebsite.MaxLength = 50
            Me.columnLogo.MaxLength = 50
            Me.columnGraphic.MaxLength = 50
            Me.columnShoutout.MaxLength = 50
            Me.columnToCharge.MaxLength = 3
            Me.columnPageTitle.MaxLength = 50
            Me.columnDesc1.MaxLength = 50
            Me.columnDesc2.MaxLength = 50
            Me.columnDesc3.MaxLength = 50
            Me.columnDesc4.MaxLength = 50
            Me.columnDesc5.MaxLength = 50
            Me.columnDesc6.MaxLength = 50
            Me.columnDesc7.MaxLength = 50
            Me.columnDesc8.MaxLength = 50
            Me.columnDesc9.MaxLength = 50
            Me.columnDesc10.MaxLength = 50
            Me.columnPrice1.MaxLength = 50
            Me.columnPrice2.MaxLength = 50
            Me.columnPrice3.MaxLength = 50
            Me.columnPrice4.MaxLength = 50
            Me.columnPrice5.MaxLength = 50
            Me.columnPrice6.MaxLength = 50
            Me.columnPrice7.MaxLength = 50
            Me.columnPrice8.MaxLength = 50
            Me.columnPrice9.MaxLength = 50
            Me.columnPrice10.MaxLength = 50
            Me.columnProduct1.MaxLength = 50
            Me.columnProduct2.MaxLength = 50
            Me.columnProduct3.MaxLength = 50
            Me.columnProduct4.MaxLength = 50
            Me.columnProduct5.MaxLength = 50
            Me.columnProduct6.MaxLength = 50
            Me.columnProduct7.MaxLength = 50
            Me.columnProduct8.MaxLength = 50
            Me.columnProduct9.MaxLength = 50
            Me.columnProduct10.MaxLength = 50
            Me.columnImage1.MaxLength = 50
            Me.columnImage2.MaxLength = 50
            Me.columnImage3.MaxLength = 50
            Me.columnImage4.MaxLength = 50
            Me.columnImage5.MaxLength = 50
            Me.columnImage6.MaxLength = 50
            Me.columnImage7.MaxLength = 50
            Me.columnImage8.MaxLength = 50
            Me.columnImage9.MaxLength = 50
            Me.columnImage10.MaxLength = 50
            Me.columnDesc2_1.MaxLength = 50
            Me.columnDesc2_2.MaxLength = 50
            Me.columnDesc2_3.MaxLength = 50
            Me.columnDesc2_4.MaxLength = 50
            Me.columnDesc2_5.MaxLength = 50
            Me.columnDesc2_6.MaxLength = 50
            Me.columnDesc2_7.MaxLength = 50
            Me.columnDesc2_8.MaxLength = 50
            Me.columnDesc2_9.MaxLength = 50
            Me.columnDesc2_10.MaxLength = 50
            Me.columnPrice2_1.MaxLength = 50
            Me.columnPrice2_2.MaxLength = 50
            Me.columnPrice2_3.MaxLength = 50
            Me.columnPrice2_4.MaxLength = 50
            Me.columnPrice2_5.MaxLength = 50
            Me.columnPrice2_6.MaxLength = 50
            Me.columnPrice2_7.MaxLength = 50
            Me.columnPrice2_8.MaxLength = 50
            Me.columnPrice2_9.MaxLength = 50
            Me.columnPrice2_10.MaxLength = 50
            Me.columnProduct2_1.MaxLength = 50
            Me.columnProduct2_2.MaxLength = 50
            Me.columnProduct2_3.MaxLength = 50
            Me.columnProduct2_4.MaxLength = 50
            Me.columnProduct2_5.MaxLength = 50
            Me.columnProduct2_6.MaxLength = 50
            Me.columnProduct2_7.MaxLength = 50
            Me.columnProduct2_8.MaxLength = 50
            Me.columnProduct2_9.MaxLength = 50
            Me.columnProduct2_10.MaxLength = 50
            Me.columnImage2_1.MaxLength = 50
            Me.columnImage2_2.MaxLength = 50
            Me.columnImage2_3.MaxLength = 50
            Me.columnImage2_4.MaxLength = 50
            Me.columnImage2_5.MaxLength = 50
            Me.columnImage2_6.MaxLength = 50
            Me.columnImage2_7.MaxLength = 50
            Me.columnImage2_8.MaxLength = 50
            Me.columnImage2_9.MaxLength = 50
            Me.columnImage2_10.MaxLength = 50
            Me.columnAdOnLocalDrive.MaxLength = 5
            Me.columnAdOnLocalDrive2.MaxLength = 5
            Me.columnTemplateAvailable.MaxLength = 5
            Me.columnLayoutAvailable.MaxLength = 5
            Me.columnFlashAvailable.MaxLength = 5
            Me.columnFlashAvailable2.MaxLength = 5
            Me.columnLogoAvailable.MaxLength = 5
            Me.columnGraphicAvailable.MaxLength = 5
            Me.columnAdType2.MaxLength = 15
            Me.columnMediaType2.MaxLength = 50
            Me.columnDescription2_1.MaxLength = 50
            Me.columnDescription2_2.MaxLength = 50
            Me.columnDescription2_3.MaxLength = 50
            Me.columnBusinessName2.MaxLength = 50
            Me.columnAdd2_1.MaxLength = 50
            Me.columnAdd2_2.MaxLength = 50
            Me.columnCity2.MaxLength = 50
            Me.columnState2.MaxLength = 50
            Me.columnZip2.MaxLength = 50
            Me.columnPhone2.MaxLength = 50
            Me.columnFax2.MaxLength = 50
            Me.columnEmail2.MaxLength = 50
            Me.columnWebsite2.MaxLength = 50
            Me.columnLogo2.MaxLength = 50
            Me.columnGraphic2.MaxLength = 50
            Me.columnImage1Available.MaxLength = 5
            Me.columnImage2Available.MaxLength = 5
            Me.columnImage3Available.MaxLength = 5
            Me.columnImage4Available.MaxLength = 5
            Me.columnImage5Available.MaxLength = 5
            Me.columnImage6Available.MaxLength = 5
            Me.columnImage7Available.MaxLength = 5
            Me.columnImage8Available.MaxLength = 5
            Me.columnImage9Available.MaxLength = 5
            Me.columnImage10Available.MaxLength = 5
            Me.columnPageTitle2.MaxLength = 50
            Me.columnImage2_1Available.MaxLength = 5
            Me.columnImage2_2Available.MaxLength = 5
            Me.columnImage2_3Available.MaxLength = 5
            Me.columnImage2_4Available.MaxLength = 5
            Me.columnImage2_5Available.MaxLength = 5
            Me.columnImage2_6Available.MaxLength = 5
            Me.columnImage2_7Available.MaxLength = 5
            Me.columnImage2_8Available.MaxLength = 5
            Me.columnImage2_9Available.MaxLength = 5
            Me.columnImage2_10Available.MaxLength = 5
            Me.columnPanelA_BGColor.MaxLength = 10
            Me.columnPanelB_BGColor.MaxLength = 10
        End Sub
        
    End Class
    
End Class
