Option Strict Off
Option Explicit On

Namespace ds_MDB_LocationDataSetTableAdapters
    
    Partial Public Class LocationTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal LocUniqueID As String, ByVal Host As String, ByVal LocationName As String, ByVal Status As String, ByVal FreeDemo As Boolean, ByVal DemoDaysUsed As Global.System.Nullable(Of Integer), ByVal DemoExpiry As Global.System.Nullable(Of Date), ByVal Licensed As Boolean, ByVal Orientation As String, ByVal DisplayScreen As Global.System.Nullable(Of Integer), ByVal AccountType As String, ByVal ExpiryDate As Global.System.Nullable(Of Date), ByVal isActive As Boolean, ByVal RemoteService As Boolean, ByVal UpdateAvailable As Boolean, ByVal SyncFrequency As Global.System.Nullable(Of Integer), ByVal RunAtStart As Boolean, ByVal ShowRemoteServiceMsg As Boolean, ByVal HideTray As Boolean, ByVal BusinessName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal Country As String, ByVal Tel As String, ByVal Fax As String, ByVal Email As String, ByVal ContactPerson As String, ByVal ShowFeed As Boolean, ByVal FeedBGColor As String, ByVal FeedTextColor As String, ByVal FeedFontType As String, ByVal FeedFontStyle As String, ByVal FeedFontSize As String, ByVal FeedSpeed As Global.System.Nullable(Of Double), ByVal ShowTime As Boolean, ByVal TimeStyle As String, ByVal TimeSize As String, ByVal TimePosition As String, ByVal TimeFont As String, ByVal TimeBackColor As String, ByVal TimeTextColor As String, ByVal HomePage As String, ByVal ShowRunAlert As Boolean, ByVal InitialProcess As Boolean, ByVal ShowBanner As Boolean, ByVal DriveForFolders As String, ByVal MonitorState As Boolean, ByVal LogTextData As Boolean, ByVal ShowNews As Boolean, ByVal ShowWeather As Boolean, ByVal ShowHoroscope As Boolean, ByVal TransitionType As Global.System.Nullable(Of Integer), ByVal Displayed As Global.System.Nullable(Of Integer), ByVal Revenue As Global.System.Nullable(Of Decimal), ByVal LastStatusDate As Global.System.Nullable(Of Date), ByVal LastStatusTime As Global.System.Nullable(Of Date), ByVal MinutesLastActive As Global.System.Nullable(Of Integer), ByVal Monday As Boolean, ByVal Tuesday As Boolean, ByVal Wednesday As Boolean, ByVal Thursday As Boolean, ByVal Friday As Boolean, ByVal Saturday As Boolean, ByVal Sunday As Boolean, ByVal RebootTime As Global.System.Nullable(Of Integer), ByVal RebootMo As Boolean, ByVal RebootTu As Boolean, ByVal RebootWe As Boolean, ByVal RebootTh As Boolean, ByVal RebootFr As Boolean, ByVal RebootSa As Boolean, ByVal RebootSu As Boolean) As Integer
            If (LocUniqueID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(LocUniqueID,String)
            End If
            If (Host Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Host,String)
            End If
            If (LocationName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(LocationName,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Status,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(FreeDemo,Boolean)
            If (DemoDaysUsed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(DemoDaysUsed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (DemoExpiry.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(DemoExpiry.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(Licensed,Boolean)
            If (Orientation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Orientation,String)
            End If
            If (DisplayScreen.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(DisplayScreen.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (AccountType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(AccountType,String)
            End If
            If (ExpiryDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ExpiryDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(isActive,Boolean)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(RemoteService,Boolean)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(UpdateAvailable,Boolean)
            If (SyncFrequency.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(SyncFrequency.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(RunAtStart,Boolean)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(ShowRemoteServiceMsg,Boolean)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(HideTray,Boolean)
            If (BusinessName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(BusinessName,String)
            End If
            If (Address1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Address1,String)
            End If
            If (Address2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Address2,String)
            End If
            If (City Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(City,String)
            End If
            If (State Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(State,String)
            End If
            If (Zip Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Zip,String)
            End If
            If (Country Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Country,String)
            End If
            If (Tel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Tel,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Fax,String)
            End If
            If (Email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Email,String)
            End If
            If (ContactPerson Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ContactPerson,String)
            End If
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(ShowFeed,Boolean)
            If (FeedBGColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(FeedBGColor,String)
            End If
            If (FeedTextColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(FeedTextColor,String)
            End If
            If (FeedFontType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(FeedFontType,String)
            End If
            If (FeedFontStyle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(FeedFontStyle,String)
            End If
            If (FeedFontSize Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(FeedFontSize,String)
            End If
            If (FeedSpeed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(FeedSpeed.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(ShowTime,Boolean)
            If (TimeStyle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(TimeStyle,String)
            End If
            If (TimeSize Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(TimeSize,String)
            End If
            If (TimePosition Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(TimePosition,String)
            End If
            If (TimeFont Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(TimeFont,String)
            End If
            If (TimeBackColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(TimeBackColor,String)
            End If
            If (TimeTextColor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(TimeTextColor,String)
            End If
            If (HomePage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(HomePage,String)
            End If
            Me.Adapter.InsertCommand.Parameters(45).Value = CType(ShowRunAlert,Boolean)
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(InitialProcess,Boolean)
            Me.Adapter.InsertCommand.Parameters(47).Value = CType(ShowBanner,Boolean)
            If (DriveForFolders Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(DriveForFolders,String)
            End If
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(MonitorState,Boolean)
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(LogTextData,Boolean)
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(ShowNews,Boolean)
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(ShowWeather,Boolean)
            Me.Adapter.InsertCommand.Parameters(53).Value = CType(ShowHoroscope,Boolean)
            If (TransitionType.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(TransitionType.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Displayed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Displayed.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Revenue.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Revenue.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (LastStatusDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(LastStatusDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (LastStatusTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(LastStatusTime.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (MinutesLastActive.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(MinutesLastActive.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(Monday,Boolean)
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(Tuesday,Boolean)
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(Wednesday,Boolean)
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(Thursday,Boolean)
            Me.Adapter.InsertCommand.Parameters(64).Value = CType(Friday,Boolean)
            Me.Adapter.InsertCommand.Parameters(65).Value = CType(Saturday,Boolean)
            Me.Adapter.InsertCommand.Parameters(66).Value = CType(Sunday,Boolean)
            If (RebootTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(RebootTime.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(68).Value = CType(RebootMo,Boolean)
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(RebootTu,Boolean)
            Me.Adapter.InsertCommand.Parameters(70).Value = CType(RebootWe,Boolean)
            Me.Adapter.InsertCommand.Parameters(71).Value = CType(RebootTh,Boolean)
            Me.Adapter.InsertCommand.Parameters(72).Value = CType(RebootFr,Boolean)
            Me.Adapter.InsertCommand.Parameters(73).Value = CType(RebootSa,Boolean)
            Me.Adapter.InsertCommand.Parameters(74).Value = CType(RebootSu,Boolean)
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
