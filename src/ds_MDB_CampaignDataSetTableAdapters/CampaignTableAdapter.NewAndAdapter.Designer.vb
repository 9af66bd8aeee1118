Namespace ds_MDB_CampaignDataSetTableAdapters
    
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
    Partial Public Class CampaignTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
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
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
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
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Campaign"
            Me._adapter.TableMappings.Add(tableMapping)
            'The Campaign columns in the order of the Insert method's parameters; CampaignID is the AutoNumber key.
            Dim columns() As String = ("UpdateRef,ReadyForDisplay,AdOnLocalDrive,AdOnLocalDrive2,AdOnLocalDrive3,AdOnLoc"& _ 
                "alDrive4,TemplateAvailable,LayoutAvailable,FlashAvailable,FlashAvailable2,FlashA"& _ 
                "vailable3,FlashAvailable4,Status,AdType,AdType2,AdType3,AdType4,Orientation,AdSp"& _ 
                "readStatus,Advertiser,AdvertiserTitle,AdFileName,AdFileName2,AdFileName3,AdFileN"& _ 
                "ame4,AdName,MediaType,MediaType2,MediaType3,MediaType4,Template,Language1,Langua"& _ 
                "ge2,Language3,Language4,Layout,LayoutBGColor,LayoutBorderThick,PanelA_BGColor,Pa"& _ 
                "nelB_BGColor,PanelC_BGColor,PanelD_BGColor,Background,Duration,FileSize,FileSize"& _ 
                "2,DisplaysPurchased,StartDate,EndDate,TodayDate,DaysElapsed,CampPercent,Displaye"& _ 
                "d,Rate,AvailableDisplays,Credit,Debit,Balance,CampaignDays,DaysDisplayed,Campaig"& _ 
                "nDaysLeft,StoresToDisplay,ActiveLocations,DailyAdDisplays,AdSpread,ToCharge,Weat"& _ 
                "herZipCode1,WeatherType1,WeatherZipCode2,WeatherType2,WeatherZipCode3,WeatherTyp"& _ 
                "e3,WeatherZipCode4,WeatherType4,NewsCategory1,NewsWithImage1,NewsCategory2,NewsW"& _ 
                "ithImage2,NewsCategory3,NewsWithImage3,NewsCategory4,NewsWithImage4,HoroscopeTyp"& _ 
                "e1,HoroscopeType2,HoroscopeType3,HoroscopeType4").Split(","c)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `Campaign` (`" & String.Join("`, `", columns) & "`) VALUES (" & String.Join(", ", Global.System.Linq.Enumerable.Repeat("?", columns.Length)) & ")"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            For Each column As String In columns
                Me._adapter.InsertCommand.Parameters.AddWithValue(column, Global.System.DBNull.Value).SourceColumn = column
            Next
            'Update: the new values, then the key and an IsNull flag and original value for each column.
            Dim whereText As String = "(`CampaignID` = ?)"
            For Each column As String In columns
                whereText = (whereText & " AND ((? = 1 AND `" & column & "` IS NULL) OR (`" & column & "` = ?))")
            Next
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `Campaign` SET `" & String.Join("` = ?, `", columns) & "` = ? WHERE (" & whereText & ")"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            For Each column As String In columns
                Me._adapter.UpdateCommand.Parameters.AddWithValue(column, Global.System.DBNull.Value).SourceColumn = column
            Next
            Dim parameter As Global.System.Data.OleDb.OleDbParameter = Me._adapter.UpdateCommand.Parameters.AddWithValue("Original_CampaignID", Global.System.DBNull.Value)
            parameter.SourceColumn = "CampaignID"
            parameter.SourceVersion = Global.System.Data.DataRowVersion.Original
            For Each column As String In columns
                parameter = Me._adapter.UpdateCommand.Parameters.AddWithValue("IsNull_" & column, Global.System.DBNull.Value)
                parameter.SourceColumn = column
                parameter.SourceVersion = Global.System.Data.DataRowVersion.Original
                parameter.SourceColumnNullMapping = true
                parameter = Me._adapter.UpdateCommand.Parameters.AddWithValue("Original_" & column, Global.System.DBNull.Value)
                parameter.SourceColumn = column
                parameter.SourceVersion = Global.System.Data.DataRowVersion.Original
            Next
        End Sub
    End Class
    
End Namespace
