Namespace dsAdSpreadDataSetTableAdapters
    
    Partial Public Class AdSpreadTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Insert(ByVal UpdateRef As Global.System.Nullable(Of Integer), ByVal ReadyForDisplay As Global.System.Nullable(Of Boolean), ByVal DateAdded As Global.System.Nullable(Of Date), ByVal TimeAdded As Global.System.Nullable(Of Date), ByVal Login As String, ByVal Status As String, ByVal CampaignID As Global.System.Nullable(Of Integer), ByVal CampaignName As String, ByVal LocationID As Global.System.Nullable(Of Integer), ByVal LocUniqueID As String, ByVal LocationName As String, ByVal LocationZip As String, ByVal LocationCity As String, ByVal Duration As Global.System.Nullable(Of Integer), ByVal DisplayPercentage As Global.System.Nullable(Of Integer), ByVal AdSpread As Global.System.Nullable(Of Integer), ByVal Displayed As Global.System.Nullable(Of Boolean), ByVal MediaType As String, ByVal MediaType2 As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal EndDate As Global.System.Nullable(Of Date), ByVal LastScheduleDate As Global.System.Nullable(Of Date), ByVal PlayListNumber As Global.System.Nullable(Of Integer), ByVal TimeSlot1 As Global.System.Nullable(Of Boolean), ByVal TimeSlot2 As Global.System.Nullable(Of Boolean), ByVal TimeSlot3 As Global.System.Nullable(Of Boolean), ByVal TimeSlot4 As Global.System.Nullable(Of Boolean), ByVal TimeSlot5 As Global.System.Nullable(Of Boolean), ByVal TimeSlot6 As Global.System.Nullable(Of Boolean), ByVal TimeSlot7 As Global.System.Nullable(Of Boolean), ByVal TimeSlot8 As Global.System.Nullable(Of Boolean), ByVal TimeSlot9 As Global.System.Nullable(Of Boolean), ByVal TimeSlot10 As Global.System.Nullable(Of Boolean), ByVal TimeSlot11 As Global.System.Nullable(Of Boolean), ByVal TimeSlot12 As Global.System.Nullable(Of Boolean), ByVal TimeSlot13 As Global.System.Nullable(Of Boolean), ByVal TimeSlot14 As Global.System.Nullable(Of Boolean), ByVal TimeSlot15 As Global.System.Nullable(Of Boolean), ByVal TimeSlot16 As Global.System.Nullable(Of Boolean), ByVal TimeSlot17 As Global.System.Nullable(Of Boolean), ByVal TimeSlot18 As Global.System.Nullable(Of Boolean), ByVal TimeSlot19 As Global.System.Nullable(Of Boolean), ByVal TimeSlot20 As Global.System.Nullable(Of Boolean), ByVal TimeSlot21 As Global.System.Nullable(Of Boolean), ByVal TimeSlot22 As Global.System.Nullable(Of Boolean), ByVal TimeSlot23 As Global.System.Nullable(Of Boolean), ByVal TimeSlot24 As Global.System.Nullable(Of Boolean), ByVal Monday As Global.System.Nullable(Of Boolean), ByVal Tuesday As Global.System.Nullable(Of Boolean), ByVal Wednesday As Global.System.Nullable(Of Boolean), ByVal Thursday As Global.System.Nullable(Of Boolean), ByVal Friday As Global.System.Nullable(Of Boolean), ByVal Saturday As Global.System.Nullable(Of Boolean), ByVal Sunday As Global.System.Nullable(Of Boolean)) As Integer
            If (UpdateRef.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(UpdateRef.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (ReadyForDisplay.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ReadyForDisplay.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (DateAdded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(DateAdded.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (TimeAdded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(TimeAdded.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Login Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Login,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Status,String)
            End If
            If (CampaignID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(CampaignID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (CampaignName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(CampaignName,String)
            End If
            If (LocationID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(LocationID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (LocUniqueID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(LocUniqueID,String)
            End If
            If (LocationName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(LocationName,String)
            End If
            If (LocationZip Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(LocationZip,String)
            End If
            If (LocationCity Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(LocationCity,String)
            End If
            If (Duration.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Duration.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (DisplayPercentage.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(DisplayPercentage.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (AdSpread.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(AdSpread.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Displayed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Displayed.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (MediaType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(MediaType,String)
            End If
            If (MediaType2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(MediaType2,String)
            End If
            If (StartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (EndDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(EndDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (LastScheduleDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(LastScheduleDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (PlayListNumber.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(PlayListNumber.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(TimeSlot1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(TimeSlot2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(TimeSlot3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(TimeSlot4.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(TimeSlot5.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(TimeSlot6.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(TimeSlot7.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(TimeSlot8.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(TimeSlot9.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(TimeSlot10.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(TimeSlot11.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(TimeSlot12.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(TimeSlot13.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(TimeSlot14.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(TimeSlot15.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(TimeSlot16.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(TimeSlot17.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(TimeSlot18.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(TimeSlot19.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(TimeSlot20.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(TimeSlot21.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(TimeSlot22.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(TimeSlot23.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(TimeSlot24.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Monday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Monday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Tuesday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Tuesday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Wednesday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Wednesday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Thursday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Thursday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Friday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Friday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Saturday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Saturday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Sunday.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Sunday.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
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
