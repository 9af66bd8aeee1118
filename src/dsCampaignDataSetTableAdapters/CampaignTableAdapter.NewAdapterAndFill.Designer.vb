Namespace dsCampaignDataSetTableAdapters
    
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
        
        'The Campaign columns in the order of the Insert method's parameters (Fill and Insert use them).
        Private ReadOnly CampaignColumns() As String = ("CampaignID,UpdateRef,ReadyForDisplay,AdOnLocalDrive,AdOnLocalDrive2,TemplateAvai"& _ 
                "lable,LayoutAvailable,FlashAvailable,FlashAvailable2,LogoAvailable,GraphicAvaila"& _ 
                "ble,Status,AdType,AdType2,Orientation,AdSpreadStatus,Advertiser,AdvertiserTitle,"& _ 
                "AdFileName,AdFileName2,AdName,MediaType,MediaType2,Template,Layout,PanelA_BGColo"& _ 
                "r,PanelB_BGColor,Background,Description,Description2,Description3,BusinessName,A"& _ 
                "dd1,Add2,City,State,Zip,Phone,Fax,Email,Website,Logo,Graphic,Shoutout,Duration,F"& _ 
                "ileSize,Description2_1,Description2_2,Description2_3,BusinessName2,Add2_1,Add2_2"& _ 
                ",City2,State2,Zip2,Phone2,Fax2,Email2,Website2,Logo2,Graphic2,FileSize2,Displays"& _ 
                "Purchased,StartDate,EndDate,TodayDate,DaysElapsed,CampPercent,Displayed,Rate,Ava"& _ 
                "ilableDisplays,Credit,Debit,Balance,CampaignDays,DaysDisplayed,CampaignDaysLeft,"& _ 
                "StoresToDisplay,ActiveLocations,DailyAdDisplays,AdSpread,ToCharge,PageTitle,Desc"& _ 
                "1,Desc2,Desc3,Desc4,Desc5,Desc6,Desc7,Desc8,Desc9,Desc10,Price1,Price2,Price3,Pr"& _ 
                "ice4,Price5,Price6,Price7,Price8,Price9,Price10,Product1,Product2,Product3,Produ"& _ 
                "ct4,Product5,Product6,Product7,Product8,Product9,Product10,Image1,Image2,Image3,"& _ 
                "Image4,Image5,Image6,Image7,Image8,Image9,Image10,Image1Available,Image2Availabl"& _ 
                "e,Image3Available,Image4Available,Image5Available,Image6Available,Image7Availabl"& _ 
                "e,Image8Available,Image9Available,Image10Available,PageTitle2,Desc2_1,Desc2_2,De"& _ 
                "sc2_3,Desc2_4,Desc2_5,Desc2_6,Desc2_7,Desc2_8,Desc2_9,Desc2_10,Price2_1,Price2_2"& _ 
                ",Price2_3,Price2_4,Price2_5,Price2_6,Price2_7,Price2_8,Price2_9,Price2_10,Produc"& _ 
                "t2_1,Product2_2,Product2_3,Product2_4,Product2_5,Product2_6,Product2_7,Product2_"& _ 
                "8,Product2_9,Product2_10,Image2_1,Image2_2,Image2_3,Image2_4,Image2_5,Image2_6,I"& _ 
                "mage2_7,Image2_8,Image2_9,Image2_10,Image2_1Available,Image2_2Available,Image2_3"& _ 
                "Available,Image2_4Available,Image2_5Available,Image2_6Available,Image2_7Availabl"& _ 
                "e,Image2_8Available,Image2_9Available,Image2_10Available,Monday,Tuesday,Wednesda"& _ 
                "y,Thursday,Friday,Saturday,Sunday").Split(","c)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Campaign"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Campaign] ([" & String.Join("], [", Me.CampaignColumns) & "]) VALUES (@" & String.Join(", @", Me.CampaignColumns) & ")"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            For Each column As String In Me.CampaignColumns
                Me._adapter.InsertCommand.Parameters.AddWithValue("@" & column, Global.System.DBNull.Value).SourceColumn = column
            Next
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
            Me._commandCollection(0).CommandText = "SELECT " & String.Join(", ", Me.CampaignColumns) & " FROM Campaign"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM Campaign WHERE (CampaignID = @CampaignID)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CampaignID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "CampaignID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "InsertCampaignDetails"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            'The procedure's parameters in the order the method sets them (1 on); their types come from the values.
            For Each parameterName As String In ("CampaignID,NewUpdateRef,Status,AdType,AdType2,Orientation,AdSpreadStatus,Adverti"& _ 
                "ser,AdvertiserTitle,AdFileName,AdFileName2,AdName,MediaType,MediaType2,Template,"& _ 
                "Layout,PanelA_BGColor,PanelB_BGColor,Background,Description,Description2,Descrip"& _ 
                "tion3,BusinessName,Add1,Add2,City,State,Zip,Phone,Fax,Email,Website,Logo,Graphic"& _ 
                ",Shoutout,Duration,FileSize,Description2_1,Description2_2,Description2_3,Busines"& _ 
                "sName2,Add2_1,Add2_2,City2,State2,Zip2,Phone2,Fax2,Email2,Website2,Logo2,Graphic"& _ 
                "2,FileSize2,PageTitle,Desc1,Desc2,Desc3,Desc4,Desc5,Desc6,Desc7,Desc8,Desc9,Desc"& _ 
                "10,Price1,Price2,Price3,Price4,Price5,Price6,Price7,Price8,Price9,Price10,Produc"& _ 
                "t1,Product2,Product3,Product4,Product5,Product6,Product7,Product8,Product9,Produ"& _ 
                "ct10,Image1,Image2,Image3,Image4,Image5,Image6,Image7,Image8,Image9,Image10,Page"& _ 
                "Title2,Desc2_1,Desc2_2,Desc2_3,Desc2_4,Desc2_5,Desc2_6,Desc2_7,Desc2_8,Desc2_9,D"& _ 
                "esc2_10,Price2_1,Price2_2,Price2_3,Price2_4,Price2_5,Price2_6,Price2_7,Price2_8,"& _ 
                "Price2_9,Price2_10,Product2_1,Product2_2,Product2_3,Product2_4,Product2_5,Produc"& _ 
                "t2_6,Product2_7,Product2_8,Product2_9,Product2_10,Image2_1,Image2_2,Image2_3,Ima"& _ 
                "ge2_4,Image2_5,Image2_6,Image2_7,Image2_8,Image2_9,Image2_10,Monday,Tuesday,Wedn"& _ 
                "esday,Thursday,Friday,Saturday,Sunday").Split(","c)
                Me._commandCollection(2).Parameters.AddWithValue("@" & parameterName, Global.System.DBNull.Value)
            Next
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsCampaignDataSet.CampaignDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
