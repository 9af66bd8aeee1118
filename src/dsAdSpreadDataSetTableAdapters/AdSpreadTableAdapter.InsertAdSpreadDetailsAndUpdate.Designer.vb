Namespace dsAdSpreadDataSetTableAdapters
    
    Partial Public Class AdSpreadTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overridable Overloads Function Update(ByVal UpdateRef As Global.System.Nullable(Of Integer), ByVal ReadyForDisplay As Global.System.Nullable(Of Boolean), ByVal DateAdded As Global.System.Nullable(Of Date), ByVal TimeAdded As Global.System.Nullable(Of Date), ByVal Login As String, ByVal Status As String, ByVal CampaignID As Global.System.Nullable(Of Integer), ByVal CampaignName As String, ByVal LocationID As Global.System.Nullable(Of Integer), ByVal LocUniqueID As String, ByVal LocationName As String, ByVal LocationZip As String, ByVal LocationCity As String, ByVal Duration As Global.System.Nullable(Of Integer), ByVal DisplayPercentage As Global.System.Nullable(Of Integer), ByVal AdSpread As Global.System.Nullable(Of Integer), ByVal Displayed As Global.System.Nullable(Of Boolean), ByVal MediaType As String, ByVal MediaType2 As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal EndDate As Global.System.Nullable(Of Date), ByVal LastScheduleDate As Global.System.Nullable(Of Date), ByVal PlayListNumber As Global.System.Nullable(Of Integer), ByVal TimeSlot1 As Global.System.Nullable(Of Boolean), ByVal TimeSlot2 As Global.System.Nullable(Of Boolean), ByVal TimeSlot3 As Global.System.Nullable(Of Boolean), ByVal TimeSlot4 As Global.System.Nullable(Of Boolean), ByVal TimeSlot5 As Global.System.Nullable(Of Boolean), ByVal TimeSlot6 As Global.System.Nullable(Of Boolean), ByVal TimeSlot7 As Global.System.Nullable(Of Boolean), ByVal TimeSlot8 As Global.System.Nullable(Of Boolean), ByVal TimeSlot9 As Global.System.Nullable(Of Boolean), ByVal TimeSlot10 As Global.System.Nullable(Of Boolean), ByVal TimeSlot11 As Global.System.Nullable(Of Boolean), ByVal TimeSlot12 As Global.System.Nullable(Of Boolean), ByVal TimeSlot13 As Global.System.Nullable(Of Boolean), ByVal TimeSlot14 As Global.System.Nullable(Of Boolean), ByVal TimeSlot15 As Global.System.Nullable(Of Boolean), ByVal TimeSlot16 As Global.System.Nullable(Of Boolean), ByVal TimeSlot17 As Global.System.Nullable(Of Boolean), ByVal TimeSlot18 As Global.System.Nullable(Of Boolean), ByVal TimeSlot19 As Global.System.Nullable(Of Boolean), ByVal TimeSlot20 As Global.System.Nullable(Of Boolean), ByVal TimeSlot21 As Global.System.Nullable(Of Boolean), ByVal TimeSlot22 As Global.System.Nullable(Of Boolean), ByVal TimeSlot23 As Global.System.Nullable(Of Boolean), ByVal TimeSlot24 As Global.System.Nullable(Of Boolean), ByVal Monday As Global.System.Nullable(Of Boolean), ByVal Tuesday As Global.System.Nullable(Of Boolean), ByVal Wednesday As Global.System.Nullable(Of Boolean), ByVal Thursday As Global.System.Nullable(Of Boolean), ByVal Friday As Global.System.Nullable(Of Boolean), ByVal Saturday As Global.System.Nullable(Of Boolean), ByVal Sunday As Global.System.Nullable(Of Boolean), ByVal Original_AdSpreadID As Integer, ByVal Original_UpdateRef As Global.System.Nullable(Of Integer), ByVal Original_ReadyForDisplay As Global.System.Nullable(Of Boolean), ByVal Original_DateAdded As Global.System.Nullable(Of Date), ByVal Original_TimeAdded As Global.System.Nullable(Of Date), ByVal Original_Login As String, ByVal Original_Status As String, ByVal Original_CampaignID As Global.System.Nullable(Of Integer), ByVal Original_CampaignName As String, ByVal Original_LocationID As Global.System.Nullable(Of Integer), ByVal Original_LocUniqueID As String, ByVal Original_LocationName As String, ByVal Original_LocationZip As String, ByVal Original_LocationCity As String, ByVal Original_Duration As Global.System.Nullable(Of Integer), ByVal Original_DisplayPercentage As Global.System.Nullable(Of Integer), ByVal Original_AdSpread As Global.System.Nullable(Of Integer), ByVal Original_Displayed As Global.System.Nullable(Of Boolean), ByVal Original_MediaType As String, ByVal Original_MediaType2 As String, ByVal Original_StartDate As Global.System.Nullable(Of Date), ByVal Original_EndDate As Global.System.Nullable(Of Date), ByVal Original_LastScheduleDate As Global.System.Nullable(Of Date), ByVal Original_PlayListNumber As Global.System.Nullable(Of Integer), ByVal Original_TimeSlot1 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot2 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot3 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot4 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot5 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot6 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot7 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot8 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot9 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot10 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot11 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot12 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot13 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot14 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot15 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot16 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot17 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot18 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot19 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot20 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot21 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot22 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot23 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot24 As Global.System.Nullable(Of Boolean), ByVal Original_Monday As Global.System.Nullable(Of Boolean), ByVal Original_Tuesday As Global.System.Nullable(Of Boolean), ByVal Original_Wednesday As Global.System.Nullable(Of Boolean), ByVal Original_Thursday As Global.System.Nullable(Of Boolean), ByVal Original_Friday As Global.System.Nullable(Of Boolean), ByVal Original_Saturday As Global.System.Nullable(Of Boolean), ByVal Original_Sunday As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(UpdateRef, ReadyForDisplay, DateAdded, TimeAdded, Login, Status, CampaignID, CampaignName, LocationID, LocUniqueID, LocationName, LocationZip, LocationCity, Duration, DisplayPercentage, AdSpread, Displayed, MediaType, MediaType2, StartDate, EndDate, LastScheduleDate, PlayListNumber, TimeSlot1, TimeSlot2, TimeSlot3, TimeSlot4, TimeSlot5, TimeSlot6, TimeSlot7, TimeSlot8, TimeSlot9, TimeSlot10, TimeSlot11, TimeSlot12, TimeSlot13, TimeSlot14, TimeSlot15, TimeSlot16, TimeSlot17, TimeSlot18, TimeSlot19, TimeSlot20, TimeSlot21, TimeSlot22, TimeSlot23, TimeSlot24, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday, Sunday, Original_AdSpreadID, Original_UpdateRef, Original_ReadyForDisplay, Original_DateAdded, Original_TimeAdded, Original_Login, Original_Status, Original_CampaignID, Original_CampaignName, Original_LocationID, Original_LocUniqueID, Original_LocationName, Original_LocationZip, Original_LocationCity, Original_Duration, Original_DisplayPercentage, Original_AdSpread, Original_Displayed, Original_MediaType, Original_MediaType2, Original_StartDate, Original_EndDate, Original_LastScheduleDate, Original_PlayListNumber, Original_TimeSlot1, Original_TimeSlot2, Original_TimeSlot3, Original_TimeSlot4, Original_TimeSlot5, Original_TimeSlot6, Original_TimeSlot7, Original_TimeSlot8, Original_TimeSlot9, Original_TimeSlot10, Original_TimeSlot11, Original_TimeSlot12, Original_TimeSlot13, Original_TimeSlot14, Original_TimeSlot15, Original_TimeSlot16, Original_TimeSlot17, Original_TimeSlot18, Original_TimeSlot19, Original_TimeSlot20, Original_TimeSlot21, Original_TimeSlot22, Original_TimeSlot23, Original_TimeSlot24, Original_Monday, Original_Tuesday, Original_Wednesday, Original_Thursday, Original_Friday, Original_Saturday, Original_Sunday, Original_AdSpreadID)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overridable Function InsertAdSpreadDetails(ByVal NewUpdateRef As Global.System.Nullable(Of Integer), ByVal DateAdded As Global.System.Nullable(Of Date), ByVal TimeAdded As Global.System.Nullable(Of Date), ByVal Login As String, ByVal Status As String, ByVal CampaignID As Global.System.Nullable(Of Integer), ByVal CampaignName As String, ByVal LocationID As Global.System.Nullable(Of Integer), ByVal LocUniqueID As String, ByVal LocationName As String, ByVal LocationZip As String, ByVal LocationCity As String, ByVal Duration As Global.System.Nullable(Of Integer), ByVal MediaType As String, ByVal MediaType2 As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal EndDate As Global.System.Nullable(Of Date), ByVal LastScheduleDate As Global.System.Nullable(Of Date), ByVal PlayListNumber As Global.System.Nullable(Of Integer), ByVal TimeSlot1 As Global.System.Nullable(Of Boolean), ByVal TimeSlot2 As Global.System.Nullable(Of Boolean), ByVal TimeSlot3 As Global.System.Nullable(Of Boolean), ByVal TimeSlot4 As Global.System.Nullable(Of Boolean), ByVal TimeSlot5 As Global.System.Nullable(Of Boolean), ByVal TimeSlot6 As Global.System.Nullable(Of Boolean), ByVal TimeSlot7 As Global.System.Nullable(Of Boolean), ByVal TimeSlot8 As Global.System.Nullable(Of Boolean), ByVal TimeSlot9 As Global.System.Nullable(Of Boolean), ByVal TimeSlot10 As Global.System.Nullable(Of Boolean), ByVal TimeSlot11 As Global.System.Nullable(Of Boolean), ByVal TimeSlot12 As Global.System.Nullable(Of Boolean), ByVal TimeSlot13 As Global.System.Nullable(Of Boolean), ByVal TimeSlot14 As Global.System.Nullable(Of Boolean), ByVal TimeSlot15 As Global.System.Nullable(Of Boolean), ByVal TimeSlot16 As Global.System.Nullable(Of Boolean), ByVal TimeSlot17 As Global.System.Nullable(Of Boolean), ByVal TimeSlot18 As Global.System.Nullable(Of Boolean), ByVal TimeSlot19 As Global.System.Nullable(Of Boolean), ByVal TimeSlot20 As Global.System.Nullable(Of Boolean), ByVal TimeSlot21 As Global.System.Nullable(Of Boolean), ByVal TimeSlot22 As Global.System.Nullable(Of Boolean), ByVal TimeSlot23 As Global.System.Nullable(Of Boolean), ByVal TimeSlot24 As Global.System.Nullable(Of Boolean), ByVal Monday As Global.System.Nullable(Of Boolean), ByVal Tuesday As Global.System.Nullable(Of Boolean), ByVal Wednesday As Global.System.Nullable(Of Boolean), ByVal Thursday As Global.System.Nullable(Of Boolean), ByVal Friday As Global.System.Nullable(Of Boolean), ByVal Saturday As Global.System.Nullable(Of Boolean), ByVal Sunday As Global.System.Nullable(Of Boolean)) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            If (NewUpdateRef.HasValue = true) Then
                command.Parameters(1).Value = CType(NewUpdateRef.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (DateAdded.HasValue = true) Then
                command.Parameters(2).Value = CType(DateAdded.Value,Date)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (TimeAdded.HasValue = true) Then
                command.Parameters(3).Value = CType(TimeAdded.Value,Date)
            Else
                command.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Login Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(Login,String)
            End If
            If (Status Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(Status,String)
            End If
            If (CampaignID.HasValue = true) Then
                command.Parameters(6).Value = CType(CampaignID.Value,Integer)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (CampaignName Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(CampaignName,String)
            End If
            If (LocationID.HasValue = true) Then
                command.Parameters(8).Value = CType(LocationID.Value,Integer)
            Else
                command.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (LocUniqueID Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(LocUniqueID,String)
            End If
            If (LocationName Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(LocationName,String)
            End If
            If (LocationZip Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(LocationZip,String)
            End If
            If (LocationCity Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(LocationCity,String)
            End If
            If (Duration.HasValue = true) Then
                command.Parameters(13).Value = CType(Duration.Value,Integer)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (MediaType Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(MediaType,String)
            End If
            If (MediaType2 Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(MediaType2,String)
            End If
            If (StartDate.HasValue = true) Then
                command.Parameters(16).Value = CType(StartDate.Value,Date)
            Else
                command.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (EndDate.HasValue = true) Then
                command.Parameters(17).Value = CType(EndDate.Value,Date)
            Else
                command.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (LastScheduleDate.HasValue = true) Then
                command.Parameters(18).Value = CType(LastScheduleDate.Value,Date)
            Else
                command.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (PlayListNumber.HasValue = true) Then
                command.Parameters(19).Value = CType(PlayListNumber.Value,Integer)
            Else
                command.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot1.HasValue = true) Then
                command.Parameters(20).Value = CType(TimeSlot1.Value,Boolean)
            Else
                command.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot2.HasValue = true) Then
                command.Parameters(21).Value = CType(TimeSlot2.Value,Boolean)
            Else
                command.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot3.HasValue = true) Then
                command.Parameters(22).Value = CType(TimeSlot3.Value,Boolean)
            Else
                command.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot4.HasValue = true) Then
                command.Parameters(23).Value = CType(TimeSlot4.Value,Boolean)
            Else
                command.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot5.HasValue = true) Then
                command.Parameters(24).Value = CType(TimeSlot5.Value,Boolean)
            Else
                command.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot6.HasValue = true) Then
                command.Parameters(25).Value = CType(TimeSlot6.Value,Boolean)
            Else
                command.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot7.HasValue = true) Then
                command.Parameters(26).Value = CType(TimeSlot7.Value,Boolean)
            Else
                command.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot8.HasValue = true) Then
                command.Parameters(27).Value = CType(TimeSlot8.Value,Boolean)
            Else
                command.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot9.HasValue = true) Then
                command.Parameters(28).Value = CType(TimeSlot9.Value,Boolean)
            Else
                command.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot10.HasValue = true) Then
                command.Parameters(29).Value = CType(TimeSlot10.Value,Boolean)
            Else
                command.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot11.HasValue = true) Then
                command.Parameters(30).Value = CType(TimeSlot11.Value,Boolean)
            Else
                command.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot12.HasValue = true) Then
                command.Parameters(31).Value = CType(TimeSlot12.Value,Boolean)
            Else
                command.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot13.HasValue = true) Then
                command.Parameters(32).Value = CType(TimeSlot13.Value,Boolean)
            Else
                command.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot14.HasValue = true) Then
                command.Parameters(33).Value = CType(TimeSlot14.Value,Boolean)
            Else
                command.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot15.HasValue = true) Then
                command.Parameters(34).Value = CType(TimeSlot15.Value,Boolean)
            Else
                command.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot16.HasValue = true) Then
                command.Parameters(35).Value = CType(TimeSlot16.Value,Boolean)
            Else
                command.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot17.HasValue = true) Then
                command.Parameters(36).Value = CType(TimeSlot17.Value,Boolean)
            Else
                command.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot18.HasValue = true) Then
                command.Parameters(37).Value = CType(TimeSlot18.Value,Boolean)
            Else
                command.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot19.HasValue = true) Then
                command.Parameters(38).Value = CType(TimeSlot19.Value,Boolean)
            Else
                command.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot20.HasValue = true) Then
                command.Parameters(39).Value = CType(TimeSlot20.Value,Boolean)
            Else
                command.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot21.HasValue = true) Then
                command.Parameters(40).Value = CType(TimeSlot21.Value,Boolean)
            Else
                command.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot22.HasValue = true) Then
                command.Parameters(41).Value = CType(TimeSlot22.Value,Boolean)
            Else
                command.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot23.HasValue = true) Then
                command.Parameters(42).Value = CType(TimeSlot23.Value,Boolean)
            Else
                command.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot24.HasValue = true) Then
                command.Parameters(43).Value = CType(TimeSlot24.Value,Boolean)
            Else
                command.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Monday.HasValue = true) Then
                command.Parameters(44).Value = CType(Monday.Value,Boolean)
            Else
                command.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Tuesday.HasValue = true) Then
                command.Parameters(45).Value = CType(Tuesday.Value,Boolean)
            Else
                command.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Wednesday.HasValue = true) Then
                command.Parameters(46).Value = CType(Wednesday.Value,Boolean)
            Else
                command.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Thursday.HasValue = true) Then
                command.Parameters(47).Value = CType(Thursday.Value,Boolean)
            Else
                command.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Friday.HasValue = true) Then
                command.Parameters(48).Value = CType(Friday.Value,Boolean)
            Else
                command.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Saturday.HasValue = true) Then
                command.Parameters(49).Value = CType(Saturday.Value,Boolean)
            Else
                command.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Sunday.HasValue = true) Then
                command.Parameters(50).Value = CType(Sunday.Value,Boolean)
            Else
                command.Parameters(50).Value = Global.System.DBNull.Value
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
