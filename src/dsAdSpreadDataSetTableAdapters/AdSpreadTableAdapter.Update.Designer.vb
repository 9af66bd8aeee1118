Option Strict Off
Option Explicit On

Namespace dsAdSpreadDataSetTableAdapters

    Partial Public Class AdSpreadTableAdapter
        Inherits Global.System.ComponentModel.Component

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal UpdateRef As Global.System.Nullable(Of Integer), ByVal ReadyForDisplay As Global.System.Nullable(Of Boolean), ByVal DateAdded As Global.System.Nullable(Of Date), ByVal TimeAdded As Global.System.Nullable(Of Date), ByVal Login As String, ByVal Status As String, ByVal CampaignID As Global.System.Nullable(Of Integer), ByVal CampaignName As String, ByVal LocationID As Global.System.Nullable(Of Integer), ByVal LocUniqueID As String, ByVal LocationName As String, ByVal LocationZip As String, ByVal LocationCity As String, ByVal Duration As Global.System.Nullable(Of Integer), ByVal DisplayPercentage As Global.System.Nullable(Of Integer), ByVal AdSpread As Global.System.Nullable(Of Integer), ByVal Displayed As Global.System.Nullable(Of Boolean), ByVal MediaType As String, ByVal MediaType2 As String, ByVal StartDate As Global.System.Nullable(Of Date), ByVal EndDate As Global.System.Nullable(Of Date), ByVal LastScheduleDate As Global.System.Nullable(Of Date), ByVal PlayListNumber As Global.System.Nullable(Of Integer), ByVal TimeSlot1 As Global.System.Nullable(Of Boolean), ByVal TimeSlot2 As Global.System.Nullable(Of Boolean), ByVal TimeSlot3 As Global.System.Nullable(Of Boolean), ByVal TimeSlot4 As Global.System.Nullable(Of Boolean), ByVal TimeSlot5 As Global.System.Nullable(Of Boolean), ByVal TimeSlot6 As Global.System.Nullable(Of Boolean), ByVal TimeSlot7 As Global.System.Nullable(Of Boolean), ByVal TimeSlot8 As Global.System.Nullable(Of Boolean), ByVal TimeSlot9 As Global.System.Nullable(Of Boolean), ByVal TimeSlot10 As Global.System.Nullable(Of Boolean), ByVal TimeSlot11 As Global.System.Nullable(Of Boolean), ByVal TimeSlot12 As Global.System.Nullable(Of Boolean), ByVal TimeSlot13 As Global.System.Nullable(Of Boolean), ByVal TimeSlot14 As Global.System.Nullable(Of Boolean), ByVal TimeSlot15 As Global.System.Nullable(Of Boolean), ByVal TimeSlot16 As Global.System.Nullable(Of Boolean), ByVal TimeSlot17 As Global.System.Nullable(Of Boolean), ByVal TimeSlot18 As Global.System.Nullable(Of Boolean), ByVal TimeSlot19 As Global.System.Nullable(Of Boolean), ByVal TimeSlot20 As Global.System.Nullable(Of Boolean), ByVal TimeSlot21 As Global.System.Nullable(Of Boolean), ByVal TimeSlot22 As Global.System.Nullable(Of Boolean), ByVal TimeSlot23 As Global.System.Nullable(Of Boolean), ByVal TimeSlot24 As Global.System.Nullable(Of Boolean), ByVal Monday As Global.System.Nullable(Of Boolean), ByVal Tuesday As Global.System.Nullable(Of Boolean), ByVal Wednesday As Global.System.Nullable(Of Boolean), ByVal Thursday As Global.System.Nullable(Of Boolean), ByVal Friday As Global.System.Nullable(Of Boolean), ByVal Saturday As Global.System.Nullable(Of Boolean), ByVal Sunday As Global.System.Nullable(Of Boolean), ByVal Original_AdSpreadID As Integer, ByVal Original_UpdateRef As Global.System.Nullable(Of Integer), ByVal Original_ReadyForDisplay As Global.System.Nullable(Of Boolean), ByVal Original_DateAdded As Global.System.Nullable(Of Date), ByVal Original_TimeAdded As Global.System.Nullable(Of Date), ByVal Original_Login As String, ByVal Original_Status As String, ByVal Original_CampaignID As Global.System.Nullable(Of Integer), ByVal Original_CampaignName As String, ByVal Original_LocationID As Global.System.Nullable(Of Integer), ByVal Original_LocUniqueID As String, ByVal Original_LocationName As String, ByVal Original_LocationZip As String, ByVal Original_LocationCity As String, ByVal Original_Duration As Global.System.Nullable(Of Integer), ByVal Original_DisplayPercentage As Global.System.Nullable(Of Integer), ByVal Original_AdSpread As Global.System.Nullable(Of Integer), ByVal Original_Displayed As Global.System.Nullable(Of Boolean), ByVal Original_MediaType As String, ByVal Original_MediaType2 As String, ByVal Original_StartDate As Global.System.Nullable(Of Date), ByVal Original_EndDate As Global.System.Nullable(Of Date), ByVal Original_LastScheduleDate As Global.System.Nullable(Of Date), ByVal Original_PlayListNumber As Global.System.Nullable(Of Integer), ByVal Original_TimeSlot1 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot2 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot3 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot4 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot5 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot6 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot7 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot8 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot9 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot10 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot11 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot12 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot13 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot14 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot15 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot16 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot17 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot18 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot19 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot20 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot21 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot22 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot23 As Global.System.Nullable(Of Boolean), ByVal Original_TimeSlot24 As Global.System.Nullable(Of Boolean), ByVal Original_Monday As Global.System.Nullable(Of Boolean), ByVal Original_Tuesday As Global.System.Nullable(Of Boolean), ByVal Original_Wednesday As Global.System.Nullable(Of Boolean), ByVal Original_Thursday As Global.System.Nullable(Of Boolean), ByVal Original_Friday As Global.System.Nullable(Of Boolean), ByVal Original_Saturday As Global.System.Nullable(Of Boolean), ByVal Original_Sunday As Global.System.Nullable(Of Boolean), ByVal AdSpreadID As Integer) As Integer
            If (UpdateRef.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(0), Global.System.Data.SqlClient.SqlParameter).Value = CType(UpdateRef.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(0), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (ReadyForDisplay.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(1), Global.System.Data.SqlClient.SqlParameter).Value = CType(ReadyForDisplay.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(1), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (DateAdded.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(2), Global.System.Data.SqlClient.SqlParameter).Value = CType(DateAdded.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(2), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeAdded.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(3), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeAdded.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(3), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Login Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(4), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(4), Global.System.Data.SqlClient.SqlParameter).Value = CType(Login, String)
            End If
            If (Status Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(5), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(5), Global.System.Data.SqlClient.SqlParameter).Value = CType(Status, String)
            End If
            If (CampaignID.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(6), Global.System.Data.SqlClient.SqlParameter).Value = CType(CampaignID.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(6), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (CampaignName Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(7), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(7), Global.System.Data.SqlClient.SqlParameter).Value = CType(CampaignName, String)
            End If
            If (LocationID.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(8), Global.System.Data.SqlClient.SqlParameter).Value = CType(LocationID.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(8), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (LocUniqueID Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(9), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(9), Global.System.Data.SqlClient.SqlParameter).Value = CType(LocUniqueID, String)
            End If
            If (LocationName Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(10), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(10), Global.System.Data.SqlClient.SqlParameter).Value = CType(LocationName, String)
            End If
            If (LocationZip Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(11), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(11), Global.System.Data.SqlClient.SqlParameter).Value = CType(LocationZip, String)
            End If
            If (LocationCity Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(12), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(12), Global.System.Data.SqlClient.SqlParameter).Value = CType(LocationCity, String)
            End If
            If (Duration.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(13), Global.System.Data.SqlClient.SqlParameter).Value = CType(Duration.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(13), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (DisplayPercentage.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(14), Global.System.Data.SqlClient.SqlParameter).Value = CType(DisplayPercentage.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(14), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (AdSpread.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(15), Global.System.Data.SqlClient.SqlParameter).Value = CType(AdSpread.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(15), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Displayed.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(16), Global.System.Data.SqlClient.SqlParameter).Value = CType(Displayed.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(16), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (MediaType Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(17), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(17), Global.System.Data.SqlClient.SqlParameter).Value = CType(MediaType, String)
            End If
            If (MediaType2 Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(18), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(18), Global.System.Data.SqlClient.SqlParameter).Value = CType(MediaType2, String)
            End If
            If (StartDate.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(19), Global.System.Data.SqlClient.SqlParameter).Value = CType(StartDate.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(19), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (EndDate.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(20), Global.System.Data.SqlClient.SqlParameter).Value = CType(EndDate.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(20), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (LastScheduleDate.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(21), Global.System.Data.SqlClient.SqlParameter).Value = CType(LastScheduleDate.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(21), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (PlayListNumber.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(22), Global.System.Data.SqlClient.SqlParameter).Value = CType(PlayListNumber.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(22), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot1.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(23), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot1.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(23), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot2.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(24), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot2.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(24), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot3.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(25), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot3.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(25), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot4.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(26), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot4.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(26), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot5.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(27), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot5.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(27), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot6.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(28), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot6.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(28), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot7.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(29), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot7.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(29), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot8.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(30), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot8.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(30), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot9.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(31), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot9.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(31), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot10.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(32), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot10.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(32), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot11.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(33), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot11.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(33), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot12.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(34), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot12.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(34), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot13.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(35), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot13.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(35), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot14.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(36), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot14.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(36), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot15.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(37), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot15.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(37), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot16.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(38), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot16.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(38), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot17.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(39), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot17.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(39), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot18.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(40), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot18.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(40), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot19.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(41), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot19.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(41), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot20.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(42), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot20.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(42), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot21.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(43), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot21.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(43), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot22.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(44), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot22.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(44), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot23.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(45), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot23.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(45), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (TimeSlot24.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(46), Global.System.Data.SqlClient.SqlParameter).Value = CType(TimeSlot24.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(46), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Monday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(47), Global.System.Data.SqlClient.SqlParameter).Value = CType(Monday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(47), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Tuesday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(48), Global.System.Data.SqlClient.SqlParameter).Value = CType(Tuesday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(48), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Wednesday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(49), Global.System.Data.SqlClient.SqlParameter).Value = CType(Wednesday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(49), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Thursday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(50), Global.System.Data.SqlClient.SqlParameter).Value = CType(Thursday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(50), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Friday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(51), Global.System.Data.SqlClient.SqlParameter).Value = CType(Friday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(51), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Saturday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(52), Global.System.Data.SqlClient.SqlParameter).Value = CType(Saturday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(52), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Sunday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(53), Global.System.Data.SqlClient.SqlParameter).Value = CType(Sunday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(53), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            CType(Me.Adapter.UpdateCommand.Parameters(54), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_AdSpreadID, Integer)
            If (Original_UpdateRef.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(55), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(56), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_UpdateRef.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(55), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(56), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_ReadyForDisplay.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(57), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(58), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_ReadyForDisplay.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(57), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(58), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_DateAdded.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(59), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(60), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_DateAdded.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(59), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(60), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeAdded.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(61), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(62), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeAdded.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(61), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(62), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Login Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(63), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(64), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(63), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(64), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Login, String)
            End If
            If (Original_Status Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(65), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(66), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(65), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(66), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Status, String)
            End If
            If (Original_CampaignID.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(67), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(68), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_CampaignID.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(67), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(68), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_CampaignName Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(69), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(70), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(69), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(70), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_CampaignName, String)
            End If
            If (Original_LocationID.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(71), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(72), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_LocationID.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(71), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(72), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_LocUniqueID Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(73), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(74), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(73), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(74), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_LocUniqueID, String)
            End If
            If (Original_LocationName Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(75), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(76), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(75), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(76), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_LocationName, String)
            End If
            If (Original_LocationZip Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(77), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(78), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(77), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(78), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_LocationZip, String)
            End If
            If (Original_LocationCity Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(79), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(80), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(79), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(80), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_LocationCity, String)
            End If
            If (Original_Duration.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(81), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(82), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Duration.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(81), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(82), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_DisplayPercentage.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(83), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(84), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_DisplayPercentage.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(83), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(84), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_AdSpread.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(85), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(86), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_AdSpread.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(85), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(86), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Displayed.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(87), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(88), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Displayed.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(87), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(88), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_MediaType Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(89), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(90), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(89), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(90), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_MediaType, String)
            End If
            If (Original_MediaType2 Is Nothing) Then
                CType(Me.Adapter.UpdateCommand.Parameters(91), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(92), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(91), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(92), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_MediaType2, String)
            End If
            If (Original_StartDate.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(93), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(94), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_StartDate.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(93), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(94), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_EndDate.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(95), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(96), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_EndDate.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(95), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(96), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_LastScheduleDate.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(97), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(98), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_LastScheduleDate.Value, Date)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(97), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(98), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_PlayListNumber.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(99), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(100), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_PlayListNumber.Value, Integer)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(99), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(100), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot1.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(101), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(102), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot1.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(101), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(102), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot2.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(103), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(104), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot2.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(103), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(104), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot3.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(105), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(106), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot3.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(105), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(106), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot4.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(107), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(108), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot4.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(107), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(108), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot5.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(109), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(110), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot5.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(109), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(110), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot6.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(111), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(112), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot6.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(111), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(112), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot7.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(113), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(114), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot7.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(113), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(114), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot8.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(115), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(116), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot8.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(115), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(116), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot9.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(117), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(118), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot9.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(117), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(118), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot10.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(119), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(120), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot10.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(119), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(120), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot11.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(121), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(122), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot11.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(121), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(122), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot12.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(123), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(124), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot12.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(123), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(124), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot13.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(125), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(126), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot13.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(125), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(126), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot14.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(127), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(128), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot14.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(127), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(128), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot15.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(129), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(130), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot15.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(129), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(130), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot16.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(131), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(132), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot16.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(131), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(132), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot17.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(133), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(134), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot17.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(133), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(134), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot18.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(135), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(136), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot18.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(135), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(136), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot19.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(137), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(138), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot19.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(137), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(138), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot20.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(139), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(140), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot20.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(139), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(140), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot21.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(141), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(142), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot21.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(141), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(142), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot22.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(143), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(144), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot22.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(143), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(144), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot23.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(145), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(146), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot23.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(145), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(146), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_TimeSlot24.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(147), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(148), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_TimeSlot24.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(147), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(148), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Monday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(149), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(150), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Monday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(149), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(150), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Tuesday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(151), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(152), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Tuesday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(151), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(152), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Wednesday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(153), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(154), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Wednesday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(153), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(154), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Thursday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(155), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(156), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Thursday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(155), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(156), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Friday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(157), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(158), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Friday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(157), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(158), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Saturday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(159), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(160), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Saturday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(159), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(160), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            If (Original_Sunday.HasValue = True) Then
                CType(Me.Adapter.UpdateCommand.Parameters(161), Global.System.Data.SqlClient.SqlParameter).Value = CType(0, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(162), Global.System.Data.SqlClient.SqlParameter).Value = CType(Original_Sunday.Value, Boolean)
            Else
                CType(Me.Adapter.UpdateCommand.Parameters(161), Global.System.Data.SqlClient.SqlParameter).Value = CType(1, Object)
                CType(Me.Adapter.UpdateCommand.Parameters(162), Global.System.Data.SqlClient.SqlParameter).Value = Global.System.DBNull.Value
            End If
            CType(Me.Adapter.UpdateCommand.Parameters(163), Global.System.Data.SqlClient.SqlParameter).Value = CType(AdSpreadID, Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

    End Class

End Namespace
