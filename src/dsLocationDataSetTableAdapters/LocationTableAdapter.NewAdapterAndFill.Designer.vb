Namespace dsLocationDataSetTableAdapters
    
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
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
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
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Location"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.ixsaVex.My.MySettings.Default.ixsaVexConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT LocationID, LocUniqueID, MacAddress, Host, LocationName, Status, Licensed"& _ 
                ", Orientation, BusinessName, Address1, Address2, City, State, Zip, Country, Tel,"& _ 
                " Fax, Email, ContactPerson, HomePage, ShowRunAlert, DriveForFolders, MonitorStat"& _ 
                "e, LogTextData, Displayed, Revenue, DialupUsername, DialupPassword, DialupNumber"& _ 
                ", LastStatusDate, LastStatusTime, MinutesLastActive, Monday, Tuesday, Wednesday,"& _ 
                " Thursday, Friday, Saturday, Sunday, Sa0000_0030, Sa0030_0100, Sa0100_0130, Sa01"& _ 
                "30_0200, Sa0200_0230, Sa0230_0300, Sa0300_0330, Sa0330_0400, Sa0400_0430, Sa0430"& _ 
                "_0500, Sa0500_0530, Sa0530_0600, Sa0600_0630, Sa0630_0700, Sa0700_0730, Sa0730_0"& _ 
                "800, Sa0800_0830, Sa0830_0900, Sa0900_0930, Sa0930_1000, Sa1000_1030, Sa1030_110"& _ 
                "0, Sa1100_1130, Sa1130_1200, Sa1200_1230, Sa1230_1300, Sa1300_1330, Sa1330_1400,"& _ 
                " Sa1400_1430, Sa1430_1500, Sa1500_1530, Sa1530_1600, Sa1600_1630, Sa1630_1700, S"& _ 
                "a1700_1730, Sa1730_1800, Sa1800_1830, Sa1830_1900, Sa1900_1930, Sa1930_2000, Sa2"& _ 
                "000_2030, Sa2030_2100, Sa2100_2130, Sa2130_2200, Sa2200_2230, Sa2230_2300, Sa230"& _ 
                "0_2330, Sa2330_2400, Su0000_0030, Su0030_0100, Su0100_0130, Su0130_0200, Su0200_"& _ 
                "0230, Su0230_0300, Su0300_0330, Su0330_0400, Su0400_0430, Su0430_0500, Su0500_05"& _ 
                "30, Su0530_0600, Su0600_0630, Su0630_0700, Su0700_0730, Su0730_0800, Su0800_0830"& _ 
                ", Su0830_0900, Su0900_0930, Su0930_1000, Su1000_1030, Su1030_1100, Su1100_1130, "& _ 
                "Su1130_1200, Su1200_1230, Su1230_1300, Su1300_1330, Su1330_1400, Su1400_1430, Su"& _ 
                "1430_1500, Su1500_1530, Su1530_1600, Su1600_1630, Su1630_1700, Su1700_1730, Su17"& _ 
                "30_1800, Su1800_1830, Su1830_1900, Su1900_1930, Su1930_2000, Su2000_2030, Su2030"& _ 
                "_2100, Su2100_2130, Su2130_2200, Su2200_2230, Su2230_2300, Su2300_2330, Su2330_2"& _ 
                "400, Mo0000_0030, Mo0030_0100, Mo0100_0130, Mo0130_0200, Mo0200_0230, Mo0230_030"& _ 
                "0, Mo0300_0330, Mo0330_0400, Mo0400_0430, Mo0430_0500, Mo0500_0530, Mo0530_0600,"& _ 
                " Mo0600_0630, Mo0630_0700, Mo0700_0730, Mo0730_0800, Mo0800_0830, Mo0830_0900, M"& _ 
                "o0900_0930, Mo0930_1000, Mo1000_1030, Mo1030_1100, Mo1100_1130, Mo1130_1200, Mo1"& _ 
                "200_1230, Mo1230_1300, Mo1300_1330, Mo1330_1400, Mo1400_1430, Mo1430_1500, Mo150"& _ 
                "0_1530, Mo1530_1600, Mo1600_1630, Mo1630_1700, Mo1700_1730, Mo1730_1800, Mo1800_"& _ 
                "1830, Mo1830_1900, Mo1900_1930, Mo1930_2000, Mo2000_2030, Mo2030_2100, Mo2100_21"& _ 
                "30, Mo2130_2200, Mo2200_2230, Mo2230_2300, Mo2300_2330, Mo2330_2400, Tu0000_0030"& _ 
                ", Tu0030_0100, Tu0100_0130, Tu0130_0200, Tu0200_0230, Tu0230_0300, Tu0300_0330, "& _ 
                "Tu0330_0400, Tu0400_0430, Tu0430_0500, Tu0500_0530, Tu0530_0600, Tu0600_0630, Tu"& _ 
                "0630_0700, Tu0700_0730, Tu0730_0800, Tu0800_0830, Tu0830_0900, Tu0900_0930, Tu09"& _ 
                "30_1000, Tu1000_1030, Tu1030_1100, Tu1100_1130, Tu1130_1200, Tu1200_1230, Tu1230"& _ 
                "_1300, Tu1300_1330, Tu1330_1400, Tu1400_1430, Tu1430_1500, Tu1500_1530, Tu1530_1"& _ 
                "600, Tu1600_1630, Tu1630_1700, Tu1700_1730, Tu1730_1800, Tu1800_1830, Tu1830_190"& _ 
                "0, Tu1900_1930, Tu1930_2000, Tu2000_2030, Tu2030_2100, Tu2100_2130, Tu2130_2200,"& _ 
                " Tu2200_2230, Tu2230_2300, Tu2300_2330, Tu2330_2400, We0000_0030, We0030_0100, W"& _ 
                "e0100_0130, We0130_0200, We0200_0230, We0230_0300, We0300_0330, We0330_0400, We0"& _ 
                "400_0430, We0430_0500, We0500_0530, We0530_0600, We0600_0630, We0630_0700, We070"& _ 
                "0_0730, We0730_0800, We0800_0830, We0830_0900, We0900_0930, We0930_1000, We1000_"& _ 
                "1030, We1030_1100, We1100_1130, We1130_1200, We1200_1230, We1230_1300, We1300_13"& _ 
                "30, We1330_1400, We1400_1430, We1430_1500, We1500_1530, We1530_1600, We1600_1630"& _ 
                ", We1630_1700, We1700_1730, We1730_1800, We1800_1830, We1830_1900, We1900_1930, "& _ 
                "We1930_2000, We2000_2030, We2030_2100, We2100_2130, We2130_2200, We2200_2230, We"& _ 
                "2230_2300, We2300_2330, We2330_2400, Th0000_0030, Th0030_0100, Th0100_0130, Th01"& _ 
                "30_0200, Th0200_0230, Th0230_0300, Th0300_0330, Th0330_0400, Th0400_0430, Th0430"& _ 
                "_0500, Th0500_0530, Th0530_0600, Th0600_0630, Th0630_0700, Th0700_0730, Th0730_0"& _ 
                "800, Th0800_0830, Th0830_0900, Th0900_0930, Th0930_1000, Th1000_1030, Th1030_110"& _ 
                "0, Th1100_1130, Th1130_1200, Th1200_1230, Th1230_1300, Th1300_1330, Th1330_1400,"& _ 
                " Th1400_1430, Th1430_1500, Th1500_1530, Th1530_1600, Th1600_1630, Th1630_1700, T"& _ 
                "h1700_1730, Th1730_1800, Th1800_1830, Th1830_1900, Th1900_1930, Th1930_2000, Th2"& _ 
                "000_2030, Th2030_2100, Th2100_2130, Th2130_2200, Th2200_2230, Th2230_2300, Th230"& _ 
                "0_2330, Th2330_2400, Fr0000_0030, Fr0030_0100, Fr0100_0130, Fr0130_0200, Fr0200_"& _ 
                "0230, Fr0230_0300, Fr0300_0330, Fr0330_0400, Fr0400_0430, Fr0430_0500, Fr0500_05"& _ 
                "30, Fr0530_0600, Fr0600_0630, Fr0630_0700, Fr0700_0730, Fr0730_0800, Fr0800_0830"& _ 
                ", Fr0830_0900, Fr0900_0930, Fr0930_1000, Fr1000_1030, Fr1030_1100, Fr1100_1130, "& _ 
                "Fr1130_1200, Fr1200_1230, Fr1230_1300, Fr1300_1330, Fr1330_1400, Fr1400_1430, Fr"& _ 
                "1430_1500, Fr1500_1530, Fr1530_1600, Fr1600_1630, Fr1630_1700, Fr1700_1730, Fr17"& _ 
                "30_1800, Fr1800_1830, Fr1830_1900, Fr1900_1930, Fr1930_2000, Fr2000_2030, Fr2030"& _ 
                "_2100, Fr2100_2130, Fr2130_2200, Fr2200_2230, Fr2230_2300, Fr2300_2330, Fr2330_2"& _ 
                "400, ExpiryDate, isActive, UpdateAvailable, SyncFrequency, AccountType, ShowFeed"& _ 
                ", FeedBGColor, FeedTextColor, FeedSpeed, InitialProcess, ShowBanner, FreeDemo, D"& _ 
                "emoDaysUsed, DemoExpiry FROM Location"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "UpdateEditScreen"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            'The procedure's parameters in the order the method sets them (1 on); their types come from the values.
            For Each parameterName As String In ("LocationName,Orientation,BusinessName,Address1,Address2,City,State,Zip,Country,T"& _ 
                "el,Fax,Email,ContactPerson,Monday,Tuesday,Wednesday,Thursday,Friday,Saturday,Sun"& _ 
                "day,Sa0000_0030,Sa0030_0100,Sa0100_0130,Sa0130_0200,Sa0200_0230,Sa0230_0300,Sa03"& _ 
                "00_0330,Sa0330_0400,Sa0400_0430,Sa0430_0500,Sa0500_0530,Sa0530_0600,Sa0600_0630,"& _ 
                "Sa0630_0700,Sa0700_0730,Sa0730_0800,Sa0800_0830,Sa0830_0900,Sa0900_0930,Sa0930_1"& _ 
                "000,Sa1000_1030,Sa1030_1100,Sa1100_1130,Sa1130_1200,Sa1200_1230,Sa1230_1300,Sa13"& _ 
                "00_1330,Sa1330_1400,Sa1400_1430,Sa1430_1500,Sa1500_1530,Sa1530_1600,Sa1600_1630,"& _ 
                "Sa1630_1700,Sa1700_1730,Sa1730_1800,Sa1800_1830,Sa1830_1900,Sa1900_1930,Sa1930_2"& _ 
                "000,Sa2000_2030,Sa2030_2100,Sa2100_2130,Sa2130_2200,Sa2200_2230,Sa2230_2300,Sa23"& _ 
                "00_2330,Sa2330_2400,Su0000_0030,Su0030_0100,Su0100_0130,Su0130_0200,Su0200_0230,"& _ 
                "Su0230_0300,Su0300_0330,Su0330_0400,Su0400_0430,Su0430_0500,Su0500_0530,Su0530_0"& _ 
                "600,Su0600_0630,Su0630_0700,Su0700_0730,Su0730_0800,Su0800_0830,Su0830_0900,Su09"& _ 
                "00_0930,Su0930_1000,Su1000_1030,Su1030_1100,Su1100_1130,Su1130_1200,Su1200_1230,"& _ 
                "Su1230_1300,Su1300_1330,Su1330_1400,Su1400_1430,Su1430_1500,Su1500_1530,Su1530_1"& _ 
                "600,Su1600_1630,Su1630_1700,Su1700_1730,Su1730_1800,Su1800_1830,Su1830_1900,Su19"& _ 
                "00_1930,Su1930_2000,Su2000_2030,Su2030_2100,Su2100_2130,Su2130_2200,Su2200_2230,"& _ 
                "Su2230_2300,Su2300_2330,Su2330_2400,Mo0000_0030,Mo0030_0100,Mo0100_0130,Mo0130_0"& _ 
                "200,Mo0200_0230,Mo0230_0300,Mo0300_0330,Mo0330_0400,Mo0400_0430,Mo0430_0500,Mo05"& _ 
                "00_0530,Mo0530_0600,Mo0600_0630,Mo0630_0700,Mo0700_0730,Mo0730_0800,Mo0800_0830,"& _ 
                "Mo0830_0900,Mo0900_0930,Mo0930_1000,Mo1000_1030,Mo1030_1100,Mo1100_1130,Mo1130_1"& _ 
                "200,Mo1200_1230,Mo1230_1300,Mo1300_1330,Mo1330_1400,Mo1400_1430,Mo1430_1500,Mo15"& _ 
                "00_1530,Mo1530_1600,Mo1600_1630,Mo1630_1700,Mo1700_1730,Mo1730_1800,Mo1800_1830,"& _ 
                "Mo1830_1900,Mo1900_1930,Mo1930_2000,Mo2000_2030,Mo2030_2100,Mo2100_2130,Mo2130_2"& _ 
                "200,Mo2200_2230,Mo2230_2300,Mo2300_2330,Mo2330_2400,Tu0000_0030,Tu0030_0100,Tu01"& _ 
                "00_0130,Tu0130_0200,Tu0200_0230,Tu0230_0300,Tu0300_0330,Tu0330_0400,Tu0400_0430,"& _ 
                "Tu0430_0500,Tu0500_0530,Tu0530_0600,Tu0600_0630,Tu0630_0700,Tu0700_0730,Tu0730_0"& _ 
                "800,Tu0800_0830,Tu0830_0900,Tu0900_0930,Tu0930_1000,Tu1000_1030,Tu1030_1100,Tu11"& _ 
                "00_1130,Tu1130_1200,Tu1200_1230,Tu1230_1300,Tu1300_1330,Tu1330_1400,Tu1400_1430,"& _ 
                "Tu1430_1500,Tu1500_1530,Tu1530_1600,Tu1600_1630,Tu1630_1700,Tu1700_1730,Tu1730_1"& _ 
                "800,Tu1800_1830,Tu1830_1900,Tu1900_1930,Tu1930_2000,Tu2000_2030,Tu2030_2100,Tu21"& _ 
                "00_2130,Tu2130_2200,Tu2200_2230,Tu2230_2300,Tu2300_2330,Tu2330_2400,We0000_0030,"& _ 
                "We0030_0100,We0100_0130,We0130_0200,We0200_0230,We0230_0300,We0300_0330,We0330_0"& _ 
                "400,We0400_0430,We0430_0500,We0500_0530,We0530_0600,We0600_0630,We0630_0700,We07"& _ 
                "00_0730,We0730_0800,We0800_0830,We0830_0900,We0900_0930,We0930_1000,We1000_1030,"& _ 
                "We1030_1100,We1100_1130,We1130_1200,We1200_1230,We1230_1300,We1300_1330,We1330_1"& _ 
                "400,We1400_1430,We1430_1500,We1500_1530,We1530_1600,We1600_1630,We1630_1700,We17"& _ 
                "00_1730,We1730_1800,We1800_1830,We1830_1900,We1900_1930,We1930_2000,We2000_2030,"& _ 
                "We2030_2100,We2100_2130,We2130_2200,We2200_2230,We2230_2300,We2300_2330,We2330_2"& _ 
                "400,Th0000_0030,Th0030_0100,Th0100_0130,Th0130_0200,Th0200_0230,Th0230_0300,Th03"& _ 
                "00_0330,Th0330_0400,Th0400_0430,Th0430_0500,Th0500_0530,Th0530_0600,Th0600_0630,"& _ 
                "Th0630_0700,Th0700_0730,Th0730_0800,Th0800_0830,Th0830_0900,Th0900_0930,Th0930_1"& _ 
                "000,Th1000_1030,Th1030_1100,Th1100_1130,Th1130_1200,Th1200_1230,Th1230_1300,Th13"& _ 
                "00_1330,Th1330_1400,Th1400_1430,Th1430_1500,Th1500_1530,Th1530_1600,Th1600_1630,"& _ 
                "Th1630_1700,Th1700_1730,Th1730_1800,Th1800_1830,Th1830_1900,Th1900_1930,Th1930_2"& _ 
                "000,Th2000_2030,Th2030_2100,Th2100_2130,Th2130_2200,Th2200_2230,Th2230_2300,Th23"& _ 
                "00_2330,Th2330_2400,Fr0000_0030,Fr0030_0100,Fr0100_0130,Fr0130_0200,Fr0200_0230,"& _ 
                "Fr0230_0300,Fr0300_0330,Fr0330_0400,Fr0400_0430,Fr0430_0500,Fr0500_0530,Fr0530_0"& _ 
                "600,Fr0600_0630,Fr0630_0700,Fr0700_0730,Fr0730_0800,Fr0800_0830,Fr0830_0900,Fr09"& _ 
                "00_0930,Fr0930_1000,Fr1000_1030,Fr1030_1100,Fr1100_1130,Fr1130_1200,Fr1200_1230,"& _ 
                "Fr1230_1300,Fr1300_1330,Fr1330_1400,Fr1400_1430,Fr1430_1500,Fr1500_1530,Fr1530_1"& _ 
                "600,Fr1600_1630,Fr1630_1700,Fr1700_1730,Fr1730_1800,Fr1800_1830,Fr1830_1900,Fr19"& _ 
                "00_1930,Fr1930_2000,Fr2000_2030,Fr2030_2100,Fr2100_2130,Fr2130_2200,Fr2200_2230,"& _ 
                "Fr2230_2300,Fr2300_2330,Fr2330_2400,LocationID").Split(","c)
                Me._commandCollection(1).Parameters.AddWithValue("@" & parameterName, Global.System.DBNull.Value)
            Next
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "UpdateLocationDetails"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            'The procedure's parameters in the order the method sets them (1 on); their types come from the values.
            For Each parameterName As String In ("LocationID,Host,LocationName,Licensed,AccountType,ExpiryDate,isActive,UpdateAvai"& _ 
                "lable,SyncFrequency,Orientation,BusinessName,Address1,Address2,City,State,Zip,Co"& _ 
                "untry,Tel,Fax,Email,ContactPerson,ShowFeed,FeedBGColor,FeedTextColor,FeedFontTyp"& _ 
                "e,FeedFontStyle,FeedSpeed,HomePage,ShowBanner,Monday,Tuesday,Wednesday,Thursday,"& _ 
                "Friday,Saturday,Sunday,Sa0000_0030,Sa0030_0100,Sa0100_0130,Sa0130_0200,Sa0200_02"& _ 
                "30,Sa0230_0300,Sa0300_0330,Sa0330_0400,Sa0400_0430,Sa0430_0500,Sa0500_0530,Sa053"& _ 
                "0_0600,Sa0600_0630,Sa0630_0700,Sa0700_0730,Sa0730_0800,Sa0800_0830,Sa0830_0900,S"& _ 
                "a0900_0930,Sa0930_1000,Sa1000_1030,Sa1030_1100,Sa1100_1130,Sa1130_1200,Sa1200_12"& _ 
                "30,Sa1230_1300,Sa1300_1330,Sa1330_1400,Sa1400_1430,Sa1430_1500,Sa1500_1530,Sa153"& _ 
                "0_1600,Sa1600_1630,Sa1630_1700,Sa1700_1730,Sa1730_1800,Sa1800_1830,Sa1830_1900,S"& _ 
                "a1900_1930,Sa1930_2000,Sa2000_2030,Sa2030_2100,Sa2100_2130,Sa2130_2200,Sa2200_22"& _ 
                "30,Sa2230_2300,Sa2300_2330,Sa2330_2400,Su0000_0030,Su0030_0100,Su0100_0130,Su013"& _ 
                "0_0200,Su0200_0230,Su0230_0300,Su0300_0330,Su0330_0400,Su0400_0430,Su0430_0500,S"& _ 
                "u0500_0530,Su0530_0600,Su0600_0630,Su0630_0700,Su0700_0730,Su0730_0800,Su0800_08"& _ 
                "30,Su0830_0900,Su0900_0930,Su0930_1000,Su1000_1030,Su1030_1100,Su1100_1130,Su113"& _ 
                "0_1200,Su1200_1230,Su1230_1300,Su1300_1330,Su1330_1400,Su1400_1430,Su1430_1500,S"& _ 
                "u1500_1530,Su1530_1600,Su1600_1630,Su1630_1700,Su1700_1730,Su1730_1800,Su1800_18"& _ 
                "30,Su1830_1900,Su1900_1930,Su1930_2000,Su2000_2030,Su2030_2100,Su2100_2130,Su213"& _ 
                "0_2200,Su2200_2230,Su2230_2300,Su2300_2330,Su2330_2400,Mo0000_0030,Mo0030_0100,M"& _ 
                "o0100_0130,Mo0130_0200,Mo0200_0230,Mo0230_0300,Mo0300_0330,Mo0330_0400,Mo0400_04"& _ 
                "30,Mo0430_0500,Mo0500_0530,Mo0530_0600,Mo0600_0630,Mo0630_0700,Mo0700_0730,Mo073"& _ 
                "0_0800,Mo0800_0830,Mo0830_0900,Mo0900_0930,Mo0930_1000,Mo1000_1030,Mo1030_1100,M"& _ 
                "o1100_1130,Mo1130_1200,Mo1200_1230,Mo1230_1300,Mo1300_1330,Mo1330_1400,Mo1400_14"& _ 
                "30,Mo1430_1500,Mo1500_1530,Mo1530_1600,Mo1600_1630,Mo1630_1700,Mo1700_1730,Mo173"& _ 
                "0_1800,Mo1800_1830,Mo1830_1900,Mo1900_1930,Mo1930_2000,Mo2000_2030,Mo2030_2100,M"& _ 
                "o2100_2130,Mo2130_2200,Mo2200_2230,Mo2230_2300,Mo2300_2330,Mo2330_2400,Tu0000_00"& _ 
                "30,Tu0030_0100,Tu0100_0130,Tu0130_0200,Tu0200_0230,Tu0230_0300,Tu0300_0330,Tu033"& _ 
                "0_0400,Tu0400_0430,Tu0430_0500,Tu0500_0530,Tu0530_0600,Tu0600_0630,Tu0630_0700,T"& _ 
                "u0700_0730,Tu0730_0800,Tu0800_0830,Tu0830_0900,Tu0900_0930,Tu0930_1000,Tu1000_10"& _ 
                "30,Tu1030_1100,Tu1100_1130,Tu1130_1200,Tu1200_1230,Tu1230_1300,Tu1300_1330,Tu133"& _ 
                "0_1400,Tu1400_1430,Tu1430_1500,Tu1500_1530,Tu1530_1600,Tu1600_1630,Tu1630_1700,T"& _ 
                "u1700_1730,Tu1730_1800,Tu1800_1830,Tu1830_1900,Tu1900_1930,Tu1930_2000,Tu2000_20"& _ 
                "30,Tu2030_2100,Tu2100_2130,Tu2130_2200,Tu2200_2230,Tu2230_2300,Tu2300_2330,Tu233"& _ 
                "0_2400,We0000_0030,We0030_0100,We0100_0130,We0130_0200,We0200_0230,We0230_0300,W"& _ 
                "e0300_0330,We0330_0400,We0400_0430,We0430_0500,We0500_0530,We0530_0600,We0600_06"& _ 
                "30,We0630_0700,We0700_0730,We0730_0800,We0800_0830,We0830_0900,We0900_0930,We093"& _ 
                "0_1000,We1000_1030,We1030_1100,We1100_1130,We1130_1200,We1200_1230,We1230_1300,W"& _ 
                "e1300_1330,We1330_1400,We1400_1430,We1430_1500,We1500_1530,We1530_1600,We1600_16"& _ 
                "30,We1630_1700,We1700_1730,We1730_1800,We1800_1830,We1830_1900,We1900_1930,We193"& _ 
                "0_2000,We2000_2030,We2030_2100,We2100_2130,We2130_2200,We2200_2230,We2230_2300,W"& _ 
                "e2300_2330,We2330_2400,Th0000_0030,Th0030_0100,Th0100_0130,Th0130_0200,Th0200_02"& _ 
                "30,Th0230_0300,Th0300_0330,Th0330_0400,Th0400_0430,Th0430_0500,Th0500_0530,Th053"& _ 
                "0_0600,Th0600_0630,Th0630_0700,Th0700_0730,Th0730_0800,Th0800_0830,Th0830_0900,T"& _ 
                "h0900_0930,Th0930_1000,Th1000_1030,Th1030_1100,Th1100_1130,Th1130_1200,Th1200_12"& _ 
                "30,Th1230_1300,Th1300_1330,Th1330_1400,Th1400_1430,Th1430_1500,Th1500_1530,Th153"& _ 
                "0_1600,Th1600_1630,Th1630_1700,Th1700_1730,Th1730_1800,Th1800_1830,Th1830_1900,T"& _ 
                "h1900_1930,Th1930_2000,Th2000_2030,Th2030_2100,Th2100_2130,Th2130_2200,Th2200_22"& _ 
                "30,Th2230_2300,Th2300_2330,Th2330_2400,Fr0000_0030,Fr0030_0100,Fr0100_0130,Fr013"& _ 
                "0_0200,Fr0200_0230,Fr0230_0300,Fr0300_0330,Fr0330_0400,Fr0400_0430,Fr0430_0500,F"& _ 
                "r0500_0530,Fr0530_0600,Fr0600_0630,Fr0630_0700,Fr0700_0730,Fr0730_0800,Fr0800_08"& _ 
                "30,Fr0830_0900,Fr0900_0930,Fr0930_1000,Fr1000_1030,Fr1030_1100,Fr1100_1130,Fr113"& _ 
                "0_1200,Fr1200_1230,Fr1230_1300,Fr1300_1330,Fr1330_1400,Fr1400_1430,Fr1430_1500,F"& _ 
                "r1500_1530,Fr1530_1600,Fr1600_1630,Fr1630_1700,Fr1700_1730,Fr1730_1800,Fr1800_18"& _ 
                "30,Fr1830_1900,Fr1900_1930,Fr1930_2000,Fr2000_2030,Fr2030_2100,Fr2100_2130,Fr213"& _ 
                "0_2200,Fr2200_2230,Fr2230_2300,Fr2300_2330,Fr2330_2400,RebootTime,RebootMo,Reboo"& _ 
                "tTu,RebootWe,RebootTh,RebootFr,RebootSa,RebootSu").Split(","c)
                Me._commandCollection(2).Parameters.AddWithValue("@" & parameterName, Global.System.DBNull.Value)
            Next
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLocationDataSet.LocationDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
