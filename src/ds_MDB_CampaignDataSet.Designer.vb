'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_MDB_CampaignDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class ds_MDB_CampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableCampaign As CampaignDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Campaign")) Is Nothing) Then
                MyBase.Tables.Add(New CampaignDataTable(ds.Tables("Campaign")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Campaign() As CampaignDataTable
        Get
            Return Me.tableCampaign
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ds_MDB_CampaignDataSet = CType(MyBase.Clone,ds_MDB_CampaignDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Campaign")) Is Nothing) Then
                MyBase.Tables.Add(New CampaignDataTable(ds.Tables("Campaign")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCampaign = CType(MyBase.Tables("Campaign"),CampaignDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCampaign) Is Nothing) Then
                Me.tableCampaign.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_MDB_CampaignDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_MDB_CampaignDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCampaign = New CampaignDataTable()
        MyBase.Tables.Add(Me.tableCampaign)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCampaign() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ds_MDB_CampaignDataSet = New ds_MDB_CampaignDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub CampaignRowChangeEventHandler(ByVal sender As Object, ByVal e As CampaignRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CampaignDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCampaignID As Global.System.Data.DataColumn
        
        Private columnUpdateRef As Global.System.Data.DataColumn
        
        Private columnReadyForDisplay As Global.System.Data.DataColumn
        
        Private columnAdOnLocalDrive As Global.System.Data.DataColumn
        
        Private columnAdOnLocalDrive2 As Global.System.Data.DataColumn
        
        Private columnAdOnLocalDrive3 As Global.System.Data.DataColumn
        
        Private columnAdOnLocalDrive4 As Global.System.Data.DataColumn
        
        Private columnTemplateAvailable As Global.System.Data.DataColumn
        
        Private columnLayoutAvailable As Global.System.Data.DataColumn
        
        Private columnFlashAvailable As Global.System.Data.DataColumn
        
        Private columnFlashAvailable2 As Global.System.Data.DataColumn
        
        Private columnFlashAvailable3 As Global.System.Data.DataColumn
        
        Private columnFlashAvailable4 As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnAdType As Global.System.Data.DataColumn
        
        Private columnAdType2 As Global.System.Data.DataColumn
        
        Private columnAdType3 As Global.System.Data.DataColumn
        
        Private columnAdType4 As Global.System.Data.DataColumn
        
        Private columnOrientation As Global.System.Data.DataColumn
        
        Private columnAdSpreadStatus As Global.System.Data.DataColumn
        
        Private columnAdvertiser As Global.System.Data.DataColumn
        
        Private columnAdvertiserTitle As Global.System.Data.DataColumn
        
        Private columnAdFileName As Global.System.Data.DataColumn
        
        Private columnAdFileName2 As Global.System.Data.DataColumn
        
        Private columnAdFileName3 As Global.System.Data.DataColumn
        
        Private columnAdFileName4 As Global.System.Data.DataColumn
        
        Private columnAdName As Global.System.Data.DataColumn
        
        Private columnMediaType As Global.System.Data.DataColumn
        
        Private columnMediaType2 As Global.System.Data.DataColumn
        
        Private columnMediaType3 As Global.System.Data.DataColumn
        
        Private columnMediaType4 As Global.System.Data.DataColumn
        
        Private columnTemplate As Global.System.Data.DataColumn
        
        Private columnLanguage1 As Global.System.Data.DataColumn
        
        Private columnLanguage2 As Global.System.Data.DataColumn
        
        Private columnLanguage3 As Global.System.Data.DataColumn
        
        Private columnLanguage4 As Global.System.Data.DataColumn
        
        Private columnLayout As Global.System.Data.DataColumn
        
        Private columnLayoutBGColor As Global.System.Data.DataColumn
        
        Private columnLayoutBorderThick As Global.System.Data.DataColumn
        
        Private columnPanelA_BGColor As Global.System.Data.DataColumn
        
        Private columnPanelB_BGColor As Global.System.Data.DataColumn
        
        Private columnPanelC_BGColor As Global.System.Data.DataColumn
        
        Private columnPanelD_BGColor As Global.System.Data.DataColumn
        
        Private columnBackground As Global.System.Data.DataColumn
        
        Private columnDuration As Global.System.Data.DataColumn
        
        Private columnFileSize As Global.System.Data.DataColumn
        
        Private columnFileSize2 As Global.System.Data.DataColumn
        
        Private columnDisplaysPurchased As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnTodayDate As Global.System.Data.DataColumn
        
        Private columnDaysElapsed As Global.System.Data.DataColumn
        
        Private columnCampPercent As Global.System.Data.DataColumn
        
        Private columnDisplayed As Global.System.Data.DataColumn
        
        Private columnRate As Global.System.Data.DataColumn
        
        Private columnAvailableDisplays As Global.System.Data.DataColumn
        
        Private columnCredit As Global.System.Data.DataColumn
        
        Private columnDebit As Global.System.Data.DataColumn
        
        Private columnBalance As Global.System.Data.DataColumn
        
        Private columnCampaignDays As Global.System.Data.DataColumn
        
        Private columnDaysDisplayed As Global.System.Data.DataColumn
        
        Private columnCampaignDaysLeft As Global.System.Data.DataColumn
        
        Private columnStoresToDisplay As Global.System.Data.DataColumn
        
        Private columnActiveLocations As Global.System.Data.DataColumn
        
        Private columnDailyAdDisplays As Global.System.Data.DataColumn
        
        Private columnAdSpread As Global.System.Data.DataColumn
        
        Private columnToCharge As Global.System.Data.DataColumn
        
        Private columnWeatherZipCode1 As Global.System.Data.DataColumn
        
        Private columnWeatherType1 As Global.System.Data.DataColumn
        
        Private columnWeatherZipCode2 As Global.System.Data.DataColumn
        
        Private columnWeatherType2 As Global.System.Data.DataColumn
        
        Private columnWeatherZipCode3 As Global.System.Data.DataColumn
        
        Private columnWeatherType3 As Global.System.Data.DataColumn
        
        Private columnWeatherZipCode4 As Global.System.Data.DataColumn
        
        Private columnWeatherType4 As Global.System.Data.DataColumn
        
        Private columnNewsCategory1 As Global.System.Data.DataColumn
        
        Private columnNewsWithImage1 As Global.System.Data.DataColumn
        
        Private columnNewsCategory2 As Global.System.Data.DataColumn
        
        Private columnNewsWithImage2 As Global.System.Data.DataColumn
        
        Private columnNewsCategory3 As Global.System.Data.DataColumn
        
        Private columnNewsWithImage3 As Global.System.Data.DataColumn
        
        Private columnNewsCategory4 As Global.System.Data.DataColumn
        
        Private columnNewsWithImage4 As Global.System.Data.DataColumn
        
        Private columnHoroscopeType1 As Global.System.Data.DataColumn
        
        Private columnHoroscopeType2 As Global.System.Data.DataColumn
        
        Private columnHoroscopeType3 As Global.System.Data.DataColumn
        
        Private columnHoroscopeType4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Campaign"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CampaignIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampaignID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdateRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReadyForDisplayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReadyForDisplay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdOnLocalDriveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdOnLocalDrive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdOnLocalDrive2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdOnLocalDrive2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdOnLocalDrive3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdOnLocalDrive3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdOnLocalDrive4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdOnLocalDrive4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplateAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LayoutAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLayoutAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlashAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlashAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlashAvailable2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlashAvailable2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlashAvailable3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlashAvailable3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlashAvailable4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlashAvailable4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdType2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdType3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdType3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdType4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdType4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrientationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrientation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdSpreadStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdSpreadStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdvertiserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdvertiser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdvertiserTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdvertiserTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdFileName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdFileName2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdFileName3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdFileName3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdFileName4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdFileName4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MediaTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MediaType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaType2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MediaType3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaType3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MediaType4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaType4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Language1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLanguage1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Language2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLanguage2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Language3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLanguage3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Language4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLanguage4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LayoutBGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLayoutBGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LayoutBorderThickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLayoutBorderThick
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PanelA_BGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPanelA_BGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PanelB_BGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPanelB_BGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PanelC_BGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPanelC_BGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PanelD_BGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPanelD_BGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BackgroundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackground
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileSize2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileSize2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisplaysPurchasedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplaysPurchased
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TodayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DaysElapsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaysElapsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CampPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampPercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisplayedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AvailableDisplaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvailableDisplays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CampaignDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampaignDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DaysDisplayedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaysDisplayed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CampaignDaysLeftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampaignDaysLeft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StoresToDisplayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStoresToDisplay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActiveLocationsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActiveLocations
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DailyAdDisplaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDailyAdDisplays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdSpreadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdSpread
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToChargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToCharge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherZipCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherZipCode1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherType1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherType1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherZipCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherZipCode2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherType2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherZipCode3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherZipCode3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherType3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherType3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherZipCode4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherZipCode4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeatherType4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeatherType4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsCategory1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsCategory1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsWithImage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsWithImage1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsCategory2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsCategory2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsWithImage2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsWithImage2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsCategory3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsCategory3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsWithImage3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsWithImage3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsCategory4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsCategory4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewsWithImage4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsWithImage4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HoroscopeType1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoroscopeType1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HoroscopeType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoroscopeType2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HoroscopeType3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoroscopeType3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HoroscopeType4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoroscopeType4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CampaignRow
            Get
                Return CType(Me.Rows(index),CampaignRow)
            End Get
        End Property
        
        Public Event CampaignRowChanging As CampaignRowChangeEventHandler
        
        Public Event CampaignRowChanged As CampaignRowChangeEventHandler
        
        Public Event CampaignRowDeleting As CampaignRowChangeEventHandler
        
        Public Event CampaignRowDeleted As CampaignRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCampaignRow(ByVal row As CampaignRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCampaignRow( _
                    ByVal UpdateRef As Integer,  _
                    ByVal ReadyForDisplay As Boolean,  _
                    ByVal AdOnLocalDrive As String,  _
                    ByVal AdOnLocalDrive2 As String,  _
                    ByVal AdOnLocalDrive3 As String,  _
                    ByVal AdOnLocalDrive4 As String,  _
                    ByVal TemplateAvailable As String,  _
                    ByVal LayoutAvailable As String,  _
                    ByVal FlashAvailable As String,  _
                    ByVal FlashAvailable2 As String,  _
                    ByVal FlashAvailable3 As String,  _
                    ByVal FlashAvailable4 As String,  _
                    ByVal Status As String,  _
                    ByVal AdType As String,  _
                    ByVal AdType2 As String,  _
                    ByVal AdType3 As String,  _
                    ByVal AdType4 As String,  _
                    ByVal Orientation As String,  _
                    ByVal AdSpreadStatus As String,  _
                    ByVal Advertiser As String,  _
                    ByVal AdvertiserTitle As String,  _
                    ByVal AdFileName As String,  _
                    ByVal AdFileName2 As String,  _
                    ByVal AdFileName3 As String,  _
                    ByVal AdFileName4 As String,  _
                    ByVal AdName As String,  _
                    ByVal MediaType As String,  _
                    ByVal MediaType2 As String,  _
                    ByVal MediaType3 As String,  _
                    ByVal MediaType4 As String,  _
                    ByVal Template As String,  _
                    ByVal Language1 As String,  _
                    ByVal Language2 As String,  _
                    ByVal Language3 As String,  _
                    ByVal Language4 As String,  _
                    ByVal Layout As String,  _
                    ByVal LayoutBGColor As String,  _
                    ByVal LayoutBorderThick As Integer,  _
                    ByVal PanelA_BGColor As String,  _
                    ByVal PanelB_BGColor As String,  _
                    ByVal PanelC_BGColor As String,  _
                    ByVal PanelD_BGColor As String,  _
                    ByVal Background As String,  _
                    ByVal Duration As Integer,  _
                    ByVal FileSize As Integer,  _
                    ByVal FileSize2 As Integer,  _
                    ByVal DisplaysPurchased As Integer,  _
                    ByVal StartDate As String,  _
                    ByVal EndDate As Date,  _
                    ByVal TodayDate As Date,  _
                    ByVal DaysElapsed As Integer,  _
                    ByVal CampPercent As Integer,  _
                    ByVal Displayed As Integer,  _
                    ByVal Rate As Decimal,  _
                    ByVal AvailableDisplays As Integer,  _
                    ByVal Credit As Decimal,  _
                    ByVal Debit As Decimal,  _
                    ByVal Balance As Decimal,  _
                    ByVal CampaignDays As Integer,  _
                    ByVal DaysDisplayed As Integer,  _
                    ByVal CampaignDaysLeft As Integer,  _
                    ByVal StoresToDisplay As Integer,  _
                    ByVal ActiveLocations As Integer,  _
                    ByVal DailyAdDisplays As Integer,  _
                    ByVal AdSpread As Integer,  _
                    ByVal ToCharge As String,  _
                    ByVal WeatherZipCode1 As String,  _
                    ByVal WeatherType1 As String,  _
                    ByVal WeatherZipCode2 As String,  _
                    ByVal WeatherType2 As String,  _
                    ByVal WeatherZipCode3 As String,  _
                    ByVal WeatherType3 As String,  _
                    ByVal WeatherZipCode4 As String,  _
                    ByVal WeatherType4 As String,  _
                    ByVal NewsCategory1 As String,  _
                    ByVal NewsWithImage1 As Boolean,  _
                    ByVal NewsCategory2 As String,  _
                    ByVal NewsWithImage2 As Boolean,  _
                    ByVal NewsCategory3 As String,  _
                    ByVal NewsWithImage3 As Boolean,  _
                    ByVal NewsCategory4 As String,  _
                    ByVal NewsWithImage4 As Boolean,  _
                    ByVal HoroscopeType1 As String,  _
                    ByVal HoroscopeType2 As String,  _
                    ByVal HoroscopeType3 As String,  _
                    ByVal HoroscopeType4 As String) As CampaignRow
            Dim rowCampaignRow As CampaignRow = CType(Me.NewRow,CampaignRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, UpdateRef, ReadyForDisplay, AdOnLocalDrive, AdOnLocalDrive2, AdOnLocalDrive3, AdOnLocalDrive4, TemplateAvailable, LayoutAvailable, FlashAvailable, FlashAvailable2, FlashAvailable3, FlashAvailable4, Status, AdType, AdType2, AdType3, AdType4, Orientation, AdSpreadStatus, Advertiser, AdvertiserTitle, AdFileName, AdFileName2, AdFileName3, AdFileName4, AdName, MediaType, MediaType2, MediaType3, MediaType4, Template, Language1, Language2, Language3, Language4, Layout, LayoutBGColor, LayoutBorderThick, PanelA_BGColor, PanelB_BGColor, PanelC_BGColor, PanelD_BGColor, Background, Duration, FileSize, FileSize2, DisplaysPurchased, StartDate, EndDate, TodayDate, DaysElapsed, CampPercent, Displayed, Rate, AvailableDisplays, Credit, Debit, Balance, CampaignDays, DaysDisplayed, CampaignDaysLeft, StoresToDisplay, ActiveLocations, DailyAdDisplays, AdSpread, ToCharge, WeatherZipCode1, WeatherType1, WeatherZipCode2, WeatherType2, WeatherZipCode3, WeatherType3, WeatherZipCode4, WeatherType4, NewsCategory1, NewsWithImage1, NewsCategory2, NewsWithImage2, NewsCategory3, NewsWithImage3, NewsCategory4, NewsWithImage4, HoroscopeType1, HoroscopeType2, HoroscopeType3, HoroscopeType4}
            rowCampaignRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCampaignRow)
            Return rowCampaignRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCampaignID(ByVal CampaignID As Integer) As CampaignRow
            Return CType(Me.Rows.Find(New Object() {CampaignID}),CampaignRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CampaignDataTable = CType(MyBase.Clone,CampaignDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CampaignDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCampaignID = MyBase.Columns("CampaignID")
            Me.columnUpdateRef = MyBase.Columns("UpdateRef")
            Me.columnReadyForDisplay = MyBase.Columns("ReadyForDisplay")
            Me.columnAdOnLocalDrive = MyBase.Columns("AdOnLocalDrive")
            Me.columnAdOnLocalDrive2 = MyBase.Columns("AdOnLocalDrive2")
            Me.columnAdOnLocalDrive3 = MyBase.Columns("AdOnLocalDrive3")
            Me.columnAdOnLocalDrive4 = MyBase.Columns("AdOnLocalDrive4")
            Me.columnTemplateAvailable = MyBase.Columns("TemplateAvailable")
            Me.columnLayoutAvailable = MyBase.Columns("LayoutAvailable")
            Me.columnFlashAvailable = MyBase.Columns("FlashAvailable")
            Me.columnFlashAvailable2 = MyBase.Columns("FlashAvailable2")
            Me.columnFlashAvailable3 = MyBase.Columns("FlashAvailable3")
            Me.columnFlashAvailable4 = MyBase.Columns("FlashAvailable4")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnAdType = MyBase.Columns("AdType")
            Me.columnAdType2 = MyBase.Columns("AdType2")
            Me.columnAdType3 = MyBase.Columns("AdType3")
            Me.columnAdType4 = MyBase.Columns("AdType4")
            Me.columnOrientation = MyBase.Columns("Orientation")
            Me.columnAdSpreadStatus = MyBase.Columns("AdSpreadStatus")
            Me.columnAdvertiser = MyBase.Columns("Advertiser")
            Me.columnAdvertiserTitle = MyBase.Columns("AdvertiserTitle")
            Me.columnAdFileName = MyBase.Columns("AdFileName")
            Me.columnAdFileName2 = MyBase.Columns("AdFileName2")
            Me.columnAdFileName3 = MyBase.Columns("AdFileName3")
            Me.columnAdFileName4 = MyBase.Columns("AdFileName4")
            Me.columnAdName = MyBase.Columns("AdName")
            Me.columnMediaType = MyBase.Columns("MediaType")
            Me.columnMediaType2 = MyBase.Columns("MediaType2")
            Me.columnMediaType3 = MyBase.Columns("MediaType3")
            Me.columnMediaType4 = MyBase.Columns("MediaType4")
            Me.columnTemplate = MyBase.Columns("Template")
            Me.columnLanguage1 = MyBase.Columns("Language1")
            Me.columnLanguage2 = MyBase.Columns("Language2")
            Me.columnLanguage3 = MyBase.Columns("Language3")
            Me.columnLanguage4 = MyBase.Columns("Language4")
            Me.columnLayout = MyBase.Columns("Layout")
            Me.columnLayoutBGColor = MyBase.Columns("LayoutBGColor")
            Me.columnLayoutBorderThick = MyBase.Columns("LayoutBorderThick")
            Me.columnPanelA_BGColor = MyBase.Columns("PanelA_BGColor")
            Me.columnPanelB_BGColor = MyBase.Columns("PanelB_BGColor")
            Me.columnPanelC_BGColor = MyBase.Columns("PanelC_BGColor")
            Me.columnPanelD_BGColor = MyBase.Columns("PanelD_BGColor")
            Me.columnBackground = MyBase.Columns("Background")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnFileSize = MyBase.Columns("FileSize")
            Me.columnFileSize2 = MyBase.Columns("FileSize2")
            Me.columnDisplaysPurchased = MyBase.Columns("DisplaysPurchased")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnTodayDate = MyBase.Columns("TodayDate")
            Me.columnDaysElapsed = MyBase.Columns("DaysElapsed")
            Me.columnCampPercent = MyBase.Columns("CampPercent")
            Me.columnDisplayed = MyBase.Columns("Displayed")
            Me.columnRate = MyBase.Columns("Rate")
            Me.columnAvailableDisplays = MyBase.Columns("AvailableDisplays")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnCampaignDays = MyBase.Columns("CampaignDays")
            Me.columnDaysDisplayed = MyBase.Columns("DaysDisplayed")
            Me.columnCampaignDaysLeft = MyBase.Columns("CampaignDaysLeft")
            Me.columnStoresToDisplay = MyBase.Columns("StoresToDisplay")
            Me.columnActiveLocations = MyBase.Columns("ActiveLocations")
            Me.columnDailyAdDisplays = MyBase.Columns("DailyAdDisplays")
            Me.columnAdSpread = MyBase.Columns("AdSpread")
            Me.columnToCharge = MyBase.Columns("ToCharge")
            Me.columnWeatherZipCode1 = MyBase.Columns("WeatherZipCode1")
            Me.columnWeatherType1 = MyBase.Columns("WeatherType1")
            Me.columnWeatherZipCode2 = MyBase.Columns("WeatherZipCode2")
            Me.columnWeatherType2 = MyBase.Columns("WeatherType2")
            Me.columnWeatherZipCode3 = MyBase.Columns("WeatherZipCode3")
            Me.columnWeatherType3 = MyBase.Columns("WeatherType3")
            Me.columnWeatherZipCode4 = MyBase.Columns("WeatherZipCode4")
            Me.columnWeatherType4 = MyBase.Columns("WeatherType4")
            Me.columnNewsCategory1 = MyBase.Columns("NewsCategory1")
            Me.columnNewsWithImage1 = MyBase.Columns("NewsWithImage1")
            Me.columnNewsCategory2 = MyBase.Columns("NewsCategory2")
            Me.columnNewsWithImage2 = MyBase.Columns("NewsWithImage2")
            Me.columnNewsCategory3 = MyBase.Columns("NewsCategory3")
            Me.columnNewsWithImage3 = MyBase.Columns("NewsWithImage3")
            Me.columnNewsCategory4 = MyBase.Columns("NewsCategory4")
            Me.columnNewsWithImage4 = MyBase.Columns("NewsWithImage4")
            Me.columnHoroscopeType1 = MyBase.Columns("HoroscopeType1")
            Me.columnHoroscopeType2 = MyBase.Columns("HoroscopeType2")
            Me.columnHoroscopeType3 = MyBase.Columns("HoroscopeType3")
            Me.columnHoroscopeType4 = MyBase.Columns("HoroscopeType4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCampaignID = New Global.System.Data.DataColumn("CampaignID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignID)
            Me.columnUpdateRef = New Global.System.Data.DataColumn("UpdateRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateRef)
            Me.columnReadyForDisplay = New Global.System.Data.DataColumn("ReadyForDisplay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReadyForDisplay)
            Me.columnAdOnLocalDrive = New Global.System.Data.DataColumn("AdOnLocalDrive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdOnLocalDrive)
            Me.columnAdOnLocalDrive2 = New Global.System.Data.DataColumn("AdOnLocalDrive2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdOnLocalDrive2)
            Me.columnAdOnLocalDrive3 = New Global.System.Data.DataColumn("AdOnLocalDrive3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdOnLocalDrive3)
            Me.columnAdOnLocalDrive4 = New Global.System.Data.DataColumn("AdOnLocalDrive4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdOnLocalDrive4)
            Me.columnTemplateAvailable = New Global.System.Data.DataColumn("TemplateAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplateAvailable)
            Me.columnLayoutAvailable = New Global.System.Data.DataColumn("LayoutAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLayoutAvailable)
            Me.columnFlashAvailable = New Global.System.Data.DataColumn("FlashAvailable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlashAvailable)
            Me.columnFlashAvailable2 = New Global.System.Data.DataColumn("FlashAvailable2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlashAvailable2)
            Me.columnFlashAvailable3 = New Global.System.Data.DataColumn("FlashAvailable3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlashAvailable3)
            Me.columnFlashAvailable4 = New Global.System.Data.DataColumn("FlashAvailable4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlashAvailable4)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnAdType = New Global.System.Data.DataColumn("AdType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdType)
            Me.columnAdType2 = New Global.System.Data.DataColumn("AdType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdType2)
            Me.columnAdType3 = New Global.System.Data.DataColumn("AdType3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdType3)
            Me.columnAdType4 = New Global.System.Data.DataColumn("AdType4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdType4)
            Me.columnOrientation = New Global.System.Data.DataColumn("Orientation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrientation)
            Me.columnAdSpreadStatus = New Global.System.Data.DataColumn("AdSpreadStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdSpreadStatus)
            Me.columnAdvertiser = New Global.System.Data.DataColumn("Advertiser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdvertiser)
            Me.columnAdvertiserTitle = New Global.System.Data.DataColumn("AdvertiserTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdvertiserTitle)
            Me.columnAdFileName = New Global.System.Data.DataColumn("AdFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdFileName)
            Me.columnAdFileName2 = New Global.System.Data.DataColumn("AdFileName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdFileName2)
            Me.columnAdFileName3 = New Global.System.Data.DataColumn("AdFileName3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdFileName3)
            Me.columnAdFileName4 = New Global.System.Data.DataColumn("AdFileName4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdFileName4)
            Me.columnAdName = New Global.System.Data.DataColumn("AdName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdName)
            Me.columnMediaType = New Global.System.Data.DataColumn("MediaType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType)
            Me.columnMediaType2 = New Global.System.Data.DataColumn("MediaType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType2)
            Me.columnMediaType3 = New Global.System.Data.DataColumn("MediaType3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType3)
            Me.columnMediaType4 = New Global.System.Data.DataColumn("MediaType4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType4)
            Me.columnTemplate = New Global.System.Data.DataColumn("Template", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate)
            Me.columnLanguage1 = New Global.System.Data.DataColumn("Language1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanguage1)
            Me.columnLanguage2 = New Global.System.Data.DataColumn("Language2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanguage2)
            Me.columnLanguage3 = New Global.System.Data.DataColumn("Language3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanguage3)
            Me.columnLanguage4 = New Global.System.Data.DataColumn("Language4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanguage4)
            Me.columnLayout = New Global.System.Data.DataColumn("Layout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLayout)
            Me.columnLayoutBGColor = New Global.System.Data.DataColumn("LayoutBGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLayoutBGColor)
            Me.columnLayoutBorderThick = New Global.System.Data.DataColumn("LayoutBorderThick", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLayoutBorderThick)
            Me.columnPanelA_BGColor = New Global.System.Data.DataColumn("PanelA_BGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPanelA_BGColor)
            Me.columnPanelB_BGColor = New Global.System.Data.DataColumn("PanelB_BGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPanelB_BGColor)
            Me.columnPanelC_BGColor = New Global.System.Data.DataColumn("PanelC_BGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPanelC_BGColor)
            Me.columnPanelD_BGColor = New Global.System.Data.DataColumn("PanelD_BGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPanelD_BGColor)
            Me.columnBackground = New Global.System.Data.DataColumn("Background", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackground)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration)
            Me.columnFileSize = New Global.System.Data.DataColumn("FileSize", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileSize)
            Me.columnFileSize2 = New Global.System.Data.DataColumn("FileSize2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileSize2)
            Me.columnDisplaysPurchased = New Global.System.Data.DataColumn("DisplaysPurchased", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplaysPurchased)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnTodayDate = New Global.System.Data.DataColumn("TodayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodayDate)
            Me.columnDaysElapsed = New Global.System.Data.DataColumn("DaysElapsed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysElapsed)
            Me.columnCampPercent = New Global.System.Data.DataColumn("CampPercent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampPercent)
            Me.columnDisplayed = New Global.System.Data.DataColumn("Displayed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayed)
            Me.columnRate = New Global.System.Data.DataColumn("Rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRate)
            Me.columnAvailableDisplays = New Global.System.Data.DataColumn("AvailableDisplays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvailableDisplays)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnCampaignDays = New Global.System.Data.DataColumn("CampaignDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignDays)
            Me.columnDaysDisplayed = New Global.System.Data.DataColumn("DaysDisplayed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysDisplayed)
            Me.columnCampaignDaysLeft = New Global.System.Data.DataColumn("CampaignDaysLeft", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignDaysLeft)
            Me.columnStoresToDisplay = New Global.System.Data.DataColumn("StoresToDisplay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStoresToDisplay)
            Me.columnActiveLocations = New Global.System.Data.DataColumn("ActiveLocations", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActiveLocations)
            Me.columnDailyAdDisplays = New Global.System.Data.DataColumn("DailyAdDisplays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDailyAdDisplays)
            Me.columnAdSpread = New Global.System.Data.DataColumn("AdSpread", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdSpread)
            Me.columnToCharge = New Global.System.Data.DataColumn("ToCharge", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToCharge)
            Me.columnWeatherZipCode1 = New Global.System.Data.DataColumn("WeatherZipCode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherZipCode1)
            Me.columnWeatherType1 = New Global.System.Data.DataColumn("WeatherType1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherType1)
            Me.columnWeatherZipCode2 = New Global.System.Data.DataColumn("WeatherZipCode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherZipCode2)
            Me.columnWeatherType2 = New Global.System.Data.DataColumn("WeatherType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherType2)
            Me.columnWeatherZipCode3 = New Global.System.Data.DataColumn("WeatherZipCode3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherZipCode3)
            Me.columnWeatherType3 = New Global.System.Data.DataColumn("WeatherType3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherType3)
            Me.columnWeatherZipCode4 = New Global.System.Data.DataColumn("WeatherZipCode4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherZipCode4)
            Me.columnWeatherType4 = New Global.System.Data.DataColumn("WeatherType4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeatherType4)
            Me.columnNewsCategory1 = New Global.System.Data.DataColumn("NewsCategory1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsCategory1)
            Me.columnNewsWithImage1 = New Global.System.Data.DataColumn("NewsWithImage1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsWithImage1)
            Me.columnNewsCategory2 = New Global.System.Data.DataColumn("NewsCategory2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsCategory2)
            Me.columnNewsWithImage2 = New Global.System.Data.DataColumn("NewsWithImage2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsWithImage2)
            Me.columnNewsCategory3 = New Global.System.Data.DataColumn("NewsCategory3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsCategory3)
            Me.columnNewsWithImage3 = New Global.System.Data.DataColumn("NewsWithImage3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsWithImage3)
            Me.columnNewsCategory4 = New Global.System.Data.DataColumn("NewsCategory4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsCategory4)
            Me.columnNewsWithImage4 = New Global.System.Data.DataColumn("NewsWithImage4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsWithImage4)
            Me.columnHoroscopeType1 = New Global.System.Data.DataColumn("HoroscopeType1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoroscopeType1)
            Me.columnHoroscopeType2 = New Global.System.Data.DataColumn("HoroscopeType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoroscopeType2)
            Me.columnHoroscopeType3 = New Global.System.Data.DataColumn("HoroscopeType3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoroscopeType3)
            Me.columnHoroscopeType4 = New Global.System.Data.DataColumn("HoroscopeType4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoroscopeType4)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCampaignID}, true))
            Me.columnCampaignID.AutoIncrement = true
            Me.columnCampaignID.AllowDBNull = false
            Me.columnCampaignID.Unique = true
            Me.columnAdOnLocalDrive.MaxLength = 5
            Me.columnAdOnLocalDrive2.MaxLength = 5
            Me.columnAdOnLocalDrive3.MaxLength = 5
            Me.columnAdOnLocalDrive4.MaxLength = 5
            Me.columnTemplateAvailable.MaxLength = 5
            Me.columnLayoutAvailable.MaxLength = 5
            Me.columnFlashAvailable.MaxLength = 5
            Me.columnFlashAvailable2.MaxLength = 5
            Me.columnFlashAvailable3.MaxLength = 5
            Me.columnFlashAvailable4.MaxLength = 5
            Me.columnStatus.MaxLength = 15
            Me.columnAdType.MaxLength = 15
            Me.columnAdType2.MaxLength = 15
            Me.columnAdType3.MaxLength = 15
            Me.columnAdType4.MaxLength = 15
            Me.columnOrientation.MaxLength = 15
            Me.columnAdSpreadStatus.MaxLength = 15
            Me.columnAdvertiser.MaxLength = 50
            Me.columnAdvertiserTitle.MaxLength = 75
            Me.columnAdFileName.MaxLength = 100
            Me.columnAdFileName2.MaxLength = 100
            Me.columnAdFileName3.MaxLength = 100
            Me.columnAdFileName4.MaxLength = 100
            Me.columnAdName.MaxLength = 100
            Me.columnMediaType.MaxLength = 10
            Me.columnMediaType2.MaxLength = 10
            Me.columnMediaType3.MaxLength = 10
            Me.columnMediaType4.MaxLength = 10
            Me.columnTemplate.MaxLength = 50
            Me.columnLanguage1.MaxLength = 5
            Me.columnLanguage2.MaxLength = 5
            Me.columnLanguage3.MaxLength = 5
            Me.columnLanguage4.MaxLength = 5
            Me.columnLayout.MaxLength = 50
            Me.columnLayoutBGColor.MaxLength = 10
            Me.columnPanelA_BGColor.MaxLength = 10
            Me.columnPanelB_BGColor.MaxLength = 10
            Me.columnPanelC_BGColor.MaxLength = 10
            Me.columnPanelD_BGColor.MaxLength = 10
            Me.columnBackground.MaxLength = 50
            Me.columnStartDate.MaxLength = 255
            Me.columnToCharge.MaxLength = 3
            Me.columnWeatherZipCode1.MaxLength = 20
            Me.columnWeatherType1.MaxLength = 15
            Me.columnWeatherZipCode2.MaxLength = 20
            Me.columnWeatherType2.MaxLength = 15
            Me.columnWeatherZipCode3.MaxLength = 20
            Me.columnWeatherType3.MaxLength = 15
            Me.columnWeatherZipCode4.MaxLength = 20
            Me.columnWeatherType4.MaxLength = 15
            Me.columnNewsCategory1.MaxLength = 35
            Me.columnNewsCategory2.MaxLength = 35
            Me.columnNewsCategory3.MaxLength = 35
            Me.columnNewsCategory4.MaxLength = 35
            Me.columnHoroscopeType1.MaxLength = 20
            Me.columnHoroscopeType2.MaxLength = 20
            Me.columnHoroscopeType3.MaxLength = 20
            Me.columnHoroscopeType4.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCampaignRow() As CampaignRow
            Return CType(Me.NewRow,CampaignRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CampaignRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CampaignRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CampaignRowChangedEvent) Is Nothing) Then
                RaiseEvent CampaignRowChanged(Me, New CampaignRowChangeEvent(CType(e.Row,CampaignRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CampaignRowChangingEvent) Is Nothing) Then
                RaiseEvent CampaignRowChanging(Me, New CampaignRowChangeEvent(CType(e.Row,CampaignRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CampaignRowDeletedEvent) Is Nothing) Then
                RaiseEvent CampaignRowDeleted(Me, New CampaignRowChangeEvent(CType(e.Row,CampaignRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CampaignRowDeletingEvent) Is Nothing) Then
                RaiseEvent CampaignRowDeleting(Me, New CampaignRowChangeEvent(CType(e.Row,CampaignRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCampaignRow(ByVal row As CampaignRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_MDB_CampaignDataSet = New ds_MDB_CampaignDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CampaignDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CampaignRow
        Inherits Global.System.Data.DataRow
        
        Private tableCampaign As CampaignDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCampaign = CType(Me.Table,CampaignDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampaignID() As Integer
            Get
                Return CType(Me(Me.tableCampaign.CampaignIDColumn),Integer)
            End Get
            Set
                Me(Me.tableCampaign.CampaignIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateRef() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.UpdateRefColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateRef' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.UpdateRefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReadyForDisplay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.ReadyForDisplayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReadyForDisplay' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.ReadyForDisplayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdOnLocalDrive() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdOnLocalDriveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdOnLocalDrive' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdOnLocalDriveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdOnLocalDrive2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdOnLocalDrive2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdOnLocalDrive2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdOnLocalDrive2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdOnLocalDrive3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdOnLocalDrive3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdOnLocalDrive3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdOnLocalDrive3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdOnLocalDrive4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdOnLocalDrive4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdOnLocalDrive4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdOnLocalDrive4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.TemplateAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.TemplateAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LayoutAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.LayoutAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LayoutAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.LayoutAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlashAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FlashAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlashAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FlashAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlashAvailable2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FlashAvailable2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlashAvailable2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FlashAvailable2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlashAvailable3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FlashAvailable3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlashAvailable3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FlashAvailable3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlashAvailable4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FlashAvailable4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlashAvailable4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FlashAvailable4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdType' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdType2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdType3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdType3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdType3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdType3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdType4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdType4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdType4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdType4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Orientation() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.OrientationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Orientation' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.OrientationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdSpreadStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdSpreadStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdSpreadStatus' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdSpreadStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Advertiser() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdvertiserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Advertiser' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdvertiserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdvertiserTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdvertiserTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdvertiserTitle' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdvertiserTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdFileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdFileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdFileName' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdFileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdFileName2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdFileName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdFileName2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdFileName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdFileName3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdFileName3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdFileName3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdFileName3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdFileName4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdFileName4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdFileName4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdFileName4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdName' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediaType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.MediaTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediaType' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.MediaTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediaType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.MediaType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediaType2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.MediaType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediaType3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.MediaType3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediaType3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.MediaType3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediaType4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.MediaType4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediaType4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.MediaType4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Template() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.TemplateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Template' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.TemplateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Language1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Language1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Language1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Language1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Language2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Language2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Language2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Language2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Language3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Language3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Language3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Language3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Language4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Language4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Language4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Language4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Layout() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.LayoutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Layout' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.LayoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LayoutBGColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.LayoutBGColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LayoutBGColor' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.LayoutBGColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LayoutBorderThick() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.LayoutBorderThickColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LayoutBorderThick' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.LayoutBorderThickColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PanelA_BGColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.PanelA_BGColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PanelA_BGColor' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.PanelA_BGColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PanelB_BGColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.PanelB_BGColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PanelB_BGColor' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.PanelB_BGColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PanelC_BGColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.PanelC_BGColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PanelC_BGColor' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.PanelC_BGColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PanelD_BGColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.PanelD_BGColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PanelD_BGColor' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.PanelD_BGColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Background() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.BackgroundColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Background' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.BackgroundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Duration() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DurationColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileSize() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FileSizeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FileSize' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FileSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileSize2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FileSize2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FileSize2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FileSize2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DisplaysPurchased() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DisplaysPurchasedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplaysPurchased' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DisplaysPurchasedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.StartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TodayDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.TodayDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TodayDate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.TodayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DaysElapsed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DaysElapsedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DaysElapsed' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DaysElapsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampPercent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CampPercentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampPercent' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CampPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Displayed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DisplayedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Displayed' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DisplayedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.RateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableDisplays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AvailableDisplaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableDisplays' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AvailableDisplaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CreditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Debit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DebitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debit' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Balance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.BalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Balance' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.BalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampaignDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CampaignDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampaignDays' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CampaignDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DaysDisplayed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DaysDisplayedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DaysDisplayed' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DaysDisplayedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampaignDaysLeft() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CampaignDaysLeftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampaignDaysLeft' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CampaignDaysLeftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StoresToDisplay() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.StoresToDisplayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoresToDisplay' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.StoresToDisplayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActiveLocations() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.ActiveLocationsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActiveLocations' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.ActiveLocationsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DailyAdDisplays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DailyAdDisplaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DailyAdDisplays' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DailyAdDisplaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdSpread() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdSpreadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdSpread' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdSpreadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToCharge() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.ToChargeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToCharge' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.ToChargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherZipCode1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherZipCode1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherZipCode1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherZipCode1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherType1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherType1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherType1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherType1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherZipCode2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherZipCode2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherZipCode2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherZipCode2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherType2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherZipCode3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherZipCode3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherZipCode3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherZipCode3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherType3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherType3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherType3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherType3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherZipCode4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherZipCode4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherZipCode4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherZipCode4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeatherType4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WeatherType4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeatherType4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WeatherType4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsCategory1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsCategory1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsCategory1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsCategory1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsWithImage1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsWithImage1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsWithImage1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsWithImage1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsCategory2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsCategory2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsCategory2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsCategory2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsWithImage2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsWithImage2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsWithImage2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsWithImage2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsCategory3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsCategory3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsCategory3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsCategory3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsWithImage3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsWithImage3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsWithImage3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsWithImage3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsCategory4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsCategory4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsCategory4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsCategory4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewsWithImage4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.NewsWithImage4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsWithImage4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.NewsWithImage4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HoroscopeType1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.HoroscopeType1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HoroscopeType1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.HoroscopeType1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HoroscopeType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.HoroscopeType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HoroscopeType2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.HoroscopeType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HoroscopeType3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.HoroscopeType3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HoroscopeType3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.HoroscopeType3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HoroscopeType4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.HoroscopeType4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HoroscopeType4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.HoroscopeType4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateRefNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.UpdateRefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateRefNull()
            Me(Me.tableCampaign.UpdateRefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReadyForDisplayNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.ReadyForDisplayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReadyForDisplayNull()
            Me(Me.tableCampaign.ReadyForDisplayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdOnLocalDriveNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdOnLocalDriveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdOnLocalDriveNull()
            Me(Me.tableCampaign.AdOnLocalDriveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdOnLocalDrive2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdOnLocalDrive2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdOnLocalDrive2Null()
            Me(Me.tableCampaign.AdOnLocalDrive2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdOnLocalDrive3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdOnLocalDrive3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdOnLocalDrive3Null()
            Me(Me.tableCampaign.AdOnLocalDrive3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdOnLocalDrive4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdOnLocalDrive4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdOnLocalDrive4Null()
            Me(Me.tableCampaign.AdOnLocalDrive4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateAvailableNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.TemplateAvailableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateAvailableNull()
            Me(Me.tableCampaign.TemplateAvailableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLayoutAvailableNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.LayoutAvailableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLayoutAvailableNull()
            Me(Me.tableCampaign.LayoutAvailableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlashAvailableNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.FlashAvailableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlashAvailableNull()
            Me(Me.tableCampaign.FlashAvailableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlashAvailable2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.FlashAvailable2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlashAvailable2Null()
            Me(Me.tableCampaign.FlashAvailable2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlashAvailable3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.FlashAvailable3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlashAvailable3Null()
            Me(Me.tableCampaign.FlashAvailable3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlashAvailable4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.FlashAvailable4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlashAvailable4Null()
            Me(Me.tableCampaign.FlashAvailable4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableCampaign.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdTypeNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdTypeNull()
            Me(Me.tableCampaign.AdTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdType2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdType2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdType2Null()
            Me(Me.tableCampaign.AdType2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdType3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdType3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdType3Null()
            Me(Me.tableCampaign.AdType3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdType4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdType4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdType4Null()
            Me(Me.tableCampaign.AdType4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrientationNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.OrientationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrientationNull()
            Me(Me.tableCampaign.OrientationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdSpreadStatusNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdSpreadStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdSpreadStatusNull()
            Me(Me.tableCampaign.AdSpreadStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdvertiserNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdvertiserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdvertiserNull()
            Me(Me.tableCampaign.AdvertiserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdvertiserTitleNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdvertiserTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdvertiserTitleNull()
            Me(Me.tableCampaign.AdvertiserTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdFileNameNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdFileNameNull()
            Me(Me.tableCampaign.AdFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdFileName2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdFileName2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdFileName2Null()
            Me(Me.tableCampaign.AdFileName2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdFileName3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdFileName3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdFileName3Null()
            Me(Me.tableCampaign.AdFileName3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdFileName4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdFileName4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdFileName4Null()
            Me(Me.tableCampaign.AdFileName4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdNameNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdNameNull()
            Me(Me.tableCampaign.AdNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMediaTypeNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.MediaTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMediaTypeNull()
            Me(Me.tableCampaign.MediaTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMediaType2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.MediaType2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMediaType2Null()
            Me(Me.tableCampaign.MediaType2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMediaType3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.MediaType3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMediaType3Null()
            Me(Me.tableCampaign.MediaType3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMediaType4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.MediaType4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMediaType4Null()
            Me(Me.tableCampaign.MediaType4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.TemplateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateNull()
            Me(Me.tableCampaign.TemplateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanguage1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Language1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanguage1Null()
            Me(Me.tableCampaign.Language1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanguage2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Language2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanguage2Null()
            Me(Me.tableCampaign.Language2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanguage3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Language3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanguage3Null()
            Me(Me.tableCampaign.Language3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanguage4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Language4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanguage4Null()
            Me(Me.tableCampaign.Language4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLayoutNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.LayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLayoutNull()
            Me(Me.tableCampaign.LayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLayoutBGColorNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.LayoutBGColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLayoutBGColorNull()
            Me(Me.tableCampaign.LayoutBGColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLayoutBorderThickNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.LayoutBorderThickColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLayoutBorderThickNull()
            Me(Me.tableCampaign.LayoutBorderThickColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPanelA_BGColorNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.PanelA_BGColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPanelA_BGColorNull()
            Me(Me.tableCampaign.PanelA_BGColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPanelB_BGColorNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.PanelB_BGColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPanelB_BGColorNull()
            Me(Me.tableCampaign.PanelB_BGColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPanelC_BGColorNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.PanelC_BGColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPanelC_BGColorNull()
            Me(Me.tableCampaign.PanelC_BGColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPanelD_BGColorNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.PanelD_BGColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPanelD_BGColorNull()
            Me(Me.tableCampaign.PanelD_BGColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackgroundNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.BackgroundColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackgroundNull()
            Me(Me.tableCampaign.BackgroundColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.DurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableCampaign.DurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileSizeNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.FileSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileSizeNull()
            Me(Me.tableCampaign.FileSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileSize2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.FileSize2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileSize2Null()
            Me(Me.tableCampaign.FileSize2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisplaysPurchasedNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.DisplaysPurchasedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisplaysPurchasedNull()
            Me(Me.tableCampaign.DisplaysPurchasedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tableCampaign.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tableCampaign.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTodayDateNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.TodayDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTodayDateNull()
            Me(Me.tableCampaign.TodayDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDaysElapsedNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.DaysElapsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDaysElapsedNull()
            Me(Me.tableCampaign.DaysElapsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampPercentNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.CampPercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampPercentNull()
            Me(Me.tableCampaign.CampPercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisplayedNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.DisplayedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisplayedNull()
            Me(Me.tableCampaign.DisplayedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.RateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateNull()
            Me(Me.tableCampaign.RateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableDisplaysNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AvailableDisplaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableDisplaysNull()
            Me(Me.tableCampaign.AvailableDisplaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.CreditColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditNull()
            Me(Me.tableCampaign.CreditColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.DebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDebitNull()
            Me(Me.tableCampaign.DebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBalanceNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.BalanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBalanceNull()
            Me(Me.tableCampaign.BalanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampaignDaysNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.CampaignDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampaignDaysNull()
            Me(Me.tableCampaign.CampaignDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDaysDisplayedNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.DaysDisplayedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDaysDisplayedNull()
            Me(Me.tableCampaign.DaysDisplayedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampaignDaysLeftNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.CampaignDaysLeftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampaignDaysLeftNull()
            Me(Me.tableCampaign.CampaignDaysLeftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStoresToDisplayNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.StoresToDisplayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStoresToDisplayNull()
            Me(Me.tableCampaign.StoresToDisplayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActiveLocationsNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.ActiveLocationsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActiveLocationsNull()
            Me(Me.tableCampaign.ActiveLocationsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDailyAdDisplaysNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.DailyAdDisplaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDailyAdDisplaysNull()
            Me(Me.tableCampaign.DailyAdDisplaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdSpreadNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.AdSpreadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdSpreadNull()
            Me(Me.tableCampaign.AdSpreadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToChargeNull() As Boolean
            Return Me.IsNull(Me.tableCampaign.ToChargeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToChargeNull()
            Me(Me.tableCampaign.ToChargeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherZipCode1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherZipCode1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherZipCode1Null()
            Me(Me.tableCampaign.WeatherZipCode1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherType1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherType1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherType1Null()
            Me(Me.tableCampaign.WeatherType1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherZipCode2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherZipCode2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherZipCode2Null()
            Me(Me.tableCampaign.WeatherZipCode2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherType2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherType2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherType2Null()
            Me(Me.tableCampaign.WeatherType2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherZipCode3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherZipCode3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherZipCode3Null()
            Me(Me.tableCampaign.WeatherZipCode3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherType3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherType3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherType3Null()
            Me(Me.tableCampaign.WeatherType3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherZipCode4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherZipCode4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherZipCode4Null()
            Me(Me.tableCampaign.WeatherZipCode4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeatherType4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.WeatherType4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeatherType4Null()
            Me(Me.tableCampaign.WeatherType4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsCategory1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsCategory1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsCategory1Null()
            Me(Me.tableCampaign.NewsCategory1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsWithImage1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsWithImage1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsWithImage1Null()
            Me(Me.tableCampaign.NewsWithImage1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsCategory2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsCategory2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsCategory2Null()
            Me(Me.tableCampaign.NewsCategory2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsWithImage2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsWithImage2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsWithImage2Null()
            Me(Me.tableCampaign.NewsWithImage2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsCategory3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsCategory3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsCategory3Null()
            Me(Me.tableCampaign.NewsCategory3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsWithImage3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsWithImage3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsWithImage3Null()
            Me(Me.tableCampaign.NewsWithImage3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsCategory4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsCategory4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsCategory4Null()
            Me(Me.tableCampaign.NewsCategory4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewsWithImage4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.NewsWithImage4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewsWithImage4Null()
            Me(Me.tableCampaign.NewsWithImage4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoroscopeType1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.HoroscopeType1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoroscopeType1Null()
            Me(Me.tableCampaign.HoroscopeType1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoroscopeType2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.HoroscopeType2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoroscopeType2Null()
            Me(Me.tableCampaign.HoroscopeType2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoroscopeType3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.HoroscopeType3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoroscopeType3Null()
            Me(Me.tableCampaign.HoroscopeType3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoroscopeType4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.HoroscopeType4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoroscopeType4Null()
            Me(Me.tableCampaign.HoroscopeType4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CampaignRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CampaignRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CampaignRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CampaignRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
