' Defines a typed ADO.NET DataSet holding three tables of news data: channels, folders and items,
' each keyed by an auto-numbered integer column. Alongside it are a typed row class and a
' row-event argument class for each table. The outer class builds the tables in InitClass and
' keeps one field per table. InitVars rebinds those fields by table name after any path that
' replaces the table objects: cloning, binary or XML deserialization, XML reading, or removal of a
' table. Each table class likewise caches its DataColumn objects in fields that its own InitVars
' rebinds by column name, and its typed rows read and write values through those cached columns.
' XML serialization reaches the schema through the shared GetTypedDataSetSchema and
' GetTypedTableSchema methods, which register the dataset schema in the caller's schema set.
Option Strict Off
Option Explicit On

''' <summary>
''' XmlSchemaProviderAttribute points XML serialization at the shared GetTypedDataSetSchema method
''' below instead of reflecting over the class, and XmlRootAttribute fixes the root element name
''' written when the dataset is serialized to XML.
''' </summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("rssNewsDataSet"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public Class rssNewsDataSet
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Cached reference to the NewsChannel table held in MyBase.Tables. InitClass sets it and
    ''' InitVars rebinds it by name; it is Nothing whenever no table of that name is present, for
    ''' example after the table has been removed.
    ''' </summary>
    Private tableNewsChannel As NewsChannelDataTable

    ''' <summary>
    ''' Cached reference to the NewsFolder table, kept in step with MyBase.Tables by InitVars in the
    ''' same way as tableNewsChannel.
    ''' </summary>
    Private tableNewsFolder As NewsFolderDataTable

    ''' <summary>
    ''' Cached reference to the NewsItem table, kept in step with MyBase.Tables by InitVars in the
    ''' same way as tableNewsChannel.
    ''' </summary>
    Private tableNewsItem As NewsItemDataTable

    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema, and InitClass sets the same value again.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds an empty dataset containing all three tables. InitClass runs between BeginInit and
    ''' EndInit. The collection-change handlers are attached only after the tables exist, so the
    ''' initial Adds never reach SchemaChanged. From then on, removing a table or relation rebinds
    ''' the cached table fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        ' One delegate instance is shared by the Tables and Relations collections, so
        ' SchemaChanged treats a change to either in the same way.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Deserialization constructor. The base is called with constructSchema False, so InitClass
    ''' never runs here. Instead, the tables come either from the binary payload or from the schema
    ''' string stored under the XmlSchema key, and the cached table fields are bound afterwards.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        ' Binary path. InitVars(False) rebinds only the dataset-level table fields and skips each
        ' table's InitVars, because every typed table's serialization constructor below already
        ' calls its own InitVars.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' XML path. The schema travels as a string inside the SerializationInfo. It is parsed
        ' before any data is loaded, so that GetSerializationData at the end has columns to fill.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' IncludeSchema: the schema is parsed into a scratch DataSet, and each known table name
        ' found there is wrapped in a new typed table. The typed copy constructors copy
        ' table-level settings but no columns, so the tables start out empty. A table name absent
        ' from the schema is simply not added, and its field ends up Nothing.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("NewsChannel")) Is Nothing) Then
                MyBase.Tables.Add(New NewsChannelDataTable(ds.Tables("NewsChannel")))
            End If
            If (Not (ds.Tables("NewsFolder")) Is Nothing) Then
                MyBase.Tables.Add(New NewsFolderDataTable(ds.Tables("NewsFolder")))
            End If
            If (Not (ds.Tables("NewsItem")) Is Nothing) Then
                MyBase.Tables.Add(New NewsItemDataTable(ds.Tables("NewsItem")))
            End If
            ' Dataset-level settings are copied from the scratch DataSet before the merge, so the
            ' typed tables sit under the same name, prefix, namespace, locale, case rules and
            ' constraint enforcement as the parsed schema.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies the columns, constraints and relations of
            ' each scratch table into the typed table of the same name. Only after this step do
            ' the columns exist for InitVars to bind.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Full rebind of table fields and every table's column fields. The tables above were
            ' added while no SchemaChanged handler was attached, and that handler reacts only to
            ' removals anyway, so nothing else would set these fields.
            Me.InitVars()
        Else
            ' ExcludeSchema: the schema string is read directly into this dataset, without the
            ' typed wrapping and merge used in the other branch.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data from the SerializationInfo now that the schema is in place. Doing
        ' this before the schema steps would leave no columns to receive the values.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, so the schema building above never triggers
        ' SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking the table up, so the result is only as current
    ''' as the last InitVars call. The property is hidden from the property grid, while its content
    ''' is what designer serialization writes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property NewsChannel() As NewsChannelDataTable
        Get
            Return Me.tableNewsChannel
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the folder table through the cached field. It is Nothing when no NewsFolder
    ''' table was present at the last InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property NewsFolder() As NewsFolderDataTable
        Get
            Return Me.tableNewsFolder
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the item table through the cached field. It is Nothing when no NewsItem
    ''' table was present at the last InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property NewsItem() As NewsItemDataTable
        Get
            Return Me.tableNewsItem
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base property with a plain field, so the mode travels with this instance and
    ''' Clone can copy it. The deserialization constructor and ReadXmlSerializable do not read this
    ''' property; they ask DetermineSchemaSerializationMode about the incoming data instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
     Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base collection only to hide it from designer serialization. The getter returns
    ''' the very same base collection, so adding or removing tables through it behaves exactly as on
    ''' the base DataSet and still fires SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    ''' <summary>
    ''' Same as Tables: hidden from designer serialization, while returning the base Relations
    ''' collection unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' Override of the base DataSet hook through which the base class asks a derived dataset to
    ''' build its own schema. It runs the same InitClass as the public constructor but attaches no
    ''' SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Schema-only copy. The base Clone returns an instance of this class with its own cloned
    ''' tables. InitVars then points the new object's cached table and column fields at those
    ''' tables, so the typed properties of the clone do not return Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As rssNewsDataSet = CType(MyBase.Clone, rssNewsDataSet)
        cln.InitVars()
        ' Set explicitly on the copy, so the clone serializes its schema in the same mode as the
        ' source.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Tells designer serialization not to write the Tables collection, since the constructor
    ''' builds the tables itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Tells designer serialization not to write the Relations collection, for the same reason as
    ''' ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Called when XML serialization reads this dataset. With an embedded schema, Reset empties the
    ''' dataset, and the whole XML (schema and data) is read into a scratch DataSet. The same
    ''' wrap-and-merge steps as the deserialization constructor then rebuild the typed tables.
    ''' Without an embedded schema, ReadXml loads into the existing tables, and InitVars refreshes
    ''' the cached fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes every table, which fires SchemaChanged and leaves the cached table
            ' fields Nothing until InitVars runs at the end of this branch.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("NewsChannel")) Is Nothing) Then
                MyBase.Tables.Add(New NewsChannelDataTable(ds.Tables("NewsChannel")))
            End If
            If (Not (ds.Tables("NewsFolder")) Is Nothing) Then
                MyBase.Tables.Add(New NewsFolderDataTable(ds.Tables("NewsFolder")))
            End If
            If (Not (ds.Tables("NewsItem")) Is Nothing) Then
                MyBase.Tables.Add(New NewsItemDataTable(ds.Tables("NewsItem")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' In this branch the scratch DataSet also holds rows, so Merge copies the data into
            ' the typed tables together with any columns they lack.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Produces the dataset's XSD as an XmlSchema object by a round trip through memory.
    ''' WriteXmlSchema writes into the stream, the position is reset to 0, and XmlSchema.Read parses
    ''' it back. Without the rewind, the reader would start at the end of the stream and find no
    ''' document. Both schema provider methods call this.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Full rebind: the dataset's table fields plus the column fields inside each table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Looks each table up by name. A missing name yields Nothing, and the Nothing checks keep
    ''' table-level InitVars from being called on it. A table of that name that is not of the typed
    ''' class makes CType throw InvalidCastException. Example: after Tables.Remove on NewsFolder,
    ''' SchemaChanged calls InitVars, tableNewsFolder becomes Nothing, and the NewsFolder property
    ''' then returns Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableNewsChannel = CType(MyBase.Tables("NewsChannel"), NewsChannelDataTable)
        ' With initTable False, only the table reference is refreshed and the table's cached
        ' column fields are left as they are.
        If (initTable = True) Then
            If (Not (Me.tableNewsChannel) Is Nothing) Then
                Me.tableNewsChannel.InitVars()
            End If
        End If
        Me.tableNewsFolder = CType(MyBase.Tables("NewsFolder"), NewsFolderDataTable)
        If (initTable = True) Then
            If (Not (Me.tableNewsFolder) Is Nothing) Then
                Me.tableNewsFolder.InitVars()
            End If
        End If
        Me.tableNewsItem = CType(MyBase.Tables("NewsItem"), NewsItemDataTable)
        If (initTable = True) Then
            If (Not (Me.tableNewsItem) Is Nothing) Then
                Me.tableNewsItem.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the dataset identity and creates the three tables in a fixed order. No DataRelation or
    ''' foreign-key constraint is created between them, so NewsFolderID and NewsChannelID values
    ''' held in child rows are not tied to parent rows by this dataset.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "rssNewsDataSet"
        Me.Prefix = ""
        ' This Namespace becomes the target namespace of the written schema. Both schema provider
        ' methods read it from a fresh instance, so changing it here changes what they register
        ' and the fixed namespace attribute they emit.
        Me.Namespace = "http://tempuri.org/rssNewsDataSet.xsd"
        ' With constraints enforced, the primary-key constraint of each table rejects a duplicate
        ' key as soon as such a row is added.
        Me.EnforceConstraints = True
        ' Sets the same default the field initializer already holds, so an instance built through
        ' InitializeDerivedDataSet also ends up with IncludeSchema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableNewsChannel = New NewsChannelDataTable()
        MyBase.Tables.Add(Me.tableNewsChannel)
        Me.tableNewsFolder = New NewsFolderDataTable()
        MyBase.Tables.Add(Me.tableNewsFolder)
        Me.tableNewsItem = New NewsItemDataTable()
        MyBase.Tables.Add(Me.tableNewsItem)
    End Sub

    ''' <summary>
    ''' This method and the two below match the names of the NewsChannel, NewsFolder and NewsItem
    ''' properties. The component model finds such ShouldSerialize methods by name, and because they
    ''' return False, designer serialization skips the three table properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeNewsChannel() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeNewsFolder() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeNewsItem() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Handles CollectionChanged for both Tables and Relations. Only removals trigger a rebind;
    ''' additions do not. That is why every path that adds tables calls InitVars itself afterwards.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Schema provider named by the class's XmlSchemaProviderAttribute. It describes the dataset as
    ''' a complex type whose content is a sequence holding a single xs:any in the dataset namespace,
    ''' so the dataset's own XSD governs the content. It also adds that XSD to the caller's set xs
    ''' unless the comparison below finds it already present.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and, through GetSchemaSerializable, the full
        ' schema.
        Dim ds As rssNewsDataSet = New rssNewsDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' If xs already holds schemas for this target namespace, each one is written to s2 and
        ' compared with this dataset's schema held in s1. When the comparison reaches the end of
        ' s1, the method returns early without adding a second copy. Example: a registered schema
        ' whose serialized length differs from s1 is skipped by the length test, the loop ends,
        ' and dsSchema is added below.
        If (xs.Contains(dsSchema.TargetNamespace) = True) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' s2 is reused for every candidate, so it is truncated before the next schema
                    ' is written into it.
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Advances both streams in step, one byte each per test, stopping when a
                        ' pair differs or s1 is exhausted. Only streams of equal length get here,
                        ' so s2 cannot run out first.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' Reaching the end of s1 is taken as finding this schema already
                        ' registered, and the type is returned without touching xs.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' Runs both on the early return and on the fall-through, so the two memory streams
                ' are closed on every exit from the Try.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the namespace was absent from xs or no registered schema passed the
        ' comparison. The returned type is the same in every case; only the contents of xs differ.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Typed handler signature for the four row events of NewsChannelDataTable. Its argument
    ''' carries the row already cast to NewsChannelRow.
    ''' </summary>
    Public Delegate Sub NewsChannelRowChangeEventHandler(ByVal sender As Object, ByVal e As NewsChannelRowChangeEvent)

    ''' <summary>
    ''' Typed handler signature for the four row events of NewsFolderDataTable.
    ''' </summary>
    Public Delegate Sub NewsFolderRowChangeEventHandler(ByVal sender As Object, ByVal e As NewsFolderRowChangeEvent)

    ''' <summary>
    ''' Typed handler signature for the four row events of NewsItemDataTable.
    ''' </summary>
    Public Delegate Sub NewsItemRowChangeEventHandler(ByVal sender As Object, ByVal e As NewsItemRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class NewsChannelDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' The table has eight columns, with NewsChannelID as an auto-numbered primary key, and is
        ''' enumerable over its rows. These fields cache its column objects: InitClass creates them
        ''' and InitVars rebinds them by name. The typed column properties and every NewsChannelRow
        ''' accessor read through these fields, so the fields must be bound before any row value is
        ''' used.
        ''' </summary>
        Private columnNewsChannelID As Global.System.Data.DataColumn

        Private columnUpdateRef As Global.System.Data.DataColumn

        Private columnBannerID As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnURL As Global.System.Data.DataColumn

        Private columnLastUpdated As Global.System.Data.DataColumn

        Private columnNewsFolderID As Global.System.Data.DataColumn

        Private columnLocationID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds a complete table. It is named NewsChannel, the name under which the dataset's
        ''' InitVars and both schema paths look it up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "NewsChannel"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Wraps a table parsed from a schema. Only table-level settings are copied, and
        ''' CaseSensitive, Locale and Namespace only when they differ from the source table's
        ''' DataSet, so matching values stay inherited from the dataset this table joins. No columns
        ''' are copied; the dataset's Merge adds them. table.DataSet must not be Nothing, because
        ''' every comparison reads it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names, so two CultureInfo objects with the
            ' same name count as equal and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base restores the columns and rows from the serialized data, and InitVars then binds
        ''' the cached fields to those restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NewsChannelIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsChannelID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property UpdateRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateRef
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property BannerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBannerID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property URLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnURL
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property LastUpdatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdated
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property NewsFolderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsFolderID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property LocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationID
            End Get
        End Property

        ''' <summary>
        ''' Same value as Rows.Count, exposed directly on the typed table and hidden from the
        ''' property grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
         Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position to the typed row. An index outside 0 to Count minus
        ''' 1 makes the Rows indexer throw IndexOutOfRangeException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Default ReadOnly Property Item(ByVal index As Integer) As NewsChannelRow
            Get
                Return CType(Me.Rows(index), NewsChannelRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below after the base DataTable
        ''' has raised its own untyped event, so untyped subscribers always run before typed ones.
        ''' </summary>
        Public Event NewsChannelRowChanging As NewsChannelRowChangeEventHandler

        Public Event NewsChannelRowChanged As NewsChannelRowChangeEventHandler

        Public Event NewsChannelRowDeleting As NewsChannelRowChangeEventHandler

        Public Event NewsChannelRowDeleted As NewsChannelRowChangeEventHandler

        ''' <summary>
        ''' Adds a row created by NewNewsChannelRow. Rows.Add throws if the row already belongs to a
        ''' table, or if its NewsChannelID would duplicate an existing key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Sub AddNewsChannelRow(ByVal row As NewsChannelRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' NewRow has already filled in the next NewsChannelID. The Nothing in the first slot tells
        ''' ItemArray to leave that column unchanged, and the remaining values must follow the
        ''' column order of InitClass. With the default seed 0 and step 1, the first three rows
        ''' added get IDs 0, 1 and 2. A Title longer than 50 characters makes the assignment throw
        ''' before the row is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Function AddNewsChannelRow(ByVal UpdateRef As Integer, ByVal BannerID As Integer, ByVal Title As String, ByVal URL As String, ByVal LastUpdated As Date, ByVal NewsFolderID As Integer, ByVal LocationID As Integer) As NewsChannelRow
            Dim rowNewsChannelRow As NewsChannelRow = CType(Me.NewRow, NewsChannelRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, UpdateRef, BannerID, Title, URL, LastUpdated, NewsFolderID, LocationID}
            rowNewsChannelRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNewsChannelRow)
            Return rowNewsChannelRow
        End Function

        ''' <summary>
        ''' Rows.Find searches the primary key set up by Constraint1 in InitClass. It returns
        ''' Nothing when no row has that ID, so the result must be checked before use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function FindByNewsChannelID(ByVal NewsChannelID As Integer) As NewsChannelRow
            Return CType(Me.Rows.Find(New Object() {NewsChannelID}), NewsChannelRow)
        End Function

        ''' <summary>
        ''' Enumerates the table's DataRow objects, typed as Object. Each element can be cast to
        ''' NewsChannelRow, since every row of this table is created by NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Schema-only copy. Through CreateInstance, the base clone is a NewsChannelDataTable, and
        ''' InitVars points its cached fields at its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NewsChannelDataTable = CType(MyBase.Clone, NewsChannelDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base DataTable calls this whenever it needs a new table of the same kind, for
        ''' example in Clone and Copy, so those copies stay NewsChannelDataTable rather than plain
        ''' DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NewsChannelDataTable()
        End Function

        ''' <summary>
        ''' Rebinds each field by column name. A column missing from Columns leaves its field
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub InitVars()
            Me.columnNewsChannelID = Me.Columns("NewsChannelID")
            Me.columnUpdateRef = Me.Columns("UpdateRef")
            Me.columnBannerID = Me.Columns("BannerID")
            Me.columnTitle = Me.Columns("Title")
            Me.columnURL = Me.Columns("URL")
            Me.columnLastUpdated = Me.Columns("LastUpdated")
            Me.columnNewsFolderID = Me.Columns("NewsFolderID")
            Me.columnLocationID = Me.Columns("LocationID")
        End Sub

        ''' <summary>
        ''' The column order here fixes the ItemArray order that AddNewsChannelRow relies on.
        ''' Constraint1 is a UniqueConstraint created with isPrimaryKey True. This makes
        ''' NewsChannelID the primary key, which FindByNewsChannelID needs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Private Sub InitClass()
            Me.columnNewsChannelID = New Global.System.Data.DataColumn("NewsChannelID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNewsChannelID)
            Me.columnUpdateRef = New Global.System.Data.DataColumn("UpdateRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUpdateRef)
            Me.columnBannerID = New Global.System.Data.DataColumn("BannerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBannerID)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTitle)
            Me.columnURL = New Global.System.Data.DataColumn("URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnURL)
            Me.columnLastUpdated = New Global.System.Data.DataColumn("LastUpdated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastUpdated)
            Me.columnNewsFolderID = New Global.System.Data.DataColumn("NewsFolderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNewsFolderID)
            Me.columnLocationID = New Global.System.Data.DataColumn("LocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLocationID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNewsChannelID}, True))
            ' The key is auto-numbered, non-null and read-only. This is why the NewsChannelID
            ' getter on NewsChannelRow has no DBNull handling.
            Me.columnNewsChannelID.AutoIncrement = True
            Me.columnNewsChannelID.AllowDBNull = False
            Me.columnNewsChannelID.ReadOnly = True
            Me.columnNewsChannelID.Unique = True
            ' Title is limited to 50 characters and URL to 100. A longer string is rejected with
            ' ArgumentException when it is assigned.
            Me.columnTitle.MaxLength = 50
            Me.columnURL.MaxLength = 100
        End Sub

        ''' <summary>
        ''' Returns a detached row with column defaults and the next auto-number already filled in.
        ''' It is not part of the table until it is passed to AddNewsChannelRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function NewNewsChannelRow() As NewsChannelRow
            Return CType(Me.NewRow, NewsChannelRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this to construct rows. This is why NewRow can be cast to
        ''' NewsChannelRow throughout this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NewsChannelRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use where it needs one, such as when creating
        ''' arrays of rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NewsChannelRow)
        End Function

        ''' <summary>
        ''' Raises the base event first, then the typed one. The check on the event's backing field
        ''' avoids building a NewsChannelRowChangeEvent when nothing is subscribed. The cast of
        ''' e.Row holds because every row in this table comes from NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NewsChannelRowChangedEvent) Is Nothing) Then
                RaiseEvent NewsChannelRowChanged(Me, New NewsChannelRowChangeEvent(CType(e.Row, NewsChannelRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same ordering as OnRowChanged, for the event raised before a change is applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NewsChannelRowChangingEvent) Is Nothing) Then
                RaiseEvent NewsChannelRowChanging(Me, New NewsChannelRowChangeEvent(CType(e.Row, NewsChannelRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same ordering as OnRowChanged, for the event raised after a row has been deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NewsChannelRowDeletedEvent) Is Nothing) Then
                RaiseEvent NewsChannelRowDeleted(Me, New NewsChannelRowChangeEvent(CType(e.Row, NewsChannelRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same ordering as OnRowChanged, for the event raised before a row is deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NewsChannelRowDeletingEvent) Is Nothing) Then
                RaiseEvent NewsChannelRowDeleting(Me, New NewsChannelRowChangeEvent(CType(e.Row, NewsChannelRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Takes the row out of the collection at once, instead of marking it Deleted as row.Delete
        ''' would. No deleted version of the row is kept for change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub RemoveNewsChannelRow(ByVal row As NewsChannelRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Schema provider for the table when it is serialized on its own. The content is any
        ''' number of elements from the XML Schema namespace followed by one element from the
        ''' diffgram namespace, both validated laxly, which fits a table written as an inline schema
        ''' plus a diffgram. Two fixed attributes record the dataset namespace and the table's class
        ''' name. The dataset XSD is registered in xs by the same steps as in GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset supplies the namespace for the fixed attribute and the schema to
            ' register.
            Dim ds As rssNewsDataSet = New rssNewsDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaParticle expresses maxOccurs unbounded.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element required, while the schema elements before it
            ' may be absent.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "NewsChannelDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Identical registration logic to GetTypedDataSetSchema: the dataset schema is added
            ' to xs unless the byte comparison reaches the end of its serialized form.
            If (xs.Contains(dsSchema.TargetNamespace) = True) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Advances both equal-length streams in step until a byte pair differs
                            ' or s1 is exhausted.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Adds the whole dataset schema, not just this table's part, since the table's schema
            ' is defined inside it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class NewsFolderDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Same caching pattern as NewsChannelDataTable, with two columns: the auto-numbered
        ''' NewsFolderID key and FolderName.
        ''' </summary>
        Private columnNewsFolderID As Global.System.Data.DataColumn

        Private columnFolderName As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds a complete table named NewsFolder, the name under which the dataset looks it up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "NewsFolder"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Wraps a table parsed from a schema. As in NewsChannelDataTable, settings equal to the
        ''' source DataSet's are left inherited, and the columns arrive later through Merge.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        ''' <summary>
        ''' The base restores the columns and rows, and InitVars binds the two cached fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NewsFolderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsFolderID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property FolderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFolderName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
         Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' An index outside 0 to Count minus 1 makes the Rows indexer throw
        ''' IndexOutOfRangeException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Default ReadOnly Property Item(ByVal index As Integer) As NewsFolderRow
            Get
                Return CType(Me.Rows(index), NewsFolderRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised after the base DataTable's untyped events, in the OnRow overrides below.
        ''' </summary>
        Public Event NewsFolderRowChanging As NewsFolderRowChangeEventHandler

        Public Event NewsFolderRowChanged As NewsFolderRowChangeEventHandler

        Public Event NewsFolderRowDeleting As NewsFolderRowChangeEventHandler

        Public Event NewsFolderRowDeleted As NewsFolderRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Sub AddNewsFolderRow(ByVal row As NewsFolderRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Only FolderName is supplied. The Nothing in the first slot keeps the NewsFolderID that
        ''' NewRow already assigned. For example, on an empty new table, two calls produce folders
        ''' with IDs 0 and 1. A FolderName over 50 characters is rejected before the row is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Function AddNewsFolderRow(ByVal FolderName As String) As NewsFolderRow
            Dim rowNewsFolderRow As NewsFolderRow = CType(Me.NewRow, NewsFolderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, FolderName}
            rowNewsFolderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNewsFolderRow)
            Return rowNewsFolderRow
        End Function

        ''' <summary>
        ''' Looks the folder up by the primary key from Constraint1. It returns Nothing when no
        ''' folder has that ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function FindByNewsFolderID(ByVal NewsFolderID As Integer) As NewsFolderRow
            Return CType(Me.Rows.Find(New Object() {NewsFolderID}), NewsFolderRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base clone is a NewsFolderDataTable because of CreateInstance. InitVars rebinds its
        ''' two column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NewsFolderDataTable = CType(MyBase.Clone, NewsFolderDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NewsFolderDataTable()
        End Function

        ''' <summary>
        ''' A column missing from Columns leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub InitVars()
            Me.columnNewsFolderID = Me.Columns("NewsFolderID")
            Me.columnFolderName = Me.Columns("FolderName")
        End Sub

        ''' <summary>
        ''' FolderName is the second column, matching the value array in AddNewsFolderRow.
        ''' Constraint1, with isPrimaryKey True, makes NewsFolderID the primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Private Sub InitClass()
            Me.columnNewsFolderID = New Global.System.Data.DataColumn("NewsFolderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNewsFolderID)
            Me.columnFolderName = New Global.System.Data.DataColumn("FolderName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFolderName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNewsFolderID}, True))
            Me.columnNewsFolderID.AutoIncrement = True
            Me.columnNewsFolderID.AllowDBNull = False
            Me.columnNewsFolderID.ReadOnly = True
            Me.columnNewsFolderID.Unique = True
            ' FolderName is limited to 50 characters, enforced when a value is assigned.
            Me.columnFolderName.MaxLength = 50
        End Sub

        ''' <summary>
        ''' Returns a detached row with the next auto-number already assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function NewNewsFolderRow() As NewsFolderRow
            Return CType(Me.NewRow, NewsFolderRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NewsFolderRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NewsFolderRow)
        End Function

        ''' <summary>
        ''' Base event first, then the typed event, which is raised only when it has subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NewsFolderRowChangedEvent) Is Nothing) Then
                RaiseEvent NewsFolderRowChanged(Me, New NewsFolderRowChangeEvent(CType(e.Row, NewsFolderRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NewsFolderRowChangingEvent) Is Nothing) Then
                RaiseEvent NewsFolderRowChanging(Me, New NewsFolderRowChangeEvent(CType(e.Row, NewsFolderRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NewsFolderRowDeletedEvent) Is Nothing) Then
                RaiseEvent NewsFolderRowDeleted(Me, New NewsFolderRowChangeEvent(CType(e.Row, NewsFolderRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NewsFolderRowDeletingEvent) Is Nothing) Then
                RaiseEvent NewsFolderRowDeleting(Me, New NewsFolderRowChangeEvent(CType(e.Row, NewsFolderRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row immediately rather than marking it Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub RemoveNewsFolderRow(ByVal row As NewsFolderRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Same schema provider shape as NewsChannelDataTable. Only the fixed tableTypeName value
        ''' differs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As rssNewsDataSet = New rssNewsDataSet()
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
            attribute2.FixedValue = "NewsFolderDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The dataset schema is added to xs unless the byte comparison below reaches the end
            ' of its serialized form.
            If (xs.Contains(dsSchema.TargetNamespace) = True) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class NewsItemDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Same caching pattern as NewsChannelDataTable, with eight columns headed by the
        ''' auto-numbered NewsItemID key. NewsChannelID here is a plain nullable column, with no
        ''' constraint tying it to the channel table.
        ''' </summary>
        Private columnNewsItemID As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLink As Global.System.Data.DataColumn

        Private columnDateAcquired As Global.System.Data.DataColumn

        Private columnNewsChannelID As Global.System.Data.DataColumn

        Private columnNewsItemNumber As Global.System.Data.DataColumn

        Private columnLocationID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds a complete table named NewsItem, the name under which the dataset looks it up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "NewsItem"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Wraps a table parsed from a schema. Settings equal to the source DataSet's are left
        ''' inherited, and the columns arrive later through Merge.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        ''' <summary>
        ''' The base restores the columns and rows, and InitVars binds the eight cached fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NewsItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsItemID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property LinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLink
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property DateAcquiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateAcquired
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property NewsChannelIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsChannelID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property NewsItemNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsItemNumber
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property LocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
         Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' An index outside 0 to Count minus 1 makes the Rows indexer throw
        ''' IndexOutOfRangeException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Default ReadOnly Property Item(ByVal index As Integer) As NewsItemRow
            Get
                Return CType(Me.Rows(index), NewsItemRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised after the base DataTable's untyped events, in the OnRow overrides below.
        ''' </summary>
        Public Event NewsItemRowChanging As NewsItemRowChangeEventHandler

        Public Event NewsItemRowChanged As NewsItemRowChangeEventHandler

        Public Event NewsItemRowDeleting As NewsItemRowChangeEventHandler

        Public Event NewsItemRowDeleted As NewsItemRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Sub AddNewsItemRow(ByVal row As NewsItemRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The values follow the column order from InitClass after the key. The Nothing in the
        ''' first slot keeps the NewsItemID that NewRow assigned. Example: three items added to an
        ''' empty new table get IDs 0, 1 and 2, whatever NewsChannelID they carry. A Title or Link
        ''' over 1000 characters is rejected before the row is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Function AddNewsItemRow(ByVal Title As String, ByVal Description As String, ByVal Link As String, ByVal DateAcquired As Date, ByVal NewsChannelID As Integer, ByVal NewsItemNumber As Integer, ByVal LocationID As Integer) As NewsItemRow
            Dim rowNewsItemRow As NewsItemRow = CType(Me.NewRow, NewsItemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Title, Description, Link, DateAcquired, NewsChannelID, NewsItemNumber, LocationID}
            rowNewsItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNewsItemRow)
            Return rowNewsItemRow
        End Function

        ''' <summary>
        ''' Uses the primary key from Constraint1. It returns Nothing when no item has that ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function FindByNewsItemID(ByVal NewsItemID As Integer) As NewsItemRow
            Return CType(Me.Rows.Find(New Object() {NewsItemID}), NewsItemRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base clone is a NewsItemDataTable because of CreateInstance. InitVars rebinds its
        ''' column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NewsItemDataTable = CType(MyBase.Clone, NewsItemDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NewsItemDataTable()
        End Function

        ''' <summary>
        ''' A column missing from Columns leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub InitVars()
            Me.columnNewsItemID = Me.Columns("NewsItemID")
            Me.columnTitle = Me.Columns("Title")
            Me.columnDescription = Me.Columns("Description")
            Me.columnLink = Me.Columns("Link")
            Me.columnDateAcquired = Me.Columns("DateAcquired")
            Me.columnNewsChannelID = Me.Columns("NewsChannelID")
            Me.columnNewsItemNumber = Me.Columns("NewsItemNumber")
            Me.columnLocationID = Me.Columns("LocationID")
        End Sub

        ''' <summary>
        ''' The column order here fixes the ItemArray order used by AddNewsItemRow. Constraint1,
        ''' with isPrimaryKey True, makes NewsItemID the primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Private Sub InitClass()
            Me.columnNewsItemID = New Global.System.Data.DataColumn("NewsItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNewsItemID)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTitle)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDescription)
            Me.columnLink = New Global.System.Data.DataColumn("Link", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLink)
            Me.columnDateAcquired = New Global.System.Data.DataColumn("DateAcquired", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDateAcquired)
            Me.columnNewsChannelID = New Global.System.Data.DataColumn("NewsChannelID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNewsChannelID)
            Me.columnNewsItemNumber = New Global.System.Data.DataColumn("NewsItemNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNewsItemNumber)
            Me.columnLocationID = New Global.System.Data.DataColumn("LocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLocationID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNewsItemID}, True))
            Me.columnNewsItemID.AutoIncrement = True
            Me.columnNewsItemID.AllowDBNull = False
            Me.columnNewsItemID.ReadOnly = True
            Me.columnNewsItemID.Unique = True
            ' Title and Link are limited to 1000 characters. Description's limit, 2147483647, is
            ' Integer.MaxValue, so in practice its length is unlimited.
            Me.columnTitle.MaxLength = 1000
            Me.columnDescription.MaxLength = 2147483647
            Me.columnLink.MaxLength = 1000
        End Sub

        ''' <summary>
        ''' Returns a detached row with the next auto-number already assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function NewNewsItemRow() As NewsItemRow
            Return CType(Me.NewRow, NewsItemRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NewsItemRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NewsItemRow)
        End Function

        ''' <summary>
        ''' Base event first, then the typed event, which is raised only when it has subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NewsItemRowChangedEvent) Is Nothing) Then
                RaiseEvent NewsItemRowChanged(Me, New NewsItemRowChangeEvent(CType(e.Row, NewsItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NewsItemRowChangingEvent) Is Nothing) Then
                RaiseEvent NewsItemRowChanging(Me, New NewsItemRowChangeEvent(CType(e.Row, NewsItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NewsItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent NewsItemRowDeleted(Me, New NewsItemRowChangeEvent(CType(e.Row, NewsItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NewsItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent NewsItemRowDeleting(Me, New NewsItemRowChangeEvent(CType(e.Row, NewsItemRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row immediately rather than marking it Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub RemoveNewsItemRow(ByVal row As NewsItemRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Same schema provider shape as NewsChannelDataTable. Only the fixed tableTypeName value
        ''' differs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As rssNewsDataSet = New rssNewsDataSet()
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
            attribute2.FixedValue = "NewsItemDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The dataset schema is added to xs unless the byte comparison below reaches the end
            ' of its serialized form.
            If (xs.Contains(dsSchema.TargetNamespace) = True) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class NewsChannelRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning typed table, cast once at construction, so each accessor can reach the cached
        ''' column objects without casting Me.Table again.
        ''' </summary>
        Private tableNewsChannel As NewsChannelDataTable

        ''' <summary>
        ''' The row builder comes from the table's NewRowFromBuilder, so Me.Table is always a
        ''' NewsChannelDataTable and the cast succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNewsChannel = CType(Me.Table, NewsChannelDataTable)
        End Sub

        ''' <summary>
        ''' No DBNull handling is needed, because the column disallows nulls and is auto-numbered.
        ''' The column is read-only, so DataRow raises ReadOnlyException if this setter is used on a
        ''' row already in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property NewsChannelID() As Integer
            Get
                Return CType(Me(Me.tableNewsChannel.NewsChannelIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsChannel.NewsChannelIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable column. Reading DBNull makes CType throw InvalidCastException, which is
        ''' rethrown as StrongTypingException naming the column. Example: a row from
        ''' NewNewsChannelRow whose UpdateRef was never set holds DBNull, so this getter throws;
        ''' call IsUpdateRefNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property UpdateRef() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNewsChannel.UpdateRefColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateRef' in table 'NewsChannel' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsChannel.UpdateRefColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable integer, handled as for UpdateRef: check IsBannerIDNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property BannerID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNewsChannel.BannerIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BannerID' in table 'NewsChannel' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsChannel.BannerIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull title fails the String conversion and surfaces as StrongTypingException.
        ''' Assigned values are subject to the 50-character limit set in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Title() As String
            Get
                Try
                    Return CType(Me(Me.tableNewsChannel.TitleColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'NewsChannel' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNewsChannel.TitleColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull URL surfaces as StrongTypingException on read. Assigned values are subject to
        ''' the 100-character limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property URL() As String
            Get
                Try
                    Return CType(Me(Me.tableNewsChannel.URLColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'URL' in table 'NewsChannel' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNewsChannel.URLColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable date: a DBNull value surfaces as StrongTypingException on read, so check
        ''' IsLastUpdatedNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property LastUpdated() As Date
            Get
                Try
                    Return CType(Me(Me.tableNewsChannel.LastUpdatedColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdated' in table 'NewsChannel' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableNewsChannel.LastUpdatedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable integer, with no constraint linking it to a NewsFolder row in this dataset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property NewsFolderID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNewsChannel.NewsFolderIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsFolderID' in table 'NewsChannel' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsChannel.NewsFolderIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable integer: check IsLocationIDNull before reading to avoid StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property LocationID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNewsChannel.LocationIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationID' in table 'NewsChannel' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsChannel.LocationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This method and the Is/Set pairs below are the supported way to test for and store
        ''' DBNull, since the typed getters throw on DBNull and the setters only accept non-null
        ''' values of the column type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsUpdateRefNull() As Boolean
            Return Me.IsNull(Me.tableNewsChannel.UpdateRefColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull into the column. The column keeps the default AllowDBNull of True, so the
        ''' write is accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetUpdateRefNull()
            Me(Me.tableNewsChannel.UpdateRefColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsBannerIDNull() As Boolean
            Return Me.IsNull(Me.tableNewsChannel.BannerIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetBannerIDNull()
            Me(Me.tableNewsChannel.BannerIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableNewsChannel.TitleColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetTitleNull()
            Me(Me.tableNewsChannel.TitleColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsURLNull() As Boolean
            Return Me.IsNull(Me.tableNewsChannel.URLColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetURLNull()
            Me(Me.tableNewsChannel.URLColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsLastUpdatedNull() As Boolean
            Return Me.IsNull(Me.tableNewsChannel.LastUpdatedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetLastUpdatedNull()
            Me(Me.tableNewsChannel.LastUpdatedColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Lets callers tell a row with no folder apart from one filed under a folder with ID 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsNewsFolderIDNull() As Boolean
            Return Me.IsNull(Me.tableNewsChannel.NewsFolderIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetNewsFolderIDNull()
            Me(Me.tableNewsChannel.NewsFolderIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsLocationIDNull() As Boolean
            Return Me.IsNull(Me.tableNewsChannel.LocationIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetLocationIDNull()
            Me(Me.tableNewsChannel.LocationIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
     Public Class NewsFolderRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning typed table, cast once at construction for use by every accessor.
        ''' </summary>
        Private tableNewsFolder As NewsFolderDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNewsFolder = CType(Me.Table, NewsFolderDataTable)
        End Sub

        ''' <summary>
        ''' The key column disallows nulls, so there is no DBNull handling. It is also read-only, so
        ''' changing it on a row already in the table raises ReadOnlyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property NewsFolderID() As Integer
            Get
                Return CType(Me(Me.tableNewsFolder.NewsFolderIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsFolder.NewsFolderIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull folder name surfaces as StrongTypingException. Check IsFolderNameNull before
        ''' reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property FolderName() As String
            Get
                Try
                    Return CType(Me(Me.tableNewsFolder.FolderNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FolderName' in table 'NewsFolder' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNewsFolder.FolderNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsFolderNameNull() As Boolean
            Return Me.IsNull(Me.tableNewsFolder.FolderNameColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull. FolderName allows nulls, since InitClass does not change its AllowDBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFolderNameNull()
            Me(Me.tableNewsFolder.FolderNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
     Public Class NewsItemRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning typed table, cast once at construction for use by every accessor.
        ''' </summary>
        Private tableNewsItem As NewsItemDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNewsItem = CType(Me.Table, NewsItemDataTable)
        End Sub

        ''' <summary>
        ''' The key column disallows nulls, so there is no DBNull handling. Being read-only, it
        ''' cannot be changed once the row is in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property NewsItemID() As Integer
            Get
                Return CType(Me(Me.tableNewsItem.NewsItemIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsItem.NewsItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable string, limited to 1000 characters on assignment. A DBNull value surfaces as
        ''' StrongTypingException on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Title() As String
            Get
                Try
                    Return CType(Me(Me.tableNewsItem.TitleColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'NewsItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNewsItem.TitleColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable string with no practical length limit. A DBNull value surfaces as
        ''' StrongTypingException on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Description() As String
            Get
                Try
                    Return CType(Me(Me.tableNewsItem.DescriptionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'NewsItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNewsItem.DescriptionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Link() As String
            Get
                Try
                    Return CType(Me(Me.tableNewsItem.LinkColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Link' in table 'NewsItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNewsItem.LinkColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable date: check IsDateAcquiredNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property DateAcquired() As Date
            Get
                Try
                    Return CType(Me(Me.tableNewsItem.DateAcquiredColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateAcquired' in table 'NewsItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableNewsItem.DateAcquiredColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable integer holding a channel ID. Nothing in this dataset checks it against the
        ''' NewsChannel table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property NewsChannelID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNewsItem.NewsChannelIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsChannelID' in table 'NewsItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsItem.NewsChannelIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property NewsItemNumber() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNewsItem.NewsItemNumberColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewsItemNumber' in table 'NewsItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsItem.NewsItemNumberColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property LocationID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNewsItem.LocationIDColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationID' in table 'NewsItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNewsItem.LocationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each Is/Set pair below tests for or stores DBNull in one nullable column, matching the
        ''' getters above that throw on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableNewsItem.TitleColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTitleNull()
            Me(Me.tableNewsItem.TitleColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableNewsItem.DescriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetDescriptionNull()
            Me(Me.tableNewsItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsLinkNull() As Boolean
            Return Me.IsNull(Me.tableNewsItem.LinkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetLinkNull()
            Me(Me.tableNewsItem.LinkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsDateAcquiredNull() As Boolean
            Return Me.IsNull(Me.tableNewsItem.DateAcquiredColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetDateAcquiredNull()
            Me(Me.tableNewsItem.DateAcquiredColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsNewsChannelIDNull() As Boolean
            Return Me.IsNull(Me.tableNewsItem.NewsChannelIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetNewsChannelIDNull()
            Me(Me.tableNewsItem.NewsChannelIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsNewsItemNumberNull() As Boolean
            Return Me.IsNull(Me.tableNewsItem.NewsItemNumberColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetNewsItemNumberNull()
            Me(Me.tableNewsItem.NewsItemNumberColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsLocationIDNull() As Boolean
            Return Me.IsNull(Me.tableNewsItem.LocationIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetLocationIDNull()
            Me(Me.tableNewsItem.LocationIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
     Public Class NewsChannelRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The event argument pairs the affected row with the DataRowAction reported by the base
        ''' table event, for example Add, Change or Delete. Both values are fixed when the argument
        ''' is built.
        ''' </summary>
        Private eventRow As NewsChannelRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action exactly as the OnRow overrides pass them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As NewsChannelRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As NewsChannelRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
     Public Class NewsFolderRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Same shape as NewsChannelRowChangeEvent, for folder rows.
        ''' </summary>
        Private eventRow As NewsFolderRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub New(ByVal row As NewsFolderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As NewsFolderRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
     Public Class NewsItemRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Same shape as NewsChannelRowChangeEvent, for item rows.
        ''' </summary>
        Private eventRow As NewsItemRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub New(ByVal row As NewsItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Row() As NewsItemRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
