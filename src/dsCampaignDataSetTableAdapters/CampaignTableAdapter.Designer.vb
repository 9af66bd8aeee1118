Option Strict Off
Option Explicit On

Namespace dsCampaignDataSetTableAdapters
    
    Partial Public Class CampaignTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Insert(ByVal CampaignID As Integer, ByVal UpdateRef As Global.System.Nullable(Of Integer), ByVal ReadyForDisplay As Global.System.Nullable(Of Boolean), ByVal AdOnLocalDrive As String, ByVal AdOnLocalDrive2 As String, ByVal TemplateAvailable As String, ByVal LayoutAvailable As String, ByVal FlashAvailable As String, ByVal FlashAvailable2 As String, ByVal LogoAvailable As String, ByVal GraphicAvailable As String, ByVal Status As String, ByVal AdType As String, ByVal AdType2 As String, ByVal Orientation As String, ByVal AdSpreadStatus As String, ByVal Advertiser As String, ByVal AdvertiserTitle As String, ByVal AdFileName As String, ByVal AdFileName2 As String, ByVal AdName As String, ByVal MediaType As String, ByVal MediaType2 As String, ByVal Template As String, ByVal Layout As String, ByVal PanelA_BGColor As String, ByVal PanelB_BGColor As String, ByVal Background As String, ByVal Description As String, ByVal Description2 As String, ByVal Description3 As String, ByVal BusinessName As String, ByVal Add1 As String, ByVal Add2 As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal Phone As String, ByVal Fax As String, ByVal Email As String, ByVal Website As String, ByVal Logo As String, ByVal Graphic As String, ByVal Shoutout As String, ByVal Duration As Global.System.Nullable(Of Integer), ByVal FileSize As Global.System.Nullable(Of Integer), ByVal Description2_1 As String, ByVal Description2_2 As String, ByVal Description2_3 As String, ByVal BusinessName2 As String, ByVal Add2_1 As String, ByVal Add2_2 As String, ByVal City2 As String, ByVal State2 As String, ByVal Zip2 As String, ByVal Phone2 As String, ByVal Fax2 As String, ByVal Email2 As String, ByVal Website2 As String, ByVal Logo2 As String, ByVal Graphic2 As String, ByVal FileSize2 As Global.System.Nullable(Of Integer), ByVal DisplaysPurchased As Global.System.Nullable(Of Integer), ByVal StartDate As Global.System.Nullable(Of Date), ByVal EndDate As Global.System.Nullable(Of Date), ByVal TodayDate As Global.System.Nullable(Of Date), ByVal DaysElapsed As Global.System.Nullable(Of Integer), ByVal CampPercent As Global.System.Nullable(Of Decimal), ByVal Displayed As Global.System.Nullable(Of Integer), ByVal Rate As Global.System.Nullable(Of Double), ByVal AvailableDisplays As Global.System.Nullable(Of Integer), ByVal Credit As Global.System.Nullable(Of Double), ByVal Debit As Global.System.Nullable(Of Double), ByVal Balance As Global.System.Nullable(Of Double), ByVal CampaignDays As Global.System.Nullable(Of Integer), ByVal DaysDisplayed As Global.System.Nullable(Of Integer), ByVal CampaignDaysLeft As Global.System.Nullable(Of Integer), ByVal StoresToDisplay As Global.System.Nullable(Of Integer), ByVal ActiveLocations As Global.System.Nullable(Of Integer), ByVal DailyAdDisplays As Global.System.Nullable(Of Integer), ByVal AdSpread As Global.System.Nullable(Of Integer), ByVal ToCharge As String, ByVal PageTitle As String, ByVal Desc1 As String, ByVal Desc2 As String, ByVal Desc3 As String, ByVal Desc4 As String, ByVal Desc5 As String, ByVal Desc6 As String, ByVal Desc7 As String, ByVal Desc8 As String, ByVal Desc9 As String, ByVal Desc10 As String, ByVal Price1 As String, ByVal Price2 As String, ByVal Price3 As String, ByVal Price4 As String, ByVal Price5 As String, ByVal Price6 As String, ByVal Price7 As String, ByVal Price8 As String, ByVal Price9 As String, ByVal Price10 As String, ByVal Product1 As String, ByVal Product2 As String, ByVal Product3 As String, ByVal Product4 As String, ByVal Product5 As String, ByVal Product6 As String, ByVal Product7 As String, ByVal Product8 As String, ByVal Product9 As String, ByVal Product10 As String, ByVal Image1 As String, ByVal Image2 As String, ByVal Image3 As String, ByVal Image4 As String, ByVal Image5 As String, ByVal Image6 As String, ByVal Image7 As String, ByVal Image8 As String, ByVal Image9 As String, ByVal Image10 As String, ByVal Image1Available As String, ByVal Image2Available As String, ByVal Image3Available As String, ByVal Image4Available As String, ByVal Image5Available As String, ByVal Image6Available As String, ByVal Image7Available As String, ByVal Image8Available As String, ByVal Image9Available As String, ByVal Image10Available As String, ByVal PageTitle2 As String, ByVal Desc2_1 As String, ByVal Desc2_2 As String, ByVal Desc2_3 As String, ByVal Desc2_4 As String, ByVal Desc2_5 As String, ByVal Desc2_6 As String, ByVal Desc2_7 As String, ByVal Desc2_8 As String, ByVal Desc2_9 As String, ByVal Desc2_10 As String, ByVal Price2_1 As String, ByVal Price2_2 As String, ByVal Price2_3 As String, ByVal Price2_4 As String, ByVal Price2_5 As String, ByVal Price2_6 As String, ByVal Price2_7 As String, ByVal Price2_8 As String, ByVal Price2_9 As String, ByVal Price2_10 As String, ByVal Product2_1 As String, ByVal Product2_2 As String, ByVal Product2_3 As String, ByVal Product2_4 As String, ByVal Product2_5 As String, ByVal Product2_6 As String, ByVal Product2_7 As String, ByVal Product2_8 As String, ByVal Product2_9 As String, ByVal Product2_10 As String, ByVal Image2_1 As String, ByVal Image2_2 As String, ByVal Image2_3 As String, ByVal Image2_4 As String, ByVal Image2_5 As String, ByVal Image2_6 As String, ByVal Image2_7 As String, ByVal Image2_8 As String, ByVal Image2_9 As String, ByVal Image2_10 As String, ByVal Image2_1Available As String, ByVal Image2_2Available As String, ByVal Image2_3Available As String, ByVal Image2_4Available As String, ByVal Image2_5Available As String, ByVal Image2_6Available As String, ByVal Image2_7Available As String, ByVal Image2_8Available As String, ByVal Image2_9Available As String, ByVal Image2_10Available As String, ByVal Monday As Global.System.Nullable(Of Boolean), ByVal Tuesday As Global.System.Nullable(Of Boolean), ByVal Wednesday As Global.System.Nullable(Of Boolean), ByVal Thursday As Global.System.Nullable(Of Boolean), ByVal Friday As Global.System.Nullable(Of Boolean), ByVal Saturday As Global.System.Nullable(Of Boolean), ByVal Sunday As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CampaignID,Integer)
            If (UpdateRef.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(UpdateRef.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ReadyForDisplay.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ReadyForDisplay.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (AdOnLocalDrive Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(AdOnLocalDrive,String)
            End If
            If (AdOnLocalDrive2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(AdOnLocalDrive2,String)
            End If
            If (TemplateAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(TemplateAvailable,String)
            End If
            If (LayoutAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(LayoutAvailable,String)
            End If
            If (FlashAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(FlashAvailable,String)
            End If
            If (FlashAvailable2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(FlashAvailable2,String)
            End If
            If (LogoAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(LogoAvailable,String)
            End If
            If (GraphicAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(GraphicAvailable,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Status,String)
            End If
            If (AdType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(AdType,String)
            End If
            If (AdType2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(AdType2,String)
            End If
            If (Orientation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Orientation,String)
            End If
            If (AdSpreadStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(AdSpreadStatus,String)
            End If
            If (Advertiser Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Advertiser,String)
            End If
            If (AdvertiserTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(AdvertiserTitle,String)
            End If
            If (AdFileName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(AdFileName,String)
            End If
            If (AdFileName2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(AdFileName2,String)
            End If
            If (AdName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(AdName,String)
            End If
            If (MediaType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(MediaType,String)
            End If
            If (MediaType2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(MediaType2,String)
            End If
            If (Template Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Template,String)
            End If
            If (Layout Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Layout,String)
            End If
            If (PanelA_BGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(PanelA_BGColor,String)
            End If
            If (PanelB_BGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(PanelB_BGColor,String)
            End If
            If (Background Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Background,String)
            End If
            If (Description Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Description,String)
            End If
            If (Description2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Description2,String)
            End If
            If (Description3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Description3,String)
            End If
            If (BusinessName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(BusinessName,String)
            End If
            If (Add1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Add1,String)
            End If
            If (Add2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Add2,String)
            End If
            If (City Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(City,String)
            End If
            If (State Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(State,String)
            End If
            If (Zip Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Zip,String)
            End If
            If (Phone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Phone,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Fax,String)
            End If
            If (Email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Email,String)
            End If
            If (Website Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Website,String)
            End If
            If (Logo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Logo,String)
            End If
            If (Graphic Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Graphic,String)
            End If
            If (Shoutout Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Shoutout,String)
            End If
            If (Duration.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Duration.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (FileSize.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(FileSize.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Description2_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Description2_1,String)
            End If
            If (Description2_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Description2_2,String)
            End If
            If (Description2_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Description2_3,String)
            End If
            If (BusinessName2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(BusinessName2,String)
            End If
            If (Add2_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Add2_1,String)
            End If
            If (Add2_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Add2_2,String)
            End If
            If (City2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(City2,String)
            End If
            If (State2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(State2,String)
            End If
            If (Zip2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Zip2,String)
            End If
            If (Phone2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Phone2,String)
            End If
            If (Fax2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Fax2,String)
            End If
            If (Email2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Email2,String)
            End If
            If (Website2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Website2,String)
            End If
            If (Logo2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Logo2,String)
            End If
            If (Graphic2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Graphic2,String)
            End If
            If (FileSize2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(FileSize2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (DisplaysPurchased.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(DisplaysPurchased.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (StartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (EndDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(EndDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (TodayDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(TodayDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (DaysElapsed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(DaysElapsed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (CampPercent.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(CampPercent.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Displayed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Displayed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Rate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Rate.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (AvailableDisplays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(AvailableDisplays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Credit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Credit.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Debit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Debit.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Balance.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(Balance.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (CampaignDays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(CampaignDays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (DaysDisplayed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(DaysDisplayed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (CampaignDaysLeft.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(CampaignDaysLeft.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (StoresToDisplay.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(StoresToDisplay.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (ActiveLocations.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(ActiveLocations.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (DailyAdDisplays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(DailyAdDisplays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (AdSpread.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(AdSpread.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (ToCharge Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(ToCharge,String)
            End If
            If (PageTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(PageTitle,String)
            End If
            If (Desc1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(Desc1,String)
            End If
            If (Desc2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(Desc2,String)
            End If
            If (Desc3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(Desc3,String)
            End If
            If (Desc4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(Desc4,String)
            End If
            If (Desc5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(Desc5,String)
            End If
            If (Desc6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(Desc6,String)
            End If
            If (Desc7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(Desc7,String)
            End If
            If (Desc8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(Desc8,String)
            End If
            If (Desc9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(Desc9,String)
            End If
            If (Desc10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(Desc10,String)
            End If
            If (Price1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(Price1,String)
            End If
            If (Price2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(Price2,String)
            End If
            If (Price3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(Price3,String)
            End If
            If (Price4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(Price4,String)
            End If
            If (Price5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(Price5,String)
            End If
            If (Price6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(Price6,String)
            End If
            If (Price7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(Price7,String)
            End If
            If (Price8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(Price8,String)
            End If
            If (Price9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(Price9,String)
            End If
            If (Price10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(Price10,String)
            End If
            If (Product1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(Product1,String)
            End If
            If (Product2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(Product2,String)
            End If
            If (Product3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(Product3,String)
            End If
            If (Product4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(Product4,String)
            End If
            If (Product5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(Product5,String)
            End If
            If (Product6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(Product6,String)
            End If
            If (Product7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(Product7,String)
            End If
            If (Product8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(Product8,String)
            End If
            If (Product9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(Product9,String)
            End If
            If (Product10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(Product10,String)
            End If
            If (Image1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(Image1,String)
            End If
            If (Image2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(Image2,String)
            End If
            If (Image3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(Image3,String)
            End If
            If (Image4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(Image4,String)
            End If
            If (Image5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(Image5,String)
            End If
            If (Image6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(Image6,String)
            End If
            If (Image7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(Image7,String)
            End If
            If (Image8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(Image8,String)
            End If
            If (Image9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(Image9,String)
            End If
            If (Image10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(Image10,String)
            End If
            If (Image1Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(Image1Available,String)
            End If
            If (Image2Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(Image2Available,String)
            End If
            If (Image3Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(Image3Available,String)
            End If
            If (Image4Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(Image4Available,String)
            End If
            If (Image5Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(Image5Available,String)
            End If
            If (Image6Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(Image6Available,String)
            End If
            If (Image7Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(Image7Available,String)
            End If
            If (Image8Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(Image8Available,String)
            End If
            If (Image9Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(Image9Available,String)
            End If
            If (Image10Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(Image10Available,String)
            End If
            If (PageTitle2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(PageTitle2,String)
            End If
            If (Desc2_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(Desc2_1,String)
            End If
            If (Desc2_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(Desc2_2,String)
            End If
            If (Desc2_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(Desc2_3,String)
            End If
            If (Desc2_4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(Desc2_4,String)
            End If
            If (Desc2_5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(Desc2_5,String)
            End If
            If (Desc2_6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(Desc2_6,String)
            End If
            If (Desc2_7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(Desc2_7,String)
            End If
            If (Desc2_8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(141).Value = CType(Desc2_8,String)
            End If
            If (Desc2_9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(142).Value = CType(Desc2_9,String)
            End If
            If (Desc2_10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(143).Value = CType(Desc2_10,String)
            End If
            If (Price2_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(144).Value = CType(Price2_1,String)
            End If
            If (Price2_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(145).Value = CType(Price2_2,String)
            End If
            If (Price2_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(Price2_3,String)
            End If
            If (Price2_4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(Price2_4,String)
            End If
            If (Price2_5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(148).Value = CType(Price2_5,String)
            End If
            If (Price2_6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(149).Value = CType(Price2_6,String)
            End If
            If (Price2_7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(150).Value = CType(Price2_7,String)
            End If
            If (Price2_8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(151).Value = CType(Price2_8,String)
            End If
            If (Price2_9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(152).Value = CType(Price2_9,String)
            End If
            If (Price2_10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(153).Value = CType(Price2_10,String)
            End If
            If (Product2_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(154).Value = CType(Product2_1,String)
            End If
            If (Product2_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(155).Value = CType(Product2_2,String)
            End If
            If (Product2_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(156).Value = CType(Product2_3,String)
            End If
            If (Product2_4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(157).Value = CType(Product2_4,String)
            End If
            If (Product2_5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(158).Value = CType(Product2_5,String)
            End If
            If (Product2_6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(159).Value = CType(Product2_6,String)
            End If
            If (Product2_7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(160).Value = CType(Product2_7,String)
            End If
            If (Product2_8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(161).Value = CType(Product2_8,String)
            End If
            If (Product2_9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(162).Value = CType(Product2_9,String)
            End If
            If (Product2_10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(163).Value = CType(Product2_10,String)
            End If
            If (Image2_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(164).Value = CType(Image2_1,String)
            End If
            If (Image2_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(165).Value = CType(Image2_2,String)
            End If
            If (Image2_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(166).Value = CType(Image2_3,String)
            End If
            If (Image2_4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(167).Value = CType(Image2_4,String)
            End If
            If (Image2_5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(168).Value = CType(Image2_5,String)
            End If
            If (Image2_6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(169).Value = CType(Image2_6,String)
            End If
            If (Image2_7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(170).Value = CType(Image2_7,String)
            End If
            If (Image2_8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(171).Value = CType(Image2_8,String)
            End If
            If (Image2_9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(172).Value = CType(Image2_9,String)
            End If
            If (Image2_10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(173).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(173).Value = CType(Image2_10,String)
            End If
            If (Image2_1Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(174).Value = CType(Image2_1Available,String)
            End If
            If (Image2_2Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(175).Value = CType(Image2_2Available,String)
            End If
            If (Image2_3Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(176).Value = CType(Image2_3Available,String)
            End If
            If (Image2_4Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(177).Value = CType(Image2_4Available,String)
            End If
            If (Image2_5Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(178).Value = CType(Image2_5Available,String)
            End If
            If (Image2_6Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(179).Value = CType(Image2_6Available,String)
            End If
            If (Image2_7Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(180).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(180).Value = CType(Image2_7Available,String)
            End If
            If (Image2_8Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(181).Value = CType(Image2_8Available,String)
            End If
            If (Image2_9Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(182).Value = CType(Image2_9Available,String)
            End If
            If (Image2_10Available Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(183).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(183).Value = CType(Image2_10Available,String)
            End If
            If (Monday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(184).Value = CType(Monday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Tuesday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(185).Value = CType(Tuesday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Wednesday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(186).Value = CType(Wednesday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Thursday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(187).Value = CType(Thursday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Friday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(188).Value = CType(Friday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Saturday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(189).Value = CType(Saturday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (Sunday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(190).Value = CType(Sunday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
