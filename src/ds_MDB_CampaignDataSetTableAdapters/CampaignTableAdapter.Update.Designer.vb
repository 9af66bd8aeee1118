Option Strict Off
Option Explicit On

Namespace ds_MDB_CampaignDataSetTableAdapters
    
    Partial Public Class CampaignTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update( _
                    ByVal UpdateRef As Global.System.Nullable(Of Integer),  _
                    ByVal ReadyForDisplay As Boolean,  _
                    ByVal AdOnLocalDrive As String,  _
                    ByVal AdOnLocalDrive2 As String,  _
                    ByVal AdOnLocalDrive3 As String,  _
                    ByVal AdOnLocalDrive4 As String,  _
                    ByVal TemplateAvailable As String,  _
                    ByVal LayoutAvailable As String,  _
                    ByVal FlashAvailable As String,  _
                    ByVal FlashAvailable2 As String,  _
                    ByVal FlashAvailable3 As String,  _
                    ByVal FlashAvailable4 As String,  _
                    ByVal Status As String,  _
                    ByVal AdType As String,  _
                    ByVal AdType2 As String,  _
                    ByVal AdType3 As String,  _
                    ByVal AdType4 As String,  _
                    ByVal Orientation As String,  _
                    ByVal AdSpreadStatus As String,  _
                    ByVal Advertiser As String,  _
                    ByVal AdvertiserTitle As String,  _
                    ByVal AdFileName As String,  _
                    ByVal AdFileName2 As String,  _
                    ByVal AdFileName3 As String,  _
                    ByVal AdFileName4 As String,  _
                    ByVal AdName As String,  _
                    ByVal MediaType As String,  _
                    ByVal MediaType2 As String,  _
                    ByVal MediaType3 As String,  _
                    ByVal MediaType4 As String,  _
                    ByVal Template As String,  _
                    ByVal Language1 As String,  _
                    ByVal Language2 As String,  _
                    ByVal Language3 As String,  _
                    ByVal Language4 As String,  _
                    ByVal Layout As String,  _
                    ByVal LayoutBGColor As String,  _
                    ByVal LayoutBorderThick As Global.System.Nullable(Of Integer),  _
                    ByVal PanelA_BGColor As String,  _
                    ByVal PanelB_BGColor As String,  _
                    ByVal PanelC_BGColor As String,  _
                    ByVal PanelD_BGColor As String,  _
                    ByVal Background As String,  _
                    ByVal Duration As Global.System.Nullable(Of Integer),  _
                    ByVal FileSize As Global.System.Nullable(Of Integer),  _
                    ByVal FileSize2 As Global.System.Nullable(Of Integer),  _
                    ByVal DisplaysPurchased As Global.System.Nullable(Of Integer),  _
                    ByVal StartDate As String,  _
                    ByVal EndDate As Global.System.Nullable(Of Date),  _
                    ByVal TodayDate As Global.System.Nullable(Of Date),  _
                    ByVal DaysElapsed As Global.System.Nullable(Of Integer),  _
                    ByVal CampPercent As Global.System.Nullable(Of Integer),  _
                    ByVal Displayed As Global.System.Nullable(Of Integer),  _
                    ByVal Rate As Global.System.Nullable(Of Decimal),  _
                    ByVal AvailableDisplays As Global.System.Nullable(Of Integer),  _
                    ByVal Credit As Global.System.Nullable(Of Decimal),  _
                    ByVal Debit As Global.System.Nullable(Of Decimal),  _
                    ByVal Balance As Global.System.Nullable(Of Decimal),  _
                    ByVal CampaignDays As Global.System.Nullable(Of Integer),  _
                    ByVal DaysDisplayed As Global.System.Nullable(Of Integer),  _
                    ByVal CampaignDaysLeft As Global.System.Nullable(Of Integer),  _
                    ByVal StoresToDisplay As Global.System.Nullable(Of Integer),  _
                    ByVal ActiveLocations As Global.System.Nullable(Of Integer),  _
                    ByVal DailyAdDisplays As Global.System.Nullable(Of Integer),  _
                    ByVal AdSpread As Global.System.Nullable(Of Integer),  _
                    ByVal ToCharge As String,  _
                    ByVal WeatherZipCode1 As String,  _
                    ByVal WeatherType1 As String,  _
                    ByVal WeatherZipCode2 As String,  _
                    ByVal WeatherType2 As String,  _
                    ByVal WeatherZipCode3 As String,  _
                    ByVal WeatherType3 As String,  _
                    ByVal WeatherZipCode4 As String,  _
                    ByVal WeatherType4 As String,  _
                    ByVal NewsCategory1 As String,  _
                    ByVal NewsWithImage1 As Boolean,  _
                    ByVal NewsCategory2 As String,  _
                    ByVal NewsWithImage2 As Boolean,  _
                    ByVal NewsCategory3 As String,  _
                    ByVal NewsWithImage3 As Boolean,  _
                    ByVal NewsCategory4 As String,  _
                    ByVal NewsWithImage4 As Boolean,  _
                    ByVal HoroscopeType1 As String,  _
                    ByVal HoroscopeType2 As String,  _
                    ByVal HoroscopeType3 As String,  _
                    ByVal HoroscopeType4 As String,  _
                    ByVal Original_CampaignID As Integer,  _
                    ByVal Original_UpdateRef As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ReadyForDisplay As Boolean,  _
                    ByVal Original_AdOnLocalDrive As String,  _
                    ByVal Original_AdOnLocalDrive2 As String,  _
                    ByVal Original_AdOnLocalDrive3 As String,  _
                    ByVal Original_AdOnLocalDrive4 As String,  _
                    ByVal Original_TemplateAvailable As String,  _
                    ByVal Original_LayoutAvailable As String,  _
                    ByVal Original_FlashAvailable As String,  _
                    ByVal Original_FlashAvailable2 As String,  _
                    ByVal Original_FlashAvailable3 As String,  _
                    ByVal Original_FlashAvailable4 As String,  _
                    ByVal Original_Status As String,  _
                    ByVal Original_AdType As String,  _
                    ByVal Original_AdType2 As String,  _
                    ByVal Original_AdType3 As String,  _
                    ByVal Original_AdType4 As String,  _
                    ByVal Original_Orientation As String,  _
                    ByVal Original_AdSpreadStatus As String,  _
                    ByVal Original_Advertiser As String,  _
                    ByVal Original_AdvertiserTitle As String,  _
                    ByVal Original_AdFileName As String,  _
                    ByVal Original_AdFileName2 As String,  _
                    ByVal Original_AdFileName3 As String,  _
                    ByVal Original_AdFileName4 As String,  _
                    ByVal Original_AdName As String,  _
                    ByVal Original_MediaType As String,  _
                    ByVal Original_MediaType2 As String,  _
                    ByVal Original_MediaType3 As String,  _
                    ByVal Original_MediaType4 As String,  _
                    ByVal Original_Template As String,  _
                    ByVal Original_Language1 As String,  _
                    ByVal Original_Language2 As String,  _
                    ByVal Original_Language3 As String,  _
                    ByVal Original_Language4 As String,  _
                    ByVal Original_Layout As String,  _
                    ByVal Original_LayoutBGColor As String,  _
                    ByVal Original_LayoutBorderThick As Global.System.Nullable(Of Integer),  _
                    ByVal Original_PanelA_BGColor As String,  _
                    ByVal Original_PanelB_BGColor As String,  _
                    ByVal Original_PanelC_BGColor As String,  _
                    ByVal Original_PanelD_BGColor As String,  _
                    ByVal Original_Background As String,  _
                    ByVal Original_Duration As Global.System.Nullable(Of Integer),  _
                    ByVal Original_FileSize As Global.System.Nullable(Of Integer),  _
                    ByVal Original_FileSize2 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DisplaysPurchased As Global.System.Nullable(Of Integer),  _
                    ByVal Original_StartDate As String,  _
                    ByVal Original_EndDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_TodayDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_DaysElapsed As Global.System.Nullable(Of Integer),  _
                    ByVal Original_CampPercent As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Displayed As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Rate As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_AvailableDisplays As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Credit As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Debit As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Balance As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_CampaignDays As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DaysDisplayed As Global.System.Nullable(Of Integer),  _
                    ByVal Original_CampaignDaysLeft As Global.System.Nullable(Of Integer),  _
                    ByVal Original_StoresToDisplay As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ActiveLocations As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DailyAdDisplays As Global.System.Nullable(Of Integer),  _
                    ByVal Original_AdSpread As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ToCharge As String,  _
                    ByVal Original_WeatherZipCode1 As String,  _
                    ByVal Original_WeatherType1 As String,  _
                    ByVal Original_WeatherZipCode2 As String,  _
                    ByVal Original_WeatherType2 As String,  _
                    ByVal Original_WeatherZipCode3 As String,  _
                    ByVal Original_WeatherType3 As String,  _
                    ByVal Original_WeatherZipCode4 As String,  _
                    ByVal Original_WeatherType4 As String,  _
                    ByVal Original_NewsCategory1 As String,  _
                    ByVal Original_NewsWithImage1 As Boolean,  _
                    ByVal Original_NewsCategory2 As String,  _
                    ByVal Original_NewsWithImage2 As Boolean,  _
                    ByVal Original_NewsCategory3 As String,  _
                    ByVal Original_NewsWithImage3 As Boolean,  _
                    ByVal Original_NewsCategory4 As String,  _
                    ByVal Original_NewsWithImage4 As Boolean,  _
                    ByVal Original_HoroscopeType1 As String,  _
                    ByVal Original_HoroscopeType2 As String,  _
                    ByVal Original_HoroscopeType3 As String,  _
                    ByVal Original_HoroscopeType4 As String) As Integer
            If (UpdateRef.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(UpdateRef.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ReadyForDisplay,Boolean)
            If (AdOnLocalDrive Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(AdOnLocalDrive,String)
            End If
            If (AdOnLocalDrive2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(AdOnLocalDrive2,String)
            End If
            If (AdOnLocalDrive3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(AdOnLocalDrive3,String)
            End If
            If (AdOnLocalDrive4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(AdOnLocalDrive4,String)
            End If
            If (TemplateAvailable Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(TemplateAvailable,String)
            End If
            If (LayoutAvailable Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(LayoutAvailable,String)
            End If
            If (FlashAvailable Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(FlashAvailable,String)
            End If
            If (FlashAvailable2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(FlashAvailable2,String)
            End If
            If (FlashAvailable3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(FlashAvailable3,String)
            End If
            If (FlashAvailable4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(FlashAvailable4,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Status,String)
            End If
            If (AdType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(AdType,String)
            End If
            If (AdType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(AdType2,String)
            End If
            If (AdType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(AdType3,String)
            End If
            If (AdType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(AdType4,String)
            End If
            If (Orientation Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Orientation,String)
            End If
            If (AdSpreadStatus Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(AdSpreadStatus,String)
            End If
            If (Advertiser Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Advertiser,String)
            End If
            If (AdvertiserTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(AdvertiserTitle,String)
            End If
            If (AdFileName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(AdFileName,String)
            End If
            If (AdFileName2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(AdFileName2,String)
            End If
            If (AdFileName3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(AdFileName3,String)
            End If
            If (AdFileName4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(AdFileName4,String)
            End If
            If (AdName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(AdName,String)
            End If
            If (MediaType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(MediaType,String)
            End If
            If (MediaType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(MediaType2,String)
            End If
            If (MediaType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(MediaType3,String)
            End If
            If (MediaType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(MediaType4,String)
            End If
            If (Template Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Template,String)
            End If
            If (Language1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Language1,String)
            End If
            If (Language2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Language2,String)
            End If
            If (Language3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Language3,String)
            End If
            If (Language4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Language4,String)
            End If
            If (Layout Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Layout,String)
            End If
            If (LayoutBGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(LayoutBGColor,String)
            End If
            If (LayoutBorderThick.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(LayoutBorderThick.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (PanelA_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(PanelA_BGColor,String)
            End If
            If (PanelB_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(PanelB_BGColor,String)
            End If
            If (PanelC_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(PanelC_BGColor,String)
            End If
            If (PanelD_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(PanelD_BGColor,String)
            End If
            If (Background Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Background,String)
            End If
            If (Duration.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Duration.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (FileSize.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(FileSize.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (FileSize2.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(FileSize2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (DisplaysPurchased.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(DisplaysPurchased.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (StartDate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(StartDate,String)
            End If
            If (EndDate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(EndDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (TodayDate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(TodayDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (DaysElapsed.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(DaysElapsed.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (CampPercent.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(CampPercent.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Displayed.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Displayed.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Rate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Rate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (AvailableDisplays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(AvailableDisplays.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Credit.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Credit.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Debit.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Debit.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Balance.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Balance.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (CampaignDays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(CampaignDays.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (DaysDisplayed.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(DaysDisplayed.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (CampaignDaysLeft.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(CampaignDaysLeft.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (StoresToDisplay.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(StoresToDisplay.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ActiveLocations.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(ActiveLocations.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (DailyAdDisplays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(DailyAdDisplays.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (AdSpread.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(AdSpread.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ToCharge Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(ToCharge,String)
            End If
            If (WeatherZipCode1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(WeatherZipCode1,String)
            End If
            If (WeatherType1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(WeatherType1,String)
            End If
            If (WeatherZipCode2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(WeatherZipCode2,String)
            End If
            If (WeatherType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(WeatherType2,String)
            End If
            If (WeatherZipCode3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(WeatherZipCode3,String)
            End If
            If (WeatherType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(WeatherType3,String)
            End If
            If (WeatherZipCode4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(WeatherZipCode4,String)
            End If
            If (WeatherType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(WeatherType4,String)
            End If
            If (NewsCategory1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(NewsCategory1,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(75).Value = CType(NewsWithImage1,Boolean)
            If (NewsCategory2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(NewsCategory2,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(77).Value = CType(NewsWithImage2,Boolean)
            If (NewsCategory3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(NewsCategory3,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(79).Value = CType(NewsWithImage3,Boolean)
            If (NewsCategory4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(NewsCategory4,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(81).Value = CType(NewsWithImage4,Boolean)
            If (HoroscopeType1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(HoroscopeType1,String)
            End If
            If (HoroscopeType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(HoroscopeType2,String)
            End If
            If (HoroscopeType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(HoroscopeType3,String)
            End If
            If (HoroscopeType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(HoroscopeType4,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_CampaignID,Integer)
            If (Original_UpdateRef.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_UpdateRef.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_ReadyForDisplay,Boolean)
            If (Original_AdOnLocalDrive Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_AdOnLocalDrive,String)
            End If
            If (Original_AdOnLocalDrive2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_AdOnLocalDrive2,String)
            End If
            If (Original_AdOnLocalDrive3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_AdOnLocalDrive3,String)
            End If
            If (Original_AdOnLocalDrive4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_AdOnLocalDrive4,String)
            End If
            If (Original_TemplateAvailable Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_TemplateAvailable,String)
            End If
            If (Original_LayoutAvailable Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_LayoutAvailable,String)
            End If
            If (Original_FlashAvailable Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_FlashAvailable,String)
            End If
            If (Original_FlashAvailable2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_FlashAvailable2,String)
            End If
            If (Original_FlashAvailable3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_FlashAvailable3,String)
            End If
            If (Original_FlashAvailable4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_FlashAvailable4,String)
            End If
            If (Original_Status Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_Status,String)
            End If
            If (Original_AdType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_AdType,String)
            End If
            If (Original_AdType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_AdType2,String)
            End If
            If (Original_AdType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_AdType3,String)
            End If
            If (Original_AdType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_AdType4,String)
            End If
            If (Original_Orientation Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_Orientation,String)
            End If
            If (Original_AdSpreadStatus Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_AdSpreadStatus,String)
            End If
            If (Original_Advertiser Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_Advertiser,String)
            End If
            If (Original_AdvertiserTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_AdvertiserTitle,String)
            End If
            If (Original_AdFileName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_AdFileName,String)
            End If
            If (Original_AdFileName2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_AdFileName2,String)
            End If
            If (Original_AdFileName3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_AdFileName3,String)
            End If
            If (Original_AdFileName4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_AdFileName4,String)
            End If
            If (Original_AdName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_AdName,String)
            End If
            If (Original_MediaType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_MediaType,String)
            End If
            If (Original_MediaType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_MediaType2,String)
            End If
            If (Original_MediaType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_MediaType3,String)
            End If
            If (Original_MediaType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_MediaType4,String)
            End If
            If (Original_Template Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_Template,String)
            End If
            If (Original_Language1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_Language1,String)
            End If
            If (Original_Language2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_Language2,String)
            End If
            If (Original_Language3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_Language3,String)
            End If
            If (Original_Language4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_Language4,String)
            End If
            If (Original_Layout Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_Layout,String)
            End If
            If (Original_LayoutBGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_LayoutBGColor,String)
            End If
            If (Original_LayoutBorderThick.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_LayoutBorderThick.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_PanelA_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_PanelA_BGColor,String)
            End If
            If (Original_PanelB_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_PanelB_BGColor,String)
            End If
            If (Original_PanelC_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_PanelC_BGColor,String)
            End If
            If (Original_PanelD_BGColor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_PanelD_BGColor,String)
            End If
            If (Original_Background Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_Background,String)
            End If
            If (Original_Duration.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_Duration.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_FileSize.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_FileSize.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_FileSize2.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_FileSize2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_DisplaysPurchased.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_DisplaysPurchased.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_StartDate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_StartDate,String)
            End If
            If (Original_EndDate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_EndDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_TodayDate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_TodayDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_DaysElapsed.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_DaysElapsed.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_CampPercent.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_CampPercent.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_Displayed.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_Displayed.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_Rate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_Rate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Original_AvailableDisplays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_AvailableDisplays.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Original_Credit.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_Credit.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (Original_Debit.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_Debit.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_Balance.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_Balance.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (Original_CampaignDays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_CampaignDays.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (Original_DaysDisplayed.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_DaysDisplayed.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (Original_CampaignDaysLeft.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_CampaignDaysLeft.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (Original_StoresToDisplay.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_StoresToDisplay.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (Original_ActiveLocations.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_ActiveLocations.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (Original_DailyAdDisplays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_DailyAdDisplays.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            End If
            If (Original_AdSpread.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_AdSpread.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = Global.System.DBNull.Value
            End If
            If (Original_ToCharge Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_ToCharge,String)
            End If
            If (Original_WeatherZipCode1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_WeatherZipCode1,String)
            End If
            If (Original_WeatherType1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_WeatherType1,String)
            End If
            If (Original_WeatherZipCode2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_WeatherZipCode2,String)
            End If
            If (Original_WeatherType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_WeatherType2,String)
            End If
            If (Original_WeatherZipCode3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_WeatherZipCode3,String)
            End If
            If (Original_WeatherType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_WeatherType3,String)
            End If
            If (Original_WeatherZipCode4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(Original_WeatherZipCode4,String)
            End If
            If (Original_WeatherType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(Original_WeatherType4,String)
            End If
            If (Original_NewsCategory1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(Original_NewsCategory1,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(237).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(238).Value = CType(Original_NewsWithImage1,Boolean)
            If (Original_NewsCategory2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(240).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(Original_NewsCategory2,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(241).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(242).Value = CType(Original_NewsWithImage2,Boolean)
            If (Original_NewsCategory3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(244).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(Original_NewsCategory3,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(245).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(246).Value = CType(Original_NewsWithImage3,Boolean)
            If (Original_NewsCategory4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(248).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(Original_NewsCategory4,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(249).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(250).Value = CType(Original_NewsWithImage4,Boolean)
            If (Original_HoroscopeType1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(252).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(Original_HoroscopeType1,String)
            End If
            If (Original_HoroscopeType2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(Original_HoroscopeType2,String)
            End If
            If (Original_HoroscopeType3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(Original_HoroscopeType3,String)
            End If
            If (Original_HoroscopeType4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(Original_HoroscopeType4,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
