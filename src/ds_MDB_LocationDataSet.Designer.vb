'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ds_MDB_LocationDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class ds_MDB_LocationDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableLocation As LocationDataTable
    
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
            If (Not (ds.Tables("Location")) Is Nothing) Then
                MyBase.Tables.Add(New LocationDataTable(ds.Tables("Location")))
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
    Public ReadOnly Property Location() As LocationDataTable
        Get
            Return Me.tableLocation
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
        Dim cln As ds_MDB_LocationDataSet = CType(MyBase.Clone,ds_MDB_LocationDataSet)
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
            If (Not (ds.Tables("Location")) Is Nothing) Then
                MyBase.Tables.Add(New LocationDataTable(ds.Tables("Location")))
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
        Me.tableLocation = CType(MyBase.Tables("Location"),LocationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLocation) Is Nothing) Then
                Me.tableLocation.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ds_MDB_LocationDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ds_MDB_LocationDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLocation = New LocationDataTable()
        MyBase.Tables.Add(Me.tableLocation)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLocation() As Boolean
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
        Dim ds As ds_MDB_LocationDataSet = New ds_MDB_LocationDataSet()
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
    
    Public Delegate Sub LocationRowChangeEventHandler(ByVal sender As Object, ByVal e As LocationRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LocationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLocationID As Global.System.Data.DataColumn
        
        Private columnLocUniqueID As Global.System.Data.DataColumn
        
        Private columnHost As Global.System.Data.DataColumn
        
        Private columnLocationName As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnFreeDemo As Global.System.Data.DataColumn
        
        Private columnDemoDaysUsed As Global.System.Data.DataColumn
        
        Private columnDemoExpiry As Global.System.Data.DataColumn
        
        Private columnLicensed As Global.System.Data.DataColumn
        
        Private columnOrientation As Global.System.Data.DataColumn
        
        Private columnDisplayScreen As Global.System.Data.DataColumn
        
        Private columnAccountType As Global.System.Data.DataColumn
        
        Private columnExpiryDate As Global.System.Data.DataColumn
        
        Private columnisActive As Global.System.Data.DataColumn
        
        Private columnRemoteService As Global.System.Data.DataColumn
        
        Private columnUpdateAvailable As Global.System.Data.DataColumn
        
        Private columnSyncFrequency As Global.System.Data.DataColumn
        
        Private columnRunAtStart As Global.System.Data.DataColumn
        
        Private columnShowRemoteServiceMsg As Global.System.Data.DataColumn
        
        Private columnHideTray As Global.System.Data.DataColumn
        
        Private columnBusinessName As Global.System.Data.DataColumn
        
        Private columnAddress1 As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnZip As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnContactPerson As Global.System.Data.DataColumn
        
        Private columnShowFeed As Global.System.Data.DataColumn
        
        Private columnFeedBGColor As Global.System.Data.DataColumn
        
        Private columnFeedTextColor As Global.System.Data.DataColumn
        
        Private columnFeedFontType As Global.System.Data.DataColumn
        
        Private columnFeedFontStyle As Global.System.Data.DataColumn
        
        Private columnFeedFontSize As Global.System.Data.DataColumn
        
        Private columnFeedSpeed As Global.System.Data.DataColumn
        
        Private columnShowTime As Global.System.Data.DataColumn
        
        Private columnTimeStyle As Global.System.Data.DataColumn
        
        Private columnTimeSize As Global.System.Data.DataColumn
        
        Private columnTimePosition As Global.System.Data.DataColumn
        
        Private columnTimeFont As Global.System.Data.DataColumn
        
        Private columnTimeBackColor As Global.System.Data.DataColumn
        
        Private columnTimeTextColor As Global.System.Data.DataColumn
        
        Private columnHomePage As Global.System.Data.DataColumn
        
        Private columnShowRunAlert As Global.System.Data.DataColumn
        
        Private columnInitialProcess As Global.System.Data.DataColumn
        
        Private columnShowBanner As Global.System.Data.DataColumn
        
        Private columnDriveForFolders As Global.System.Data.DataColumn
        
        Private columnMonitorState As Global.System.Data.DataColumn
        
        Private columnLogTextData As Global.System.Data.DataColumn
        
        Private columnShowNews As Global.System.Data.DataColumn
        
        Private columnShowWeather As Global.System.Data.DataColumn
        
        Private columnShowHoroscope As Global.System.Data.DataColumn
        
        Private columnTransitionType As Global.System.Data.DataColumn
        
        Private columnDisplayed As Global.System.Data.DataColumn
        
        Private columnRevenue As Global.System.Data.DataColumn
        
        Private columnLastStatusDate As Global.System.Data.DataColumn
        
        Private columnLastStatusTime As Global.System.Data.DataColumn
        
        Private columnMinutesLastActive As Global.System.Data.DataColumn
        
        Private columnMonday As Global.System.Data.DataColumn
        
        Private columnTuesday As Global.System.Data.DataColumn
        
        Private columnWednesday As Global.System.Data.DataColumn
        
        Private columnThursday As Global.System.Data.DataColumn
        
        Private columnFriday As Global.System.Data.DataColumn
        
        Private columnSaturday As Global.System.Data.DataColumn
        
        Private columnSunday As Global.System.Data.DataColumn
        
        Private columnRebootTime As Global.System.Data.DataColumn
        
        Private columnRebootMo As Global.System.Data.DataColumn
        
        Private columnRebootTu As Global.System.Data.DataColumn
        
        Private columnRebootWe As Global.System.Data.DataColumn
        
        Private columnRebootTh As Global.System.Data.DataColumn
        
        Private columnRebootFr As Global.System.Data.DataColumn
        
        Private columnRebootSa As Global.System.Data.DataColumn
        
        Private columnRebootSu As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Location"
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
        Public ReadOnly Property LocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocUniqueIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocUniqueID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreeDemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeDemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoDaysUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoDaysUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoExpiryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoExpiry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LicensedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicensed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrientationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrientation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisplayScreenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayScreen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property isActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnisActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemoteServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemoteService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdateAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SyncFrequencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSyncFrequency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RunAtStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRunAtStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowRemoteServiceMsgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowRemoteServiceMsg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HideTrayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHideTray
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BusinessNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusinessName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactPersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactPerson
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowFeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowFeed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedBGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedBGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedTextColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedTextColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedFontTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedFontType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedFontStyleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedFontStyle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedFontSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedFontSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedSpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedSpeed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeStyleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeStyle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimePositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimePosition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeFontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeFont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeBackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeBackColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeTextColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeTextColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HomePageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHomePage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowRunAlertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowRunAlert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InitialProcessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInitialProcess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowBannerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowBanner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DriveForFoldersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDriveForFolders
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonitorStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonitorState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogTextDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogTextData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowNewsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowNews
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowWeatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowWeather
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowHoroscopeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowHoroscope
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TransitionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransitionType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisplayedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevenue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastStatusDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastStatusDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastStatusTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastStatusTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutesLastActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutesLastActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MondayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TuesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTuesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WednesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWednesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ThursdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnThursday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FridayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFriday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SaturdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaturday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SundayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSunday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootMoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootMo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootTuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootTu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootWeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootWe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootThColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootTh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootFrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootFr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootSaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootSa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RebootSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRebootSu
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LocationRow
            Get
                Return CType(Me.Rows(index),LocationRow)
            End Get
        End Property
        
        Public Event LocationRowChanging As LocationRowChangeEventHandler
        
        Public Event LocationRowChanged As LocationRowChangeEventHandler
        
        Public Event LocationRowDeleting As LocationRowChangeEventHandler
        
        Public Event LocationRowDeleted As LocationRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLocationRow(ByVal row As LocationRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLocationRow(ByVal LocUniqueID As String, ByVal Host As String, ByVal LocationName As String, ByVal Status As String, ByVal FreeDemo As Boolean, ByVal DemoDaysUsed As Integer, ByVal DemoExpiry As Date, ByVal Licensed As Boolean, ByVal Orientation As String, ByVal DisplayScreen As Integer, ByVal AccountType As String, ByVal ExpiryDate As Date, ByVal isActive As Boolean, ByVal RemoteService As Boolean, ByVal UpdateAvailable As Boolean, ByVal SyncFrequency As Integer, ByVal RunAtStart As Boolean, ByVal ShowRemoteServiceMsg As Boolean, ByVal HideTray As Boolean, ByVal BusinessName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal Country As String, ByVal Tel As String, ByVal Fax As String, ByVal Email As String, ByVal ContactPerson As String, ByVal ShowFeed As Boolean, ByVal FeedBGColor As String, ByVal FeedTextColor As String, ByVal FeedFontType As String, ByVal FeedFontStyle As String, ByVal FeedFontSize As String, ByVal FeedSpeed As Double, ByVal ShowTime As Boolean, ByVal TimeStyle As String, ByVal TimeSize As String, ByVal TimePosition As String, ByVal TimeFont As String, ByVal TimeBackColor As String, ByVal TimeTextColor As String, ByVal HomePage As String, ByVal ShowRunAlert As Boolean, ByVal InitialProcess As Boolean, ByVal ShowBanner As Boolean, ByVal DriveForFolders As String, ByVal MonitorState As Boolean, ByVal LogTextData As Boolean, ByVal ShowNews As Boolean, ByVal ShowWeather As Boolean, ByVal ShowHoroscope As Boolean, ByVal TransitionType As Integer, ByVal Displayed As Integer, ByVal Revenue As Decimal, ByVal LastStatusDate As Date, ByVal LastStatusTime As Date, ByVal MinutesLastActive As Integer, ByVal Monday As Boolean, ByVal Tuesday As Boolean, ByVal Wednesday As Boolean, ByVal Thursday As Boolean, ByVal Friday As Boolean, ByVal Saturday As Boolean, ByVal Sunday As Boolean, ByVal RebootTime As Integer, ByVal RebootMo As Boolean, ByVal RebootTu As Boolean, ByVal RebootWe As Boolean, ByVal RebootTh As Boolean, ByVal RebootFr As Boolean, ByVal RebootSa As Boolean, ByVal RebootSu As Boolean) As LocationRow
            Dim rowLocationRow As LocationRow = CType(Me.NewRow,LocationRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LocUniqueID, Host, LocationName, Status, FreeDemo, DemoDaysUsed, DemoExpiry, Licensed, Orientation, DisplayScreen, AccountType, ExpiryDate, isActive, RemoteService, UpdateAvailable, SyncFrequency, RunAtStart, ShowRemoteServiceMsg, HideTray, BusinessName, Address1, Address2, City, State, Zip, Country, Tel, Fax, Email, ContactPerson, ShowFeed, FeedBGColor, FeedTextColor, FeedFontType, FeedFontStyle, FeedFontSize, FeedSpeed, ShowTime, TimeStyle, TimeSize, TimePosition, TimeFont, TimeBackColor, TimeTextColor, HomePage, ShowRunAlert, InitialProcess, ShowBanner, DriveForFolders, MonitorState, LogTextData, ShowNews, ShowWeather, ShowHoroscope, TransitionType, Displayed, Revenue, LastStatusDate, LastStatusTime, MinutesLastActive, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday, Sunday, RebootTime, RebootMo, RebootTu, RebootWe, RebootTh, RebootFr, RebootSa, RebootSu}
            rowLocationRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLocationRow)
            Return rowLocationRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLocationID(ByVal LocationID As Integer) As LocationRow
            Return CType(Me.Rows.Find(New Object() {LocationID}),LocationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LocationDataTable = CType(MyBase.Clone,LocationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LocationDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLocationID = Me.Columns("LocationID")
            Me.columnLocUniqueID = Me.Columns("LocUniqueID")
            Me.columnHost = Me.Columns("Host")
            Me.columnLocationName = Me.Columns("LocationName")
            Me.columnStatus = Me.Columns("Status")
            Me.columnFreeDemo = Me.Columns("FreeDemo")
            Me.columnDemoDaysUsed = Me.Columns("DemoDaysUsed")
            Me.columnDemoExpiry = Me.Columns("DemoExpiry")
            Me.columnLicensed = Me.Columns("Licensed")
            Me.columnOrientation = Me.Columns("Orientation")
            Me.columnDisplayScreen = Me.Columns("DisplayScreen")
            Me.columnAccountType = Me.Columns("AccountType")
            Me.columnExpiryDate = Me.Columns("ExpiryDate")
            Me.columnisActive = Me.Columns("isActive")
            Me.columnRemoteService = Me.Columns("RemoteService")
            Me.columnUpdateAvailable = Me.Columns("UpdateAvailable")
            Me.columnSyncFrequency = Me.Columns("SyncFrequency")
            Me.columnRunAtStart = Me.Columns("RunAtStart")
            Me.columnShowRemoteServiceMsg = Me.Columns("ShowRemoteServiceMsg")
            Me.columnHideTray = Me.Columns("HideTray")
            Me.columnBusinessName = Me.Columns("BusinessName")
            Me.columnAddress1 = Me.Columns("Address1")
            Me.columnAddress2 = Me.Columns("Address2")
            Me.columnCity = Me.Columns("City")
            Me.columnState = Me.Columns("State")
            Me.columnZip = Me.Columns("Zip")
            Me.columnCountry = Me.Columns("Country")
            Me.columnTel = Me.Columns("Tel")
            Me.columnFax = Me.Columns("Fax")
            Me.columnEmail = Me.Columns("Email")
            Me.columnContactPerson = Me.Columns("ContactPerson")
            Me.columnShowFeed = Me.Columns("ShowFeed")
            Me.columnFeedBGColor = Me.Columns("FeedBGColor")
            Me.columnFeedTextColor = Me.Columns("FeedTextColor")
            Me.columnFeedFontType = Me.Columns("FeedFontType")
            Me.columnFeedFontStyle = Me.Columns("FeedFontStyle")
            Me.columnFeedFontSize = Me.Columns("FeedFontSize")
            Me.columnFeedSpeed = Me.Columns("FeedSpeed")
            Me.columnShowTime = Me.Columns("ShowTime")
            Me.columnTimeStyle = Me.Columns("TimeStyle")
            Me.columnTimeSize = Me.Columns("TimeSize")
            Me.columnTimePosition = Me.Columns("TimePosition")
            Me.columnTimeFont = Me.Columns("TimeFont")
            Me.columnTimeBackColor = Me.Columns("TimeBackColor")
            Me.columnTimeTextColor = Me.Columns("TimeTextColor")
            Me.columnHomePage = Me.Columns("HomePage")
            Me.columnShowRunAlert = Me.Columns("ShowRunAlert")
            Me.columnInitialProcess = Me.Columns("InitialProcess")
            Me.columnShowBanner = Me.Columns("ShowBanner")
            Me.columnDriveForFolders = Me.Columns("DriveForFolders")
            Me.columnMonitorState = Me.Columns("MonitorState")
            Me.columnLogTextData = Me.Columns("LogTextData")
            Me.columnShowNews = Me.Columns("ShowNews")
            Me.columnShowWeather = Me.Columns("ShowWeather")
            Me.columnShowHoroscope = Me.Columns("ShowHoroscope")
            Me.columnTransitionType = Me.Columns("TransitionType")
            Me.columnDisplayed = Me.Columns("Displayed")
            Me.columnRevenue = Me.Columns("Revenue")
            Me.columnLastStatusDate = Me.Columns("LastStatusDate")
            Me.columnLastStatusTime = Me.Columns("LastStatusTime")
            Me.columnMinutesLastActive = Me.Columns("MinutesLastActive")
            Me.columnMonday = Me.Columns("Monday")
            Me.columnTuesday = Me.Columns("Tuesday")
            Me.columnWednesday = Me.Columns("Wednesday")
            Me.columnThursday = Me.Columns("Thursday")
            Me.columnFriday = Me.Columns("Friday")
            Me.columnSaturday = Me.Columns("Saturday")
            Me.columnSunday = Me.Columns("Sunday")
            Me.columnRebootTime = Me.Columns("RebootTime")
            Me.columnRebootMo = Me.Columns("RebootMo")
            Me.columnRebootTu = Me.Columns("RebootTu")
            Me.columnRebootWe = Me.Columns("RebootWe")
            Me.columnRebootTh = Me.Columns("RebootTh")
            Me.columnRebootFr = Me.Columns("RebootFr")
            Me.columnRebootSa = Me.Columns("RebootSa")
            Me.columnRebootSu = Me.Columns("RebootSu")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLocationID = New Global.System.Data.DataColumn("LocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLocationID)
            Me.columnLocUniqueID = New Global.System.Data.DataColumn("LocUniqueID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLocUniqueID)
            Me.columnHost = New Global.System.Data.DataColumn("Host", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHost)
            Me.columnLocationName = New Global.System.Data.DataColumn("LocationName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLocationName)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStatus)
            Me.columnFreeDemo = New Global.System.Data.DataColumn("FreeDemo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFreeDemo)
            Me.columnDemoDaysUsed = New Global.System.Data.DataColumn("DemoDaysUsed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDemoDaysUsed)
            Me.columnDemoExpiry = New Global.System.Data.DataColumn("DemoExpiry", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDemoExpiry)
            Me.columnLicensed = New Global.System.Data.DataColumn("Licensed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLicensed)
            Me.columnOrientation = New Global.System.Data.DataColumn("Orientation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnOrientation)
            Me.columnDisplayScreen = New Global.System.Data.DataColumn("DisplayScreen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDisplayScreen)
            Me.columnAccountType = New Global.System.Data.DataColumn("AccountType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAccountType)
            Me.columnExpiryDate = New Global.System.Data.DataColumn("ExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnExpiryDate)
            Me.columnisActive = New Global.System.Data.DataColumn("isActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnisActive)
            Me.columnRemoteService = New Global.System.Data.DataColumn("RemoteService", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRemoteService)
            Me.columnUpdateAvailable = New Global.System.Data.DataColumn("UpdateAvailable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUpdateAvailable)
            Me.columnSyncFrequency = New Global.System.Data.DataColumn("SyncFrequency", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSyncFrequency)
            Me.columnRunAtStart = New Global.System.Data.DataColumn("RunAtStart", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRunAtStart)
            Me.columnShowRemoteServiceMsg = New Global.System.Data.DataColumn("ShowRemoteServiceMsg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowRemoteServiceMsg)
            Me.columnHideTray = New Global.System.Data.DataColumn("HideTray", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHideTray)
            Me.columnBusinessName = New Global.System.Data.DataColumn("BusinessName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBusinessName)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAddress2)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCity)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnState)
            Me.columnZip = New Global.System.Data.DataColumn("Zip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnZip)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCountry)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTel)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFax)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEmail)
            Me.columnContactPerson = New Global.System.Data.DataColumn("ContactPerson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnContactPerson)
            Me.columnShowFeed = New Global.System.Data.DataColumn("ShowFeed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowFeed)
            Me.columnFeedBGColor = New Global.System.Data.DataColumn("FeedBGColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFeedBGColor)
            Me.columnFeedTextColor = New Global.System.Data.DataColumn("FeedTextColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFeedTextColor)
            Me.columnFeedFontType = New Global.System.Data.DataColumn("FeedFontType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFeedFontType)
            Me.columnFeedFontStyle = New Global.System.Data.DataColumn("FeedFontStyle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFeedFontStyle)
            Me.columnFeedFontSize = New Global.System.Data.DataColumn("FeedFontSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFeedFontSize)
            Me.columnFeedSpeed = New Global.System.Data.DataColumn("FeedSpeed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFeedSpeed)
            Me.columnShowTime = New Global.System.Data.DataColumn("ShowTime", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowTime)
            Me.columnTimeStyle = New Global.System.Data.DataColumn("TimeStyle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTimeStyle)
            Me.columnTimeSize = New Global.System.Data.DataColumn("TimeSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTimeSize)
            Me.columnTimePosition = New Global.System.Data.DataColumn("TimePosition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTimePosition)
            Me.columnTimeFont = New Global.System.Data.DataColumn("TimeFont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTimeFont)
            Me.columnTimeBackColor = New Global.System.Data.DataColumn("TimeBackColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTimeBackColor)
            Me.columnTimeTextColor = New Global.System.Data.DataColumn("TimeTextColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTimeTextColor)
            Me.columnHomePage = New Global.System.Data.DataColumn("HomePage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHomePage)
            Me.columnShowRunAlert = New Global.System.Data.DataColumn("ShowRunAlert", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowRunAlert)
            Me.columnInitialProcess = New Global.System.Data.DataColumn("InitialProcess", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnInitialProcess)
            Me.columnShowBanner = New Global.System.Data.DataColumn("ShowBanner", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowBanner)
            Me.columnDriveForFolders = New Global.System.Data.DataColumn("DriveForFolders", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDriveForFolders)
            Me.columnMonitorState = New Global.System.Data.DataColumn("MonitorState", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonitorState)
            Me.columnLogTextData = New Global.System.Data.DataColumn("LogTextData", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLogTextData)
            Me.columnShowNews = New Global.System.Data.DataColumn("ShowNews", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowNews)
            Me.columnShowWeather = New Global.System.Data.DataColumn("ShowWeather", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowWeather)
            Me.columnShowHoroscope = New Global.System.Data.DataColumn("ShowHoroscope", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShowHoroscope)
            Me.columnTransitionType = New Global.System.Data.DataColumn("TransitionType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTransitionType)
            Me.columnDisplayed = New Global.System.Data.DataColumn("Displayed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDisplayed)
            Me.columnRevenue = New Global.System.Data.DataColumn("Revenue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRevenue)
            Me.columnLastStatusDate = New Global.System.Data.DataColumn("LastStatusDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastStatusDate)
            Me.columnLastStatusTime = New Global.System.Data.DataColumn("LastStatusTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastStatusTime)
            Me.columnMinutesLastActive = New Global.System.Data.DataColumn("MinutesLastActive", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMinutesLastActive)
            Me.columnMonday = New Global.System.Data.DataColumn("Monday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonday)
            Me.columnTuesday = New Global.System.Data.DataColumn("Tuesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTuesday)
            Me.columnWednesday = New Global.System.Data.DataColumn("Wednesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWednesday)
            Me.columnThursday = New Global.System.Data.DataColumn("Thursday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnThursday)
            Me.columnFriday = New Global.System.Data.DataColumn("Friday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFriday)
            Me.columnSaturday = New Global.System.Data.DataColumn("Saturday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSaturday)
            Me.columnSunday = New Global.System.Data.DataColumn("Sunday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSunday)
            Me.columnRebootTime = New Global.System.Data.DataColumn("RebootTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootTime)
            Me.columnRebootMo = New Global.System.Data.DataColumn("RebootMo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootMo)
            Me.columnRebootTu = New Global.System.Data.DataColumn("RebootTu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootTu)
            Me.columnRebootWe = New Global.System.Data.DataColumn("RebootWe", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootWe)
            Me.columnRebootTh = New Global.System.Data.DataColumn("RebootTh", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootTh)
            Me.columnRebootFr = New Global.System.Data.DataColumn("RebootFr", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootFr)
            Me.columnRebootSa = New Global.System.Data.DataColumn("RebootSa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootSa)
            Me.columnRebootSu = New Global.System.Data.DataColumn("RebootSu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRebootSu)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLocationID}, true))
            Me.columnLocationID.AutoIncrement = true
            Me.columnLocationID.AllowDBNull = false
            Me.columnLocationID.Unique = true
            Me.columnLocUniqueID.MaxLength = 50
            Me.columnHost.MaxLength = 50
            Me.columnLocationName.MaxLength = 255
            Me.columnStatus.MaxLength = 15
            Me.columnOrientation.MaxLength = 15
            Me.columnAccountType.MaxLength = 15
            Me.columnBusinessName.MaxLength = 255
            Me.columnAddress1.MaxLength = 255
            Me.columnAddress2.MaxLength = 255
            Me.columnCity.MaxLength = 255
            Me.columnState.MaxLength = 255
            Me.columnZip.MaxLength = 255
            Me.columnCountry.MaxLength = 255
            Me.columnTel.MaxLength = 255
            Me.columnFax.MaxLength = 255
            Me.columnEmail.MaxLength = 255
            Me.columnContactPerson.MaxLength = 255
            Me.columnFeedBGColor.MaxLength = 30
            Me.columnFeedTextColor.MaxLength = 30
            Me.columnFeedFontType.MaxLength = 255
            Me.columnFeedFontStyle.MaxLength = 255
            Me.columnFeedFontSize.MaxLength = 255
            Me.columnTimeStyle.MaxLength = 5
            Me.columnTimeSize.MaxLength = 5
            Me.columnTimePosition.MaxLength = 20
            Me.columnTimeFont.MaxLength = 50
            Me.columnTimeBackColor.MaxLength = 10
            Me.columnTimeTextColor.MaxLength = 10
            Me.columnHomePage.MaxLength = 50
            Me.columnDriveForFolders.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLocationRow() As LocationRow
            Return CType(Me.NewRow,LocationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LocationRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LocationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LocationRowChangedEvent) Is Nothing) Then
                RaiseEvent LocationRowChanged(Me, New LocationRowChangeEvent(CType(e.Row,LocationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LocationRowChangingEvent) Is Nothing) Then
                RaiseEvent LocationRowChanging(Me, New LocationRowChangeEvent(CType(e.Row,LocationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LocationRowDeletedEvent) Is Nothing) Then
                RaiseEvent LocationRowDeleted(Me, New LocationRowChangeEvent(CType(e.Row,LocationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LocationRowDeletingEvent) Is Nothing) Then
                RaiseEvent LocationRowDeleting(Me, New LocationRowChangeEvent(CType(e.Row,LocationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLocationRow(ByVal row As LocationRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ds_MDB_LocationDataSet = New ds_MDB_LocationDataSet()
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
            attribute2.FixedValue = "LocationDataTable"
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
    Public Class LocationRow
        Inherits Global.System.Data.DataRow
        
        Private tableLocation As LocationDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLocation = CType(Me.Table,LocationDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationID() As Integer
            Get
                Return CType(Me(Me.tableLocation.LocationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLocation.LocationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocUniqueID() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.LocUniqueIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocUniqueID' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.LocUniqueIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Host() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.HostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Host' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.HostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.LocationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationName' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.LocationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FreeDemo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FreeDemoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreeDemo' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FreeDemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoDaysUsed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocation.DemoDaysUsedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DemoDaysUsed' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.DemoDaysUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DemoExpiry() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLocation.DemoExpiryColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DemoExpiry' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.DemoExpiryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Licensed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.LicensedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Licensed' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.LicensedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Orientation() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.OrientationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Orientation' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.OrientationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DisplayScreen() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocation.DisplayScreenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplayScreen' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.DisplayScreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountType() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.AccountTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountType' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.AccountTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpiryDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ExpiryDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpiryDate' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property isActive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.isActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isActive' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.isActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemoteService() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RemoteServiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemoteService' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RemoteServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateAvailable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.UpdateAvailableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateAvailable' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.UpdateAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SyncFrequency() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocation.SyncFrequencyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SyncFrequency' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.SyncFrequencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RunAtStart() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RunAtStartColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RunAtStart' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RunAtStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowRemoteServiceMsg() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowRemoteServiceMsgColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowRemoteServiceMsg' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowRemoteServiceMsgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HideTray() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.HideTrayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HideTray' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.HideTrayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BusinessName() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.BusinessNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BusinessName' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.BusinessNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.Address1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address1' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.Address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.Address2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address2' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.Address2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'State' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Zip() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Zip' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Country() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.CountryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactPerson() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ContactPersonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactPerson' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ContactPersonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowFeed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowFeedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowFeed' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowFeedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedBGColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FeedBGColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedBGColor' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FeedBGColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedTextColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FeedTextColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedTextColor' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FeedTextColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedFontType() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FeedFontTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedFontType' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FeedFontTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedFontStyle() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FeedFontStyleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedFontStyle' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FeedFontStyleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedFontSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FeedFontSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedFontSize' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FeedFontSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedSpeed() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FeedSpeedColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedSpeed' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FeedSpeedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowTime() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowTimeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowTime' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeStyle() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TimeStyleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeStyle' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TimeStyleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TimeSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSize' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TimeSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimePosition() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TimePositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimePosition' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TimePositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeFont() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TimeFontColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeFont' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TimeFontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeBackColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TimeBackColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeBackColor' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TimeBackColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeTextColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TimeTextColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeTextColor' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TimeTextColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HomePage() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.HomePageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HomePage' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.HomePageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowRunAlert() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowRunAlertColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowRunAlert' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowRunAlertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InitialProcess() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.InitialProcessColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InitialProcess' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.InitialProcessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowBanner() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowBannerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowBanner' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowBannerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DriveForFolders() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation.DriveForFoldersColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DriveForFolders' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.DriveForFoldersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonitorState() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.MonitorStateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonitorState' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.MonitorStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogTextData() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.LogTextDataColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogTextData' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.LogTextDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowNews() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowNewsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowNews' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowNewsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowWeather() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowWeatherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowWeather' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowWeatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShowHoroscope() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ShowHoroscopeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowHoroscope' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ShowHoroscopeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TransitionType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TransitionTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransitionType' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TransitionTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Displayed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocation.DisplayedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Displayed' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.DisplayedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Revenue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RevenueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Revenue' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RevenueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastStatusDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLocation.LastStatusDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastStatusDate' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.LastStatusDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastStatusTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLocation.LastStatusTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastStatusTime' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.LastStatusTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutesLastActive() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocation.MinutesLastActiveColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinutesLastActive' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.MinutesLastActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Monday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.MondayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Monday' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.MondayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tuesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.TuesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tuesday' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.TuesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wednesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.WednesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wednesday' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.WednesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Thursday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.ThursdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Thursday' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.ThursdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Friday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.FridayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Friday' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.FridayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Saturday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.SaturdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Saturday' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.SaturdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sunday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.SundayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sunday' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.SundayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootTime' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootMo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootMoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootMo' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootMoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootTu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootTuColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootTu' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootTuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootWe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootWeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootWe' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootWeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootTh() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootThColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootTh' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootThColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootFr() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootFrColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootFr' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootFrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootSa() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootSaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootSa' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootSaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RebootSu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLocation.RebootSuColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RebootSu' in table 'Location' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation.RebootSuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocUniqueIDNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LocUniqueIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocUniqueIDNull()
            Me(Me.tableLocation.LocUniqueIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHostNull() As Boolean
            Return Me.IsNull(Me.tableLocation.HostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHostNull()
            Me(Me.tableLocation.HostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationNameNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LocationNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationNameNull()
            Me(Me.tableLocation.LocationNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableLocation.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableLocation.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreeDemoNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FreeDemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFreeDemoNull()
            Me(Me.tableLocation.FreeDemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoDaysUsedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DemoDaysUsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoDaysUsedNull()
            Me(Me.tableLocation.DemoDaysUsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDemoExpiryNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DemoExpiryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDemoExpiryNull()
            Me(Me.tableLocation.DemoExpiryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLicensedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LicensedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLicensedNull()
            Me(Me.tableLocation.LicensedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrientationNull() As Boolean
            Return Me.IsNull(Me.tableLocation.OrientationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrientationNull()
            Me(Me.tableLocation.OrientationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisplayScreenNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DisplayScreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisplayScreenNull()
            Me(Me.tableLocation.DisplayScreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountTypeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.AccountTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountTypeNull()
            Me(Me.tableLocation.AccountTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpiryDateNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ExpiryDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpiryDateNull()
            Me(Me.tableLocation.ExpiryDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsisActiveNull() As Boolean
            Return Me.IsNull(Me.tableLocation.isActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetisActiveNull()
            Me(Me.tableLocation.isActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemoteServiceNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RemoteServiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemoteServiceNull()
            Me(Me.tableLocation.RemoteServiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateAvailableNull() As Boolean
            Return Me.IsNull(Me.tableLocation.UpdateAvailableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateAvailableNull()
            Me(Me.tableLocation.UpdateAvailableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSyncFrequencyNull() As Boolean
            Return Me.IsNull(Me.tableLocation.SyncFrequencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSyncFrequencyNull()
            Me(Me.tableLocation.SyncFrequencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRunAtStartNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RunAtStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRunAtStartNull()
            Me(Me.tableLocation.RunAtStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowRemoteServiceMsgNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowRemoteServiceMsgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowRemoteServiceMsgNull()
            Me(Me.tableLocation.ShowRemoteServiceMsgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHideTrayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.HideTrayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHideTrayNull()
            Me(Me.tableLocation.HideTrayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBusinessNameNull() As Boolean
            Return Me.IsNull(Me.tableLocation.BusinessNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBusinessNameNull()
            Me(Me.tableLocation.BusinessNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Address1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddress1Null()
            Me(Me.tableLocation.Address1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Address2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddress2Null()
            Me(Me.tableLocation.Address2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableLocation.CityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCityNull()
            Me(Me.tableLocation.CityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tableLocation.StateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateNull()
            Me(Me.tableLocation.StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZipNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ZipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZipNull()
            Me(Me.tableLocation.ZipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableLocation.CountryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountryNull()
            Me(Me.tableLocation.CountryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelNull()
            Me(Me.tableLocation.TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFaxNull()
            Me(Me.tableLocation.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableLocation.EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailNull()
            Me(Me.tableLocation.EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContactPersonNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ContactPersonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContactPersonNull()
            Me(Me.tableLocation.ContactPersonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowFeedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowFeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowFeedNull()
            Me(Me.tableLocation.ShowFeedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedBGColorNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedBGColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedBGColorNull()
            Me(Me.tableLocation.FeedBGColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedTextColorNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedTextColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedTextColorNull()
            Me(Me.tableLocation.FeedTextColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedFontTypeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedFontTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedFontTypeNull()
            Me(Me.tableLocation.FeedFontTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedFontStyleNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedFontStyleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedFontStyleNull()
            Me(Me.tableLocation.FeedFontStyleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedFontSizeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedFontSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedFontSizeNull()
            Me(Me.tableLocation.FeedFontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedSpeedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedSpeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedSpeedNull()
            Me(Me.tableLocation.FeedSpeedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowTimeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowTimeNull()
            Me(Me.tableLocation.ShowTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeStyleNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TimeStyleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeStyleNull()
            Me(Me.tableLocation.TimeStyleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSizeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TimeSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSizeNull()
            Me(Me.tableLocation.TimeSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimePositionNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TimePositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimePositionNull()
            Me(Me.tableLocation.TimePositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeFontNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TimeFontColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeFontNull()
            Me(Me.tableLocation.TimeFontColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeBackColorNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TimeBackColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeBackColorNull()
            Me(Me.tableLocation.TimeBackColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeTextColorNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TimeTextColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeTextColorNull()
            Me(Me.tableLocation.TimeTextColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHomePageNull() As Boolean
            Return Me.IsNull(Me.tableLocation.HomePageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHomePageNull()
            Me(Me.tableLocation.HomePageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowRunAlertNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowRunAlertColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowRunAlertNull()
            Me(Me.tableLocation.ShowRunAlertColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInitialProcessNull() As Boolean
            Return Me.IsNull(Me.tableLocation.InitialProcessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInitialProcessNull()
            Me(Me.tableLocation.InitialProcessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowBannerNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowBannerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowBannerNull()
            Me(Me.tableLocation.ShowBannerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDriveForFoldersNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DriveForFoldersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDriveForFoldersNull()
            Me(Me.tableLocation.DriveForFoldersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonitorStateNull() As Boolean
            Return Me.IsNull(Me.tableLocation.MonitorStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonitorStateNull()
            Me(Me.tableLocation.MonitorStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogTextDataNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LogTextDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogTextDataNull()
            Me(Me.tableLocation.LogTextDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowNewsNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowNewsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowNewsNull()
            Me(Me.tableLocation.ShowNewsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowWeatherNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowWeatherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowWeatherNull()
            Me(Me.tableLocation.ShowWeatherColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowHoroscopeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowHoroscopeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowHoroscopeNull()
            Me(Me.tableLocation.ShowHoroscopeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransitionTypeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TransitionTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransitionTypeNull()
            Me(Me.tableLocation.TransitionTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisplayedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DisplayedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisplayedNull()
            Me(Me.tableLocation.DisplayedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevenueNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RevenueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevenueNull()
            Me(Me.tableLocation.RevenueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastStatusDateNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LastStatusDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastStatusDateNull()
            Me(Me.tableLocation.LastStatusDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastStatusTimeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LastStatusTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastStatusTimeNull()
            Me(Me.tableLocation.LastStatusTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutesLastActiveNull() As Boolean
            Return Me.IsNull(Me.tableLocation.MinutesLastActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutesLastActiveNull()
            Me(Me.tableLocation.MinutesLastActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMondayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.MondayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMondayNull()
            Me(Me.tableLocation.MondayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTuesdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TuesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTuesdayNull()
            Me(Me.tableLocation.TuesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWednesdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.WednesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWednesdayNull()
            Me(Me.tableLocation.WednesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThursdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ThursdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThursdayNull()
            Me(Me.tableLocation.ThursdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFridayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FridayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFridayNull()
            Me(Me.tableLocation.FridayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSaturdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.SaturdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSaturdayNull()
            Me(Me.tableLocation.SaturdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSundayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.SundayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSundayNull()
            Me(Me.tableLocation.SundayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootTimeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootTimeNull()
            Me(Me.tableLocation.RebootTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootMoNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootMoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootMoNull()
            Me(Me.tableLocation.RebootMoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootTuNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootTuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootTuNull()
            Me(Me.tableLocation.RebootTuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootWeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootWeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootWeNull()
            Me(Me.tableLocation.RebootWeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootThNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootThColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootThNull()
            Me(Me.tableLocation.RebootThColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootFrNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootFrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootFrNull()
            Me(Me.tableLocation.RebootFrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootSaNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootSaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootSaNull()
            Me(Me.tableLocation.RebootSaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRebootSuNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RebootSuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRebootSuNull()
            Me(Me.tableLocation.RebootSuColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LocationRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LocationRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LocationRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LocationRow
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
