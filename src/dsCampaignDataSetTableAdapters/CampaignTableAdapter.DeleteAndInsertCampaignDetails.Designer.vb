Namespace dsCampaignDataSetTableAdapters
    
    Partial Public Class CampaignTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteCampaign(ByVal CampaignID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(CampaignID,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overloads Overridable Function InsertCampaignDetails( _
                    ByVal CampaignID As Global.System.Nullable(Of Integer),  _
                    ByVal NewUpdateRef As Global.System.Nullable(Of Integer),  _
                    ByVal Status As String,  _
                    ByVal AdType As String,  _
                    ByVal AdType2 As String,  _
                    ByVal Orientation As String,  _
                    ByVal AdSpreadStatus As String,  _
                    ByVal Advertiser As String,  _
                    ByVal AdvertiserTitle As String,  _
                    ByVal AdFileName As String,  _
                    ByVal AdFileName2 As String,  _
                    ByVal AdName As String,  _
                    ByVal MediaType As String,  _
                    ByVal MediaType2 As String,  _
                    ByVal Template As String,  _
                    ByVal Layout As String,  _
                    ByVal PanelA_BGColor As String,  _
                    ByVal PanelB_BGColor As String,  _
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
                    ByVal Duration As Global.System.Nullable(Of Integer),  _
                    ByVal FileSize As Global.System.Nullable(Of Integer),  _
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
                    ByVal FileSize2 As Global.System.Nullable(Of Integer),  _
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
                    ByVal PageTitle2 As String,  _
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
                    ByVal Monday As Global.System.Nullable(Of Boolean),  _
                    ByVal Tuesday As Global.System.Nullable(Of Boolean),  _
                    ByVal Wednesday As Global.System.Nullable(Of Boolean),  _
                    ByVal Thursday As Global.System.Nullable(Of Boolean),  _
                    ByVal Friday As Global.System.Nullable(Of Boolean),  _
                    ByVal Saturday As Global.System.Nullable(Of Boolean),  _
                    ByVal Sunday As Global.System.Nullable(Of Boolean)) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            If (CampaignID.HasValue = true) Then
                command.Parameters(1).Value = CType(CampaignID.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (NewUpdateRef.HasValue = true) Then
                command.Parameters(2).Value = CType(NewUpdateRef.Value,Integer)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Status Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(Status,String)
            End If
            If (AdType Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(AdType,String)
            End If
            If (AdType2 Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(AdType2,String)
            End If
            If (Orientation Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(Orientation,String)
            End If
            If (AdSpreadStatus Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(AdSpreadStatus,String)
            End If
            If (Advertiser Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(Advertiser,String)
            End If
            If (AdvertiserTitle Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(AdvertiserTitle,String)
            End If
            If (AdFileName Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(AdFileName,String)
            End If
            If (AdFileName2 Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(AdFileName2,String)
            End If
            If (AdName Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(AdName,String)
            End If
            If (MediaType Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(MediaType,String)
            End If
            If (MediaType2 Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(MediaType2,String)
            End If
            If (Template Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(Template,String)
            End If
            If (Layout Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(Layout,String)
            End If
            If (PanelA_BGColor Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(PanelA_BGColor,String)
            End If
            If (PanelB_BGColor Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(PanelB_BGColor,String)
            End If
            If (Background Is Nothing) Then
                command.Parameters(19).Value = Global.System.DBNull.Value
            Else
                command.Parameters(19).Value = CType(Background,String)
            End If
            If (Description Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(Description,String)
            End If
            If (Description2 Is Nothing) Then
                command.Parameters(21).Value = Global.System.DBNull.Value
            Else
                command.Parameters(21).Value = CType(Description2,String)
            End If
            If (Description3 Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(Description3,String)
            End If
            If (BusinessName Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(BusinessName,String)
            End If
            If (Add1 Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(Add1,String)
            End If
            If (Add2 Is Nothing) Then
                command.Parameters(25).Value = Global.System.DBNull.Value
            Else
                command.Parameters(25).Value = CType(Add2,String)
            End If
            If (City Is Nothing) Then
                command.Parameters(26).Value = Global.System.DBNull.Value
            Else
                command.Parameters(26).Value = CType(City,String)
            End If
            If (State Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(State,String)
            End If
            If (Zip Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(Zip,String)
            End If
            If (Phone Is Nothing) Then
                command.Parameters(29).Value = Global.System.DBNull.Value
            Else
                command.Parameters(29).Value = CType(Phone,String)
            End If
            If (Fax Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(Fax,String)
            End If
            If (Email Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(Email,String)
            End If
            If (Website Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(Website,String)
            End If
            If (Logo Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(Logo,String)
            End If
            If (Graphic Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(Graphic,String)
            End If
            If (Shoutout Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(Shoutout,String)
            End If
            If (Duration.HasValue = true) Then
                command.Parameters(36).Value = CType(Duration.Value,Integer)
            Else
                command.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (FileSize.HasValue = true) Then
                command.Parameters(37).Value = CType(FileSize.Value,Integer)
            Else
                command.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Description2_1 Is Nothing) Then
                command.Parameters(38).Value = Global.System.DBNull.Value
            Else
                command.Parameters(38).Value = CType(Description2_1,String)
            End If
            If (Description2_2 Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(Description2_2,String)
            End If
            If (Description2_3 Is Nothing) Then
                command.Parameters(40).Value = Global.System.DBNull.Value
            Else
                command.Parameters(40).Value = CType(Description2_3,String)
            End If
            If (BusinessName2 Is Nothing) Then
                command.Parameters(41).Value = Global.System.DBNull.Value
            Else
                command.Parameters(41).Value = CType(BusinessName2,String)
            End If
            If (Add2_1 Is Nothing) Then
                command.Parameters(42).Value = Global.System.DBNull.Value
            Else
                command.Parameters(42).Value = CType(Add2_1,String)
            End If
            If (Add2_2 Is Nothing) Then
                command.Parameters(43).Value = Global.System.DBNull.Value
            Else
                command.Parameters(43).Value = CType(Add2_2,String)
            End If
            If (City2 Is Nothing) Then
                command.Parameters(44).Value = Global.System.DBNull.Value
            Else
                command.Parameters(44).Value = CType(City2,String)
            End If
            If (State2 Is Nothing) Then
                command.Parameters(45).Value = Global.System.DBNull.Value
            Else
                command.Parameters(45).Value = CType(State2,String)
            End If
            If (Zip2 Is Nothing) Then
                command.Parameters(46).Value = Global.System.DBNull.Value
            Else
                command.Parameters(46).Value = CType(Zip2,String)
            End If
            If (Phone2 Is Nothing) Then
                command.Parameters(47).Value = Global.System.DBNull.Value
            Else
                command.Parameters(47).Value = CType(Phone2,String)
            End If
            If (Fax2 Is Nothing) Then
                command.Parameters(48).Value = Global.System.DBNull.Value
            Else
                command.Parameters(48).Value = CType(Fax2,String)
            End If
            If (Email2 Is Nothing) Then
                command.Parameters(49).Value = Global.System.DBNull.Value
            Else
                command.Parameters(49).Value = CType(Email2,String)
            End If
            If (Website2 Is Nothing) Then
                command.Parameters(50).Value = Global.System.DBNull.Value
            Else
                command.Parameters(50).Value = CType(Website2,String)
            End If
            If (Logo2 Is Nothing) Then
                command.Parameters(51).Value = Global.System.DBNull.Value
            Else
                command.Parameters(51).Value = CType(Logo2,String)
            End If
            If (Graphic2 Is Nothing) Then
                command.Parameters(52).Value = Global.System.DBNull.Value
            Else
                command.Parameters(52).Value = CType(Graphic2,String)
            End If
            If (FileSize2.HasValue = true) Then
                command.Parameters(53).Value = CType(FileSize2.Value,Integer)
            Else
                command.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (PageTitle Is Nothing) Then
                command.Parameters(54).Value = Global.System.DBNull.Value
            Else
                command.Parameters(54).Value = CType(PageTitle,String)
            End If
            If (Desc1 Is Nothing) Then
                command.Parameters(55).Value = Global.System.DBNull.Value
            Else
                command.Parameters(55).Value = CType(Desc1,String)
            End If
            If (Desc2 Is Nothing) Then
                command.Parameters(56).Value = Global.System.DBNull.Value
            Else
                command.Parameters(56).Value = CType(Desc2,String)
            End If
            If (Desc3 Is Nothing) Then
                command.Parameters(57).Value = Global.System.DBNull.Value
            Else
                command.Parameters(57).Value = CType(Desc3,String)
            End If
            If (Desc4 Is Nothing) Then
                command.Parameters(58).Value = Global.System.DBNull.Value
            Else
                command.Parameters(58).Value = CType(Desc4,String)
            End If
            If (Desc5 Is Nothing) Then
                command.Parameters(59).Value = Global.System.DBNull.Value
            Else
                command.Parameters(59).Value = CType(Desc5,String)
            End If
            If (Desc6 Is Nothing) Then
                command.Parameters(60).Value = Global.System.DBNull.Value
            Else
                command.Parameters(60).Value = CType(Desc6,String)
            End If
            If (Desc7 Is Nothing) Then
                command.Parameters(61).Value = Global.System.DBNull.Value
            Else
                command.Parameters(61).Value = CType(Desc7,String)
            End If
            If (Desc8 Is Nothing) Then
                command.Parameters(62).Value = Global.System.DBNull.Value
            Else
                command.Parameters(62).Value = CType(Desc8,String)
            End If
            If (Desc9 Is Nothing) Then
                command.Parameters(63).Value = Global.System.DBNull.Value
            Else
                command.Parameters(63).Value = CType(Desc9,String)
            End If
            If (Desc10 Is Nothing) Then
                command.Parameters(64).Value = Global.System.DBNull.Value
            Else
                command.Parameters(64).Value = CType(Desc10,String)
            End If
            If (Price1 Is Nothing) Then
                command.Parameters(65).Value = Global.System.DBNull.Value
            Else
                command.Parameters(65).Value = CType(Price1,String)
            End If
            If (Price2 Is Nothing) Then
                command.Parameters(66).Value = Global.System.DBNull.Value
            Else
                command.Parameters(66).Value = CType(Price2,String)
            End If
            If (Price3 Is Nothing) Then
                command.Parameters(67).Value = Global.System.DBNull.Value
            Else
                command.Parameters(67).Value = CType(Price3,String)
            End If
            If (Price4 Is Nothing) Then
                command.Parameters(68).Value = Global.System.DBNull.Value
            Else
                command.Parameters(68).Value = CType(Price4,String)
            End If
            If (Price5 Is Nothing) Then
                command.Parameters(69).Value = Global.System.DBNull.Value
            Else
                command.Parameters(69).Value = CType(Price5,String)
            End If
            If (Price6 Is Nothing) Then
                command.Parameters(70).Value = Global.System.DBNull.Value
            Else
                command.Parameters(70).Value = CType(Price6,String)
            End If
            If (Price7 Is Nothing) Then
                command.Parameters(71).Value = Global.System.DBNull.Value
            Else
                command.Parameters(71).Value = CType(Price7,String)
            End If
            If (Price8 Is Nothing) Then
                command.Parameters(72).Value = Global.System.DBNull.Value
            Else
                command.Parameters(72).Value = CType(Price8,String)
            End If
            If (Price9 Is Nothing) Then
                command.Parameters(73).Value = Global.System.DBNull.Value
            Else
                command.Parameters(73).Value = CType(Price9,String)
            End If
            If (Price10 Is Nothing) Then
                command.Parameters(74).Value = Global.System.DBNull.Value
            Else
                command.Parameters(74).Value = CType(Price10,String)
            End If
            If (Product1 Is Nothing) Then
                command.Parameters(75).Value = Global.System.DBNull.Value
            Else
                command.Parameters(75).Value = CType(Product1,String)
            End If
            If (Product2 Is Nothing) Then
                command.Parameters(76).Value = Global.System.DBNull.Value
            Else
                command.Parameters(76).Value = CType(Product2,String)
            End If
            If (Product3 Is Nothing) Then
                command.Parameters(77).Value = Global.System.DBNull.Value
            Else
                command.Parameters(77).Value = CType(Product3,String)
            End If
            If (Product4 Is Nothing) Then
                command.Parameters(78).Value = Global.System.DBNull.Value
            Else
                command.Parameters(78).Value = CType(Product4,String)
            End If
            If (Product5 Is Nothing) Then
                command.Parameters(79).Value = Global.System.DBNull.Value
            Else
                command.Parameters(79).Value = CType(Product5,String)
            End If
            If (Product6 Is Nothing) Then
                command.Parameters(80).Value = Global.System.DBNull.Value
            Else
                command.Parameters(80).Value = CType(Product6,String)
            End If
            If (Product7 Is Nothing) Then
                command.Parameters(81).Value = Global.System.DBNull.Value
            Else
                command.Parameters(81).Value = CType(Product7,String)
            End If
            If (Product8 Is Nothing) Then
                command.Parameters(82).Value = Global.System.DBNull.Value
            Else
                command.Parameters(82).Value = CType(Product8,String)
            End If
            If (Product9 Is Nothing) Then
                command.Parameters(83).Value = Global.System.DBNull.Value
            Else
                command.Parameters(83).Value = CType(Product9,String)
            End If
            If (Product10 Is Nothing) Then
                command.Parameters(84).Value = Global.System.DBNull.Value
            Else
                command.Parameters(84).Value = CType(Product10,String)
            End If
            If (Image1 Is Nothing) Then
                command.Parameters(85).Value = Global.System.DBNull.Value
            Else
                command.Parameters(85).Value = CType(Image1,String)
            End If
            If (Image2 Is Nothing) Then
                command.Parameters(86).Value = Global.System.DBNull.Value
            Else
                command.Parameters(86).Value = CType(Image2,String)
            End If
            If (Image3 Is Nothing) Then
                command.Parameters(87).Value = Global.System.DBNull.Value
            Else
                command.Parameters(87).Value = CType(Image3,String)
            End If
            If (Image4 Is Nothing) Then
                command.Parameters(88).Value = Global.System.DBNull.Value
            Else
                command.Parameters(88).Value = CType(Image4,String)
            End If
            If (Image5 Is Nothing) Then
                command.Parameters(89).Value = Global.System.DBNull.Value
            Else
                command.Parameters(89).Value = CType(Image5,String)
            End If
            If (Image6 Is Nothing) Then
                command.Parameters(90).Value = Global.System.DBNull.Value
            Else
                command.Parameters(90).Value = CType(Image6,String)
            End If
            If (Image7 Is Nothing) Then
                command.Parameters(91).Value = Global.System.DBNull.Value
            Else
                command.Parameters(91).Value = CType(Image7,String)
            End If
            If (Image8 Is Nothing) Then
                command.Parameters(92).Value = Global.System.DBNull.Value
            Else
                command.Parameters(92).Value = CType(Image8,String)
            End If
            If (Image9 Is Nothing) Then
                command.Parameters(93).Value = Global.System.DBNull.Value
            Else
                command.Parameters(93).Value = CType(Image9,String)
            End If
            If (Image10 Is Nothing) Then
                command.Parameters(94).Value = Global.System.DBNull.Value
            Else
                command.Parameters(94).Value = CType(Image10,String)
            End If
            If (PageTitle2 Is Nothing) Then
                command.Parameters(95).Value = Global.System.DBNull.Value
            Else
                command.Parameters(95).Value = CType(PageTitle2,String)
            End If
            If (Desc2_1 Is Nothing) Then
                command.Parameters(96).Value = Global.System.DBNull.Value
            Else
                command.Parameters(96).Value = CType(Desc2_1,String)
            End If
            If (Desc2_2 Is Nothing) Then
                command.Parameters(97).Value = Global.System.DBNull.Value
            Else
                command.Parameters(97).Value = CType(Desc2_2,String)
            End If
            If (Desc2_3 Is Nothing) Then
                command.Parameters(98).Value = Global.System.DBNull.Value
            Else
                command.Parameters(98).Value = CType(Desc2_3,String)
            End If
            If (Desc2_4 Is Nothing) Then
                command.Parameters(99).Value = Global.System.DBNull.Value
            Else
                command.Parameters(99).Value = CType(Desc2_4,String)
            End If
            If (Desc2_5 Is Nothing) Then
                command.Parameters(100).Value = Global.System.DBNull.Value
            Else
                command.Parameters(100).Value = CType(Desc2_5,String)
            End If
            If (Desc2_6 Is Nothing) Then
                command.Parameters(101).Value = Global.System.DBNull.Value
            Else
                command.Parameters(101).Value = CType(Desc2_6,String)
            End If
            If (Desc2_7 Is Nothing) Then
                command.Parameters(102).Value = Global.System.DBNull.Value
            Else
                command.Parameters(102).Value = CType(Desc2_7,String)
            End If
            If (Desc2_8 Is Nothing) Then
                command.Parameters(103).Value = Global.System.DBNull.Value
            Else
                command.Parameters(103).Value = CType(Desc2_8,String)
            End If
            If (Desc2_9 Is Nothing) Then
                command.Parameters(104).Value = Global.System.DBNull.Value
            Else
                command.Parameters(104).Value = CType(Desc2_9,String)
            End If
            If (Desc2_10 Is Nothing) Then
                command.Parameters(105).Value = Global.System.DBNull.Value
            Else
                command.Parameters(105).Value = CType(Desc2_10,String)
            End If
            If (Price2_1 Is Nothing) Then
                command.Parameters(106).Value = Global.System.DBNull.Value
            Else
                command.Parameters(106).Value = CType(Price2_1,String)
            End If
            If (Price2_2 Is Nothing) Then
                command.Parameters(107).Value = Global.System.DBNull.Value
            Else
                command.Parameters(107).Value = CType(Price2_2,String)
            End If
            If (Price2_3 Is Nothing) Then
                command.Parameters(108).Value = Global.System.DBNull.Value
            Else
                command.Parameters(108).Value = CType(Price2_3,String)
            End If
            If (Price2_4 Is Nothing) Then
                command.Parameters(109).Value = Global.System.DBNull.Value
            Else
                command.Parameters(109).Value = CType(Price2_4,String)
            End If
            If (Price2_5 Is Nothing) Then
                command.Parameters(110).Value = Global.System.DBNull.Value
            Else
                command.Parameters(110).Value = CType(Price2_5,String)
            End If
            If (Price2_6 Is Nothing) Then
                command.Parameters(111).Value = Global.System.DBNull.Value
            Else
                command.Parameters(111).Value = CType(Price2_6,String)
            End If
            If (Price2_7 Is Nothing) Then
                command.Parameters(112).Value = Global.System.DBNull.Value
            Else
                command.Parameters(112).Value = CType(Price2_7,String)
            End If
            If (Price2_8 Is Nothing) Then
                command.Parameters(113).Value = Global.System.DBNull.Value
            Else
                command.Parameters(113).Value = CType(Price2_8,String)
            End If
            If (Price2_9 Is Nothing) Then
                command.Parameters(114).Value = Global.System.DBNull.Value
            Else
                command.Parameters(114).Value = CType(Price2_9,String)
            End If
            If (Price2_10 Is Nothing) Then
                command.Parameters(115).Value = Global.System.DBNull.Value
            Else
                command.Parameters(115).Value = CType(Price2_10,String)
            End If
            If (Product2_1 Is Nothing) Then
                command.Parameters(116).Value = Global.System.DBNull.Value
            Else
                command.Parameters(116).Value = CType(Product2_1,String)
            End If
            If (Product2_2 Is Nothing) Then
                command.Parameters(117).Value = Global.System.DBNull.Value
            Else
                command.Parameters(117).Value = CType(Product2_2,String)
            End If
            If (Product2_3 Is Nothing) Then
                command.Parameters(118).Value = Global.System.DBNull.Value
            Else
                command.Parameters(118).Value = CType(Product2_3,String)
            End If
            If (Product2_4 Is Nothing) Then
                command.Parameters(119).Value = Global.System.DBNull.Value
            Else
                command.Parameters(119).Value = CType(Product2_4,String)
            End If
            If (Product2_5 Is Nothing) Then
                command.Parameters(120).Value = Global.System.DBNull.Value
            Else
                command.Parameters(120).Value = CType(Product2_5,String)
            End If
            If (Product2_6 Is Nothing) Then
                command.Parameters(121).Value = Global.System.DBNull.Value
            Else
                command.Parameters(121).Value = CType(Product2_6,String)
            End If
            If (Product2_7 Is Nothing) Then
                command.Parameters(122).Value = Global.System.DBNull.Value
            Else
                command.Parameters(122).Value = CType(Product2_7,String)
            End If
            If (Product2_8 Is Nothing) Then
                command.Parameters(123).Value = Global.System.DBNull.Value
            Else
                command.Parameters(123).Value = CType(Product2_8,String)
            End If
            If (Product2_9 Is Nothing) Then
                command.Parameters(124).Value = Global.System.DBNull.Value
            Else
                command.Parameters(124).Value = CType(Product2_9,String)
            End If
            If (Product2_10 Is Nothing) Then
                command.Parameters(125).Value = Global.System.DBNull.Value
            Else
                command.Parameters(125).Value = CType(Product2_10,String)
            End If
            If (Image2_1 Is Nothing) Then
                command.Parameters(126).Value = Global.System.DBNull.Value
            Else
                command.Parameters(126).Value = CType(Image2_1,String)
            End If
            If (Image2_2 Is Nothing) Then
                command.Parameters(127).Value = Global.System.DBNull.Value
            Else
                command.Parameters(127).Value = CType(Image2_2,String)
            End If
            If (Image2_3 Is Nothing) Then
                command.Parameters(128).Value = Global.System.DBNull.Value
            Else
                command.Parameters(128).Value = CType(Image2_3,String)
            End If
            If (Image2_4 Is Nothing) Then
                command.Parameters(129).Value = Global.System.DBNull.Value
            Else
                command.Parameters(129).Value = CType(Image2_4,String)
            End If
            If (Image2_5 Is Nothing) Then
                command.Parameters(130).Value = Global.System.DBNull.Value
            Else
                command.Parameters(130).Value = CType(Image2_5,String)
            End If
            If (Image2_6 Is Nothing) Then
                command.Parameters(131).Value = Global.System.DBNull.Value
            Else
                command.Parameters(131).Value = CType(Image2_6,String)
            End If
            If (Image2_7 Is Nothing) Then
                command.Parameters(132).Value = Global.System.DBNull.Value
            Else
                command.Parameters(132).Value = CType(Image2_7,String)
            End If
            If (Image2_8 Is Nothing) Then
                command.Parameters(133).Value = Global.System.DBNull.Value
            Else
                command.Parameters(133).Value = CType(Image2_8,String)
            End If
            If (Image2_9 Is Nothing) Then
                command.Parameters(134).Value = Global.System.DBNull.Value
            Else
                command.Parameters(134).Value = CType(Image2_9,String)
            End If
            If (Image2_10 Is Nothing) Then
                command.Parameters(135).Value = Global.System.DBNull.Value
            Else
                command.Parameters(135).Value = CType(Image2_10,String)
            End If
            If (Monday.HasValue = true) Then
                command.Parameters(136).Value = CType(Monday.Value,Boolean)
            Else
                command.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Tuesday.HasValue = true) Then
                command.Parameters(137).Value = CType(Tuesday.Value,Boolean)
            Else
                command.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (Wednesday.HasValue = true) Then
                command.Parameters(138).Value = CType(Wednesday.Value,Boolean)
            Else
                command.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Thursday.HasValue = true) Then
                command.Parameters(139).Value = CType(Thursday.Value,Boolean)
            Else
                command.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (Friday.HasValue = true) Then
                command.Parameters(140).Value = CType(Friday.Value,Boolean)
            Else
                command.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Saturday.HasValue = true) Then
                command.Parameters(141).Value = CType(Saturday.Value,Boolean)
            Else
                command.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Sunday.HasValue = true) Then
                command.Parameters(142).Value = CType(Sunday.Value,Boolean)
            Else
                command.Parameters(142).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
End Namespace
