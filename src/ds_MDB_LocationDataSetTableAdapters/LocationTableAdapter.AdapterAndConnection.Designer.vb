Namespace ds_MDB_LocationDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class LocationTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Location"
            Me._adapter.TableMappings.Add(tableMapping)
            'The Location columns in the order of the Insert method's parameters; LocationID is the AutoNumber key.
            Dim columns() As String = ("LocUniqueID,Host,LocationName,Status,FreeDemo,DemoDaysUsed,DemoExpiry,Licensed,O"& _ 
                "rientation,DisplayScreen,AccountType,ExpiryDate,isActive,RemoteService,UpdateAva"& _ 
                "ilable,SyncFrequency,RunAtStart,ShowRemoteServiceMsg,HideTray,BusinessName,Addre"& _ 
                "ss1,Address2,City,State,Zip,Country,Tel,Fax,Email,ContactPerson,ShowFeed,FeedBGC"& _ 
                "olor,FeedTextColor,FeedFontType,FeedFontStyle,FeedFontSize,FeedSpeed,ShowTime,Ti"& _ 
                "meStyle,TimeSize,TimePosition,TimeFont,TimeBackColor,TimeTextColor,HomePage,Show"& _ 
                "RunAlert,InitialProcess,ShowBanner,DriveForFolders,MonitorState,LogTextData,Show"& _ 
                "News,ShowWeather,ShowHoroscope,TransitionType,Displayed,Revenue,LastStatusDate,L"& _ 
                "astStatusTime,MinutesLastActive,Monday,Tuesday,Wednesday,Thursday,Friday,Saturda"& _ 
                "y,Sunday,RebootTime,RebootMo,RebootTu,RebootWe,RebootTh,RebootFr,RebootSa,Reboot"& _ 
                "Su").Split(","c)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `Location` (`" & String.Join("`, `", columns) & "`) VALUES (" & String.Join(", ", Global.System.Linq.Enumerable.Repeat("?", columns.Length)) & ")"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            For Each column As String In columns
                Me._adapter.InsertCommand.Parameters.AddWithValue(column, Global.System.DBNull.Value).SourceColumn = column
            Next
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.ixsaVex.My.MySettings.Default.ixsaVexMDBConnectionString
        End Sub
    End Class
    
End Namespace
