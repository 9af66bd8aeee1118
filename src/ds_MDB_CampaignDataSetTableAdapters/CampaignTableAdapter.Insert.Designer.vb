Namespace ds_MDB_CampaignDataSetTableAdapters
    
    Partial Public Class CampaignTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal UpdateRef As Global.System.Nullable(Of Integer), ByVal ReadyForDisplay As Boolean, ByVal AdOnLocalDrive As String, ByVal AdOnLocalDrive2 As String, ByVal AdOnLocalDrive3 As String, ByVal AdOnLocalDrive4 As String, ByVal TemplateAvailable As String, ByVal LayoutAvailable As String, ByVal FlashAvailable As String, ByVal FlashAvailable2 As String, ByVal FlashAvailable3 As String, ByVal FlashAvailable4 As String, ByVal Status As String, ByVal AdType As String, ByVal AdType2 As String, ByVal AdType3 As String, ByVal AdType4 As String, ByVal Orientation As String, ByVal AdSpreadStatus As String, ByVal Advertiser As String, ByVal AdvertiserTitle As String, ByVal AdFileName As String, ByVal AdFileName2 As String, ByVal AdFileName3 As String, ByVal AdFileName4 As String, ByVal AdName As String, ByVal MediaType As String, ByVal MediaType2 As String, ByVal MediaType3 As String, ByVal MediaType4 As String, ByVal Template As String, ByVal Language1 As String, ByVal Language2 As String, ByVal Language3 As String, ByVal Language4 As String, ByVal Layout As String, ByVal LayoutBGColor As String, ByVal LayoutBorderThick As Global.System.Nullable(Of Integer), ByVal PanelA_BGColor As String, ByVal PanelB_BGColor As String, ByVal PanelC_BGColor As String, ByVal PanelD_BGColor As String, ByVal Background As String, ByVal Duration As Global.System.Nullable(Of Integer), ByVal FileSize As Global.System.Nullable(Of Integer), ByVal FileSize2 As Global.System.Nullable(Of Integer), ByVal DisplaysPurchased As Global.System.Nullable(Of Integer), ByVal StartDate As String, ByVal EndDate As Global.System.Nullable(Of Date), ByVal TodayDate As Global.System.Nullable(Of Date), ByVal DaysElapsed As Global.System.Nullable(Of Integer), ByVal CampPercent As Global.System.Nullable(Of Integer), ByVal Displayed As Global.System.Nullable(Of Integer), ByVal Rate As Global.System.Nullable(Of Decimal), ByVal AvailableDisplays As Global.System.Nullable(Of Integer), ByVal Credit As Global.System.Nullable(Of Decimal), ByVal Debit As Global.System.Nullable(Of Decimal), ByVal Balance As Global.System.Nullable(Of Decimal), ByVal CampaignDays As Global.System.Nullable(Of Integer), ByVal DaysDisplayed As Global.System.Nullable(Of Integer), ByVal CampaignDaysLeft As Global.System.Nullable(Of Integer), ByVal StoresToDisplay As Global.System.Nullable(Of Integer), ByVal ActiveLocations As Global.System.Nullable(Of Integer), ByVal DailyAdDisplays As Global.System.Nullable(Of Integer), ByVal AdSpread As Global.System.Nullable(Of Integer), ByVal ToCharge As String, ByVal WeatherZipCode1 As String, ByVal WeatherType1 As String, ByVal WeatherZipCode2 As String, ByVal WeatherType2 As String, ByVal WeatherZipCode3 As String, ByVal WeatherType3 As String, ByVal WeatherZipCode4 As String, ByVal WeatherType4 As String, ByVal NewsCategory1 As String, ByVal NewsWithImage1 As Boolean, ByVal NewsCategory2 As String, ByVal NewsWithImage2 As Boolean, ByVal NewsCategory3 As String, ByVal NewsWithImage3 As Boolean, ByVal NewsCategory4 As String, ByVal NewsWithImage4 As Boolean, ByVal HoroscopeType1 As String, ByVal HoroscopeType2 As String, ByVal HoroscopeType3 As String, ByVal HoroscopeType4 As String) As Integer
            If (UpdateRef.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(UpdateRef.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(ReadyForDisplay,Boolean)
            If (AdOnLocalDrive Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(AdOnLocalDrive,String)
            End If
            If (AdOnLocalDrive2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(AdOnLocalDrive2,String)
            End If
            If (AdOnLocalDrive3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(AdOnLocalDrive3,String)
            End If
            If (AdOnLocalDrive4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(AdOnLocalDrive4,String)
            End If
            If (TemplateAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(TemplateAvailable,String)
            End If
            If (LayoutAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(LayoutAvailable,String)
            End If
            If (FlashAvailable Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(FlashAvailable,String)
            End If
            If (FlashAvailable2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(FlashAvailable2,String)
            End If
            If (FlashAvailable3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(FlashAvailable3,String)
            End If
            If (FlashAvailable4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(FlashAvailable4,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Status,String)
            End If
            If (AdType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(AdType,String)
            End If
            If (AdType2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(AdType2,String)
            End If
            If (AdType3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(AdType3,String)
            End If
            If (AdType4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(AdType4,String)
            End If
            If (Orientation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Orientation,String)
            End If
            If (AdSpreadStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(AdSpreadStatus,String)
            End If
            If (Advertiser Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Advertiser,String)
            End If
            If (AdvertiserTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(AdvertiserTitle,String)
            End If
            If (AdFileName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(AdFileName,String)
            End If
            If (AdFileName2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(AdFileName2,String)
            End If
            If (AdFileName3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(AdFileName3,String)
            End If
            If (AdFileName4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(AdFileName4,String)
            End If
            If (AdName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(AdName,String)
            End If
            If (MediaType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(MediaType,String)
            End If
            If (MediaType2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(MediaType2,String)
            End If
            If (MediaType3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(MediaType3,String)
            End If
            If (MediaType4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(MediaType4,String)
            End If
            If (Template Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Template,String)
            End If
            If (Language1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Language1,String)
            End If
            If (Language2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Language2,String)
            End If
            If (Language3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Language3,String)
            End If
            If (Language4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Language4,String)
            End If
            If (Layout Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Layout,String)
            End If
            If (LayoutBGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(LayoutBGColor,String)
            End If
            If (LayoutBorderThick.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(LayoutBorderThick.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (PanelA_BGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(PanelA_BGColor,String)
            End If
            If (PanelB_BGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(PanelB_BGColor,String)
            End If
            If (PanelC_BGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(PanelC_BGColor,String)
            End If
            If (PanelD_BGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(PanelD_BGColor,String)
            End If
            If (Background Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Background,String)
            End If
            If (Duration.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Duration.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (FileSize.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(FileSize.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (FileSize2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(FileSize2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (DisplaysPurchased.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(DisplaysPurchased.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (StartDate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(StartDate,String)
            End If
            If (EndDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(EndDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (TodayDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(TodayDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (DaysElapsed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(DaysElapsed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (CampPercent.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(CampPercent.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Displayed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Displayed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Rate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Rate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (AvailableDisplays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(AvailableDisplays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Credit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Credit.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Debit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Debit.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Balance.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Balance.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (CampaignDays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(CampaignDays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (DaysDisplayed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(DaysDisplayed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (CampaignDaysLeft.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(CampaignDaysLeft.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (StoresToDisplay.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(StoresToDisplay.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ActiveLocations.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(ActiveLocations.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (DailyAdDisplays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(DailyAdDisplays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (AdSpread.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(AdSpread.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ToCharge Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(ToCharge,String)
            End If
            If (WeatherZipCode1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(WeatherZipCode1,String)
            End If
            If (WeatherType1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(WeatherType1,String)
            End If
            If (WeatherZipCode2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(WeatherZipCode2,String)
            End If
            If (WeatherType2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(WeatherType2,String)
            End If
            If (WeatherZipCode3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(WeatherZipCode3,String)
            End If
            If (WeatherType3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(WeatherType3,String)
            End If
            If (WeatherZipCode4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(WeatherZipCode4,String)
            End If
            If (WeatherType4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(WeatherType4,String)
            End If
            If (NewsCategory1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(NewsCategory1,String)
            End If
            Me.Adapter.InsertCommand.Parameters(75).Value = CType(NewsWithImage1,Boolean)
            If (NewsCategory2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(NewsCategory2,String)
            End If
            Me.Adapter.InsertCommand.Parameters(77).Value = CType(NewsWithImage2,Boolean)
            If (NewsCategory3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(NewsCategory3,String)
            End If
            Me.Adapter.InsertCommand.Parameters(79).Value = CType(NewsWithImage3,Boolean)
            If (NewsCategory4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(NewsCategory4,String)
            End If
            Me.Adapter.InsertCommand.Parameters(81).Value = CType(NewsWithImage4,Boolean)
            If (HoroscopeType1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(HoroscopeType1,String)
            End If
            If (HoroscopeType2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(HoroscopeType2,String)
            End If
            If (HoroscopeType3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(HoroscopeType3,String)
            End If
            If (HoroscopeType4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(HoroscopeType4,String)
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
