'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAdSpreadDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsAdSpreadDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAdSpread As AdSpreadDataTable
    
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
            If (Not (ds.Tables("AdSpread")) Is Nothing) Then
                MyBase.Tables.Add(New AdSpreadDataTable(ds.Tables("AdSpread")))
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
    Public ReadOnly Property AdSpread() As AdSpreadDataTable
        Get
            Return Me.tableAdSpread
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
        Dim cln As dsAdSpreadDataSet = CType(MyBase.Clone,dsAdSpreadDataSet)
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
            If (Not (ds.Tables("AdSpread")) Is Nothing) Then
                MyBase.Tables.Add(New AdSpreadDataTable(ds.Tables("AdSpread")))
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
        Me.tableAdSpread = CType(MyBase.Tables("AdSpread"),AdSpreadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdSpread) Is Nothing) Then
                Me.tableAdSpread.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAdSpreadDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAdSpreadDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAdSpread = New AdSpreadDataTable()
        MyBase.Tables.Add(Me.tableAdSpread)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAdSpread() As Boolean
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
        Dim ds As dsAdSpreadDataSet = New dsAdSpreadDataSet()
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
    
    Public Delegate Sub AdSpreadRowChangeEventHandler(ByVal sender As Object, ByVal e As AdSpreadRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class AdSpreadDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAdSpreadID As Global.System.Data.DataColumn
        
        Private columnDateAdded As Global.System.Data.DataColumn
        
        Private columnTimeAdded As Global.System.Data.DataColumn
        
        Private columnLogin As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnCampaignID As Global.System.Data.DataColumn
        
        Private columnCampaignName As Global.System.Data.DataColumn
        
        Private columnLocationID As Global.System.Data.DataColumn
        
        Private columnLocUniqueID As Global.System.Data.DataColumn
        
        Private columnLocationName As Global.System.Data.DataColumn
        
        Private columnLocationZip As Global.System.Data.DataColumn
        
        Private columnLocationCity As Global.System.Data.DataColumn
        
        Private columnDuration As Global.System.Data.DataColumn
        
        Private columnDisplayPercentage As Global.System.Data.DataColumn
        
        Private columnAdSpread As Global.System.Data.DataColumn
        
        Private columnDisplayed As Global.System.Data.DataColumn
        
        Private columnMediaType As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnLastScheduleDate As Global.System.Data.DataColumn
        
        Private columnPlayListNumber As Global.System.Data.DataColumn
        
        Private columnTimeSlot1 As Global.System.Data.DataColumn
        
        Private columnTimeSlot2 As Global.System.Data.DataColumn
        
        Private columnTimeSlot3 As Global.System.Data.DataColumn
        
        Private columnTimeSlot4 As Global.System.Data.DataColumn
        
        Private columnTimeSlot5 As Global.System.Data.DataColumn
        
        Private columnTimeSlot6 As Global.System.Data.DataColumn
        
        Private columnTimeSlot7 As Global.System.Data.DataColumn
        
        Private columnTimeSlot8 As Global.System.Data.DataColumn
        
        Private columnTimeSlot9 As Global.System.Data.DataColumn
        
        Private columnTimeSlot10 As Global.System.Data.DataColumn
        
        Private columnTimeSlot11 As Global.System.Data.DataColumn
        
        Private columnTimeSlot12 As Global.System.Data.DataColumn
        
        Private columnTimeSlot13 As Global.System.Data.DataColumn
        
        Private columnTimeSlot14 As Global.System.Data.DataColumn
        
        Private columnTimeSlot15 As Global.System.Data.DataColumn
        
        Private columnTimeSlot16 As Global.System.Data.DataColumn
        
        Private columnTimeSlot17 As Global.System.Data.DataColumn
        
        Private columnTimeSlot18 As Global.System.Data.DataColumn
        
        Private columnTimeSlot19 As Global.System.Data.DataColumn
        
        Private columnTimeSlot20 As Global.System.Data.DataColumn
        
        Private columnTimeSlot21 As Global.System.Data.DataColumn
        
        Private columnTimeSlot22 As Global.System.Data.DataColumn
        
        Private columnTimeSlot23 As Global.System.Data.DataColumn
        
        Private columnTimeSlot24 As Global.System.Data.DataColumn
        
        Private columnMonday As Global.System.Data.DataColumn
        
        Private columnTuesday As Global.System.Data.DataColumn
        
        Private columnWednesday As Global.System.Data.DataColumn
        
        Private columnThursday As Global.System.Data.DataColumn
        
        Private columnFriday As Global.System.Data.DataColumn
        
        Private columnSaturday As Global.System.Data.DataColumn
        
        Private columnSunday As Global.System.Data.DataColumn
        
        Private columnUpdateRef As Global.System.Data.DataColumn
        
        Private columnReadyForDisplay As Global.System.Data.DataColumn
        
        Private columnMediaType2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AdSpread"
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
        Public ReadOnly Property AdSpreadIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdSpreadID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateAddedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateAdded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeAddedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeAdded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LoginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CampaignIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampaignID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CampaignNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampaignName
            End Get
        End Property
        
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
        Public ReadOnly Property LocationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationZip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisplayPercentageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayPercentage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdSpreadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdSpread
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisplayedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MediaTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaType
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
        Public ReadOnly Property LastScheduleDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastScheduleDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlayListNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlayListNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeSlot24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeSlot24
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
        Public ReadOnly Property MediaType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaType2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AdSpreadRow
            Get
                Return CType(Me.Rows(index),AdSpreadRow)
            End Get
        End Property
        
        Public Event AdSpreadRowChanging As AdSpreadRowChangeEventHandler
        
        Public Event AdSpreadRowChanged As AdSpreadRowChangeEventHandler
        
        Public Event AdSpreadRowDeleting As AdSpreadRowChangeEventHandler
        
        Public Event AdSpreadRowDeleted As AdSpreadRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAdSpreadRow(ByVal row As AdSpreadRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAdSpreadRow( _
                    ByVal DateAdded As Date,  _
                    ByVal TimeAdded As Date,  _
                    ByVal Login As String,  _
                    ByVal Status As String,  _
                    ByVal CampaignID As Integer,  _
                    ByVal CampaignName As String,  _
                    ByVal LocationID As Integer,  _
                    ByVal LocUniqueID As String,  _
                    ByVal LocationName As String,  _
                    ByVal LocationZip As String,  _
                    ByVal LocationCity As String,  _
                    ByVal Duration As Integer,  _
                    ByVal DisplayPercentage As Integer,  _
                    ByVal AdSpread As Integer,  _
                    ByVal Displayed As Boolean,  _
                    ByVal MediaType As String,  _
                    ByVal StartDate As Date,  _
                    ByVal EndDate As Date,  _
                    ByVal LastScheduleDate As Date,  _
                    ByVal PlayListNumber As Integer,  _
                    ByVal TimeSlot1 As Boolean,  _
                    ByVal TimeSlot2 As Boolean,  _
                    ByVal TimeSlot3 As Boolean,  _
                    ByVal TimeSlot4 As Boolean,  _
                    ByVal TimeSlot5 As Boolean,  _
                    ByVal TimeSlot6 As Boolean,  _
                    ByVal TimeSlot7 As Boolean,  _
                    ByVal TimeSlot8 As Boolean,  _
                    ByVal TimeSlot9 As Boolean,  _
                    ByVal TimeSlot10 As Boolean,  _
                    ByVal TimeSlot11 As Boolean,  _
                    ByVal TimeSlot12 As Boolean,  _
                    ByVal TimeSlot13 As Boolean,  _
                    ByVal TimeSlot14 As Boolean,  _
                    ByVal TimeSlot15 As Boolean,  _
                    ByVal TimeSlot16 As Boolean,  _
                    ByVal TimeSlot17 As Boolean,  _
                    ByVal TimeSlot18 As Boolean,  _
                    ByVal TimeSlot19 As Boolean,  _
                    ByVal TimeSlot20 As Boolean,  _
                    ByVal TimeSlot21 As Boolean,  _
                    ByVal TimeSlot22 As Boolean,  _
                    ByVal TimeSlot23 As Boolean,  _
                    ByVal TimeSlot24 As Boolean,  _
                    ByVal Monday As Boolean,  _
                    ByVal Tuesday As Boolean,  _
                    ByVal Wednesday As Boolean,  _
                    ByVal Thursday As Boolean,  _
                    ByVal Friday As Boolean,  _
                    ByVal Saturday As Boolean,  _
                    ByVal Sunday As Boolean,  _
                    ByVal UpdateRef As Integer,  _
                    ByVal ReadyForDisplay As Boolean,  _
                    ByVal MediaType2 As String) As AdSpreadRow
            Dim rowAdSpreadRow As AdSpreadRow = CType(Me.NewRow,AdSpreadRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DateAdded, TimeAdded, Login, Status, CampaignID, CampaignName, LocationID, LocUniqueID, LocationName, LocationZip, LocationCity, Duration, DisplayPercentage, AdSpread, Displayed, MediaType, StartDate, EndDate, LastScheduleDate, PlayListNumber, TimeSlot1, TimeSlot2, TimeSlot3, TimeSlot4, TimeSlot5, TimeSlot6, TimeSlot7, TimeSlot8, TimeSlot9, TimeSlot10, TimeSlot11, TimeSlot12, TimeSlot13, TimeSlot14, TimeSlot15, TimeSlot16, TimeSlot17, TimeSlot18, TimeSlot19, TimeSlot20, TimeSlot21, TimeSlot22, TimeSlot23, TimeSlot24, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday, Sunday, UpdateRef, ReadyForDisplay, MediaType2}
            rowAdSpreadRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAdSpreadRow)
            Return rowAdSpreadRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByAdSpreadID(ByVal AdSpreadID As Integer) As AdSpreadRow
            Return CType(Me.Rows.Find(New Object() {AdSpreadID}),AdSpreadRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AdSpreadDataTable = CType(MyBase.Clone,AdSpreadDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AdSpreadDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAdSpreadID = MyBase.Columns("AdSpreadID")
            Me.columnDateAdded = MyBase.Columns("DateAdded")
            Me.columnTimeAdded = MyBase.Columns("TimeAdded")
            Me.columnLogin = MyBase.Columns("Login")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnCampaignID = MyBase.Columns("CampaignID")
            Me.columnCampaignName = MyBase.Columns("CampaignName")
            Me.columnLocationID = MyBase.Columns("LocationID")
            Me.columnLocUniqueID = MyBase.Columns("LocUniqueID")
            Me.columnLocationName = MyBase.Columns("LocationName")
            Me.columnLocationZip = MyBase.Columns("LocationZip")
            Me.columnLocationCity = MyBase.Columns("LocationCity")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnDisplayPercentage = MyBase.Columns("DisplayPercentage")
            Me.columnAdSpread = MyBase.Columns("AdSpread")
            Me.columnDisplayed = MyBase.Columns("Displayed")
            Me.columnMediaType = MyBase.Columns("MediaType")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnLastScheduleDate = MyBase.Columns("LastScheduleDate")
            Me.columnPlayListNumber = MyBase.Columns("PlayListNumber")
            Me.columnTimeSlot1 = MyBase.Columns("TimeSlot1")
            Me.columnTimeSlot2 = MyBase.Columns("TimeSlot2")
            Me.columnTimeSlot3 = MyBase.Columns("TimeSlot3")
            Me.columnTimeSlot4 = MyBase.Columns("TimeSlot4")
            Me.columnTimeSlot5 = MyBase.Columns("TimeSlot5")
            Me.columnTimeSlot6 = MyBase.Columns("TimeSlot6")
            Me.columnTimeSlot7 = MyBase.Columns("TimeSlot7")
            Me.columnTimeSlot8 = MyBase.Columns("TimeSlot8")
            Me.columnTimeSlot9 = MyBase.Columns("TimeSlot9")
            Me.columnTimeSlot10 = MyBase.Columns("TimeSlot10")
            Me.columnTimeSlot11 = MyBase.Columns("TimeSlot11")
            Me.columnTimeSlot12 = MyBase.Columns("TimeSlot12")
            Me.columnTimeSlot13 = MyBase.Columns("TimeSlot13")
            Me.columnTimeSlot14 = MyBase.Columns("TimeSlot14")
            Me.columnTimeSlot15 = MyBase.Columns("TimeSlot15")
            Me.columnTimeSlot16 = MyBase.Columns("TimeSlot16")
            Me.columnTimeSlot17 = MyBase.Columns("TimeSlot17")
            Me.columnTimeSlot18 = MyBase.Columns("TimeSlot18")
            Me.columnTimeSlot19 = MyBase.Columns("TimeSlot19")
            Me.columnTimeSlot20 = MyBase.Columns("TimeSlot20")
            Me.columnTimeSlot21 = MyBase.Columns("TimeSlot21")
            Me.columnTimeSlot22 = MyBase.Columns("TimeSlot22")
            Me.columnTimeSlot23 = MyBase.Columns("TimeSlot23")
            Me.columnTimeSlot24 = MyBase.Columns("TimeSlot24")
            Me.columnMonday = MyBase.Columns("Monday")
            Me.columnTuesday = MyBase.Columns("Tuesday")
            Me.columnWednesday = MyBase.Columns("Wednesday")
            Me.columnThursday = MyBase.Columns("Thursday")
            Me.columnFriday = MyBase.Columns("Friday")
            Me.columnSaturday = MyBase.Columns("Saturday")
            Me.columnSunday = MyBase.Columns("Sunday")
            Me.columnUpdateRef = MyBase.Columns("UpdateRef")
            Me.columnReadyForDisplay = MyBase.Columns("ReadyForDisplay")
            Me.columnMediaType2 = MyBase.Columns("MediaType2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAdSpreadID = New Global.System.Data.DataColumn("AdSpreadID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdSpreadID)
            Me.columnDateAdded = New Global.System.Data.DataColumn("DateAdded", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateAdded)
            Me.columnTimeAdded = New Global.System.Data.DataColumn("TimeAdded", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeAdded)
            Me.columnLogin = New Global.System.Data.DataColumn("Login", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogin)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnCampaignID = New Global.System.Data.DataColumn("CampaignID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignID)
            Me.columnCampaignName = New Global.System.Data.DataColumn("CampaignName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignName)
            Me.columnLocationID = New Global.System.Data.DataColumn("LocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationID)
            Me.columnLocUniqueID = New Global.System.Data.DataColumn("LocUniqueID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocUniqueID)
            Me.columnLocationName = New Global.System.Data.DataColumn("LocationName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationName)
            Me.columnLocationZip = New Global.System.Data.DataColumn("LocationZip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationZip)
            Me.columnLocationCity = New Global.System.Data.DataColumn("LocationCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationCity)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration)
            Me.columnDisplayPercentage = New Global.System.Data.DataColumn("DisplayPercentage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayPercentage)
            Me.columnAdSpread = New Global.System.Data.DataColumn("AdSpread", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdSpread)
            Me.columnDisplayed = New Global.System.Data.DataColumn("Displayed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayed)
            Me.columnMediaType = New Global.System.Data.DataColumn("MediaType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnLastScheduleDate = New Global.System.Data.DataColumn("LastScheduleDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastScheduleDate)
            Me.columnPlayListNumber = New Global.System.Data.DataColumn("PlayListNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlayListNumber)
            Me.columnTimeSlot1 = New Global.System.Data.DataColumn("TimeSlot1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot1)
            Me.columnTimeSlot2 = New Global.System.Data.DataColumn("TimeSlot2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot2)
            Me.columnTimeSlot3 = New Global.System.Data.DataColumn("TimeSlot3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot3)
            Me.columnTimeSlot4 = New Global.System.Data.DataColumn("TimeSlot4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot4)
            Me.columnTimeSlot5 = New Global.System.Data.DataColumn("TimeSlot5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot5)
            Me.columnTimeSlot6 = New Global.System.Data.DataColumn("TimeSlot6", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot6)
            Me.columnTimeSlot7 = New Global.System.Data.DataColumn("TimeSlot7", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot7)
            Me.columnTimeSlot8 = New Global.System.Data.DataColumn("TimeSlot8", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot8)
            Me.columnTimeSlot9 = New Global.System.Data.DataColumn("TimeSlot9", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot9)
            Me.columnTimeSlot10 = New Global.System.Data.DataColumn("TimeSlot10", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot10)
            Me.columnTimeSlot11 = New Global.System.Data.DataColumn("TimeSlot11", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot11)
            Me.columnTimeSlot12 = New Global.System.Data.DataColumn("TimeSlot12", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot12)
            Me.columnTimeSlot13 = New Global.System.Data.DataColumn("TimeSlot13", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot13)
            Me.columnTimeSlot14 = New Global.System.Data.DataColumn("TimeSlot14", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot14)
            Me.columnTimeSlot15 = New Global.System.Data.DataColumn("TimeSlot15", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot15)
            Me.columnTimeSlot16 = New Global.System.Data.DataColumn("TimeSlot16", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot16)
            Me.columnTimeSlot17 = New Global.System.Data.DataColumn("TimeSlot17", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot17)
            Me.columnTimeSlot18 = New Global.System.Data.DataColumn("TimeSlot18", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot18)
            Me.columnTimeSlot19 = New Global.System.Data.DataColumn("TimeSlot19", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot19)
            Me.columnTimeSlot20 = New Global.System.Data.DataColumn("TimeSlot20", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot20)
            Me.columnTimeSlot21 = New Global.System.Data.DataColumn("TimeSlot21", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot21)
            Me.columnTimeSlot22 = New Global.System.Data.DataColumn("TimeSlot22", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot22)
            Me.columnTimeSlot23 = New Global.System.Data.DataColumn("TimeSlot23", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot23)
            Me.columnTimeSlot24 = New Global.System.Data.DataColumn("TimeSlot24", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSlot24)
            Me.columnMonday = New Global.System.Data.DataColumn("Monday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonday)
            Me.columnTuesday = New Global.System.Data.DataColumn("Tuesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuesday)
            Me.columnWednesday = New Global.System.Data.DataColumn("Wednesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWednesday)
            Me.columnThursday = New Global.System.Data.DataColumn("Thursday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThursday)
            Me.columnFriday = New Global.System.Data.DataColumn("Friday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriday)
            Me.columnSaturday = New Global.System.Data.DataColumn("Saturday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaturday)
            Me.columnSunday = New Global.System.Data.DataColumn("Sunday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSunday)
            Me.columnUpdateRef = New Global.System.Data.DataColumn("UpdateRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateRef)
            Me.columnReadyForDisplay = New Global.System.Data.DataColumn("ReadyForDisplay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReadyForDisplay)
            Me.columnMediaType2 = New Global.System.Data.DataColumn("MediaType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaType2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAdSpreadID}, true))
            Me.columnAdSpreadID.AutoIncrement = true
            Me.columnAdSpreadID.AllowDBNull = false
            Me.columnAdSpreadID.ReadOnly = true
            Me.columnAdSpreadID.Unique = true
            Me.columnLogin.MaxLength = 50
            Me.columnStatus.MaxLength = 15
            Me.columnCampaignName.MaxLength = 100
            Me.columnLocUniqueID.MaxLength = 50
            Me.columnLocationName.MaxLength = 50
            Me.columnLocationZip.MaxLength = 12
            Me.columnLocationCity.MaxLength = 50
            Me.columnMediaType.MaxLength = 50
            Me.columnMediaType2.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAdSpreadRow() As AdSpreadRow
            Return CType(Me.NewRow,AdSpreadRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AdSpreadRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AdSpreadRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AdSpreadRowChanged(Me, New AdSpreadRowChangeEvent(CType(e.Row,AdSpreadRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AdSpreadRowChanging(Me, New AdSpreadRowChangeEvent(CType(e.Row,AdSpreadRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AdSpreadRowDeleted(Me, New AdSpreadRowChangeEvent(CType(e.Row,AdSpreadRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AdSpreadRowDeleting(Me, New AdSpreadRowChangeEvent(CType(e.Row,AdSpreadRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAdSpreadRow(ByVal row As AdSpreadRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAdSpreadDataSet = New dsAdSpreadDataSet()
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
            attribute2.FixedValue = "AdSpreadDataTable"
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
    Public Class AdSpreadRow
        Inherits Global.System.Data.DataRow
        
        Private tableAdSpread As AdSpreadDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAdSpread = CType(Me.Table,AdSpreadDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdSpreadID() As Integer
            Get
                Return CType(Me(Me.tableAdSpread.AdSpreadIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAdSpread.AdSpreadIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateAdded() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.DateAddedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateAdded' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.DateAddedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeAdded() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeAddedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeAdded' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeAddedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Login() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.LoginColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Login' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.LoginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampaignID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.CampaignIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampaignID' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.CampaignIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampaignName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.CampaignNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampaignName' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.CampaignNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.LocationIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationID' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.LocationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocUniqueID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.LocUniqueIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocUniqueID' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.LocUniqueIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.LocationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationName' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.LocationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationZip() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.LocationZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationZip' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.LocationZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.LocationCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationCity' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.LocationCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Duration() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.DurationColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.DurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DisplayPercentage() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.DisplayPercentageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplayPercentage' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.DisplayPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdSpread() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.AdSpreadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdSpread' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.AdSpreadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Displayed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.DisplayedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Displayed' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.DisplayedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediaType() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.MediaTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediaType' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.MediaTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastScheduleDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.LastScheduleDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastScheduleDate' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.LastScheduleDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlayListNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.PlayListNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlayListNumber' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.PlayListNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot1' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot2' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot3' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot4' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot5() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot5Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot5' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot6() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot6Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot6' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot7() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot7Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot7' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot8() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot8Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot8' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot9() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot9Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot9' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot10() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot10Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot10' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot11() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot11Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot11' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot12() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot12Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot12' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot13() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot13Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot13' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot14() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot14Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot14' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot15() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot15Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot15' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot16() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot16Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot16' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot17() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot17Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot17' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot18() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot18Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot18' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot19() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot19Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot19' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot20() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot20Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot20' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot21() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot21Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot21' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot22() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot22Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot22' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot23() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot23Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot23' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSlot24() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TimeSlot24Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSlot24' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TimeSlot24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Monday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.MondayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Monday' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.MondayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tuesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.TuesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tuesday' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.TuesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wednesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.WednesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wednesday' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.WednesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Thursday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.ThursdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Thursday' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.ThursdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Friday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.FridayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Friday' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.FridayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Saturday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.SaturdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Saturday' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.SaturdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sunday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.SundayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sunday' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.SundayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateRef() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.UpdateRefColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateRef' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.UpdateRefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReadyForDisplay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.ReadyForDisplayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReadyForDisplay' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.ReadyForDisplayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediaType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdSpread.MediaType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediaType2' in table 'AdSpread' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdSpread.MediaType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateAddedNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.DateAddedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateAddedNull()
            Me(Me.tableAdSpread.DateAddedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeAddedNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeAddedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeAddedNull()
            Me(Me.tableAdSpread.TimeAddedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLoginNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.LoginColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLoginNull()
            Me(Me.tableAdSpread.LoginColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableAdSpread.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampaignIDNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.CampaignIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampaignIDNull()
            Me(Me.tableAdSpread.CampaignIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCampaignNameNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.CampaignNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCampaignNameNull()
            Me(Me.tableAdSpread.CampaignNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationIDNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.LocationIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationIDNull()
            Me(Me.tableAdSpread.LocationIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocUniqueIDNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.LocUniqueIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocUniqueIDNull()
            Me(Me.tableAdSpread.LocUniqueIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationNameNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.LocationNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationNameNull()
            Me(Me.tableAdSpread.LocationNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationZipNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.LocationZipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationZipNull()
            Me(Me.tableAdSpread.LocationZipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationCityNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.LocationCityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationCityNull()
            Me(Me.tableAdSpread.LocationCityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.DurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableAdSpread.DurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisplayPercentageNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.DisplayPercentageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisplayPercentageNull()
            Me(Me.tableAdSpread.DisplayPercentageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdSpreadNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.AdSpreadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdSpreadNull()
            Me(Me.tableAdSpread.AdSpreadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisplayedNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.DisplayedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisplayedNull()
            Me(Me.tableAdSpread.DisplayedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMediaTypeNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.MediaTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMediaTypeNull()
            Me(Me.tableAdSpread.MediaTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tableAdSpread.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tableAdSpread.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastScheduleDateNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.LastScheduleDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastScheduleDateNull()
            Me(Me.tableAdSpread.LastScheduleDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlayListNumberNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.PlayListNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlayListNumberNull()
            Me(Me.tableAdSpread.PlayListNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot1Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot1Null()
            Me(Me.tableAdSpread.TimeSlot1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot2Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot2Null()
            Me(Me.tableAdSpread.TimeSlot2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot3Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot3Null()
            Me(Me.tableAdSpread.TimeSlot3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot4Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot4Null()
            Me(Me.tableAdSpread.TimeSlot4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot5Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot5Null()
            Me(Me.tableAdSpread.TimeSlot5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot6Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot6Null()
            Me(Me.tableAdSpread.TimeSlot6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot7Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot7Null()
            Me(Me.tableAdSpread.TimeSlot7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot8Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot8Null()
            Me(Me.tableAdSpread.TimeSlot8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot9Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot9Null()
            Me(Me.tableAdSpread.TimeSlot9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot10Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot10Null()
            Me(Me.tableAdSpread.TimeSlot10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot11Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot11Null()
            Me(Me.tableAdSpread.TimeSlot11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot12Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot12Null()
            Me(Me.tableAdSpread.TimeSlot12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot13Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot13Null()
            Me(Me.tableAdSpread.TimeSlot13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot14Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot14Null()
            Me(Me.tableAdSpread.TimeSlot14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot15Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot15Null()
            Me(Me.tableAdSpread.TimeSlot15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot16Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot16Null()
            Me(Me.tableAdSpread.TimeSlot16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot17Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot17Null()
            Me(Me.tableAdSpread.TimeSlot17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot18Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot18Null()
            Me(Me.tableAdSpread.TimeSlot18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot19Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot19Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot19Null()
            Me(Me.tableAdSpread.TimeSlot19Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot20Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot20Null()
            Me(Me.tableAdSpread.TimeSlot20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot21Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot21Null()
            Me(Me.tableAdSpread.TimeSlot21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot22Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot22Null()
            Me(Me.tableAdSpread.TimeSlot22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot23Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot23Null()
            Me(Me.tableAdSpread.TimeSlot23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSlot24Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TimeSlot24Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSlot24Null()
            Me(Me.tableAdSpread.TimeSlot24Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMondayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.MondayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMondayNull()
            Me(Me.tableAdSpread.MondayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTuesdayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.TuesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTuesdayNull()
            Me(Me.tableAdSpread.TuesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWednesdayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.WednesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWednesdayNull()
            Me(Me.tableAdSpread.WednesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThursdayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.ThursdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThursdayNull()
            Me(Me.tableAdSpread.ThursdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFridayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.FridayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFridayNull()
            Me(Me.tableAdSpread.FridayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSaturdayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.SaturdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSaturdayNull()
            Me(Me.tableAdSpread.SaturdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSundayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.SundayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSundayNull()
            Me(Me.tableAdSpread.SundayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateRefNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.UpdateRefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateRefNull()
            Me(Me.tableAdSpread.UpdateRefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReadyForDisplayNull() As Boolean
            Return Me.IsNull(Me.tableAdSpread.ReadyForDisplayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReadyForDisplayNull()
            Me(Me.tableAdSpread.ReadyForDisplayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMediaType2Null() As Boolean
            Return Me.IsNull(Me.tableAdSpread.MediaType2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMediaType2Null()
            Me(Me.tableAdSpread.MediaType2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdSpreadRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AdSpreadRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AdSpreadRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AdSpreadRow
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
