Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Xml
Imports System.Xml.Schema

Partial Public Class dsCampaignDataSet
    Inherits DataSet

    Partial Public Class CampaignDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewCampaignRow() As CampaignRow
            Return CType(Me.NewRow, CampaignRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CampaignRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(CampaignRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CampaignRowChangedEvent) Is Nothing) Then
                RaiseEvent CampaignRowChanged(Me, New CampaignRowChangeEvent(CType(e.Row, CampaignRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CampaignRowChangingEvent) Is Nothing) Then
                RaiseEvent CampaignRowChanging(Me, New CampaignRowChangeEvent(CType(e.Row, CampaignRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CampaignRowDeletedEvent) Is Nothing) Then
                RaiseEvent CampaignRowDeleted(Me, New CampaignRowChangeEvent(CType(e.Row, CampaignRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CampaignRowDeletingEvent) Is Nothing) Then
                RaiseEvent CampaignRowDeleting(Me, New CampaignRowChangeEvent(CType(e.Row, CampaignRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveCampaignRow(ByVal row As CampaignRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            Dim ds As dsCampaignDataSet = New dsCampaignDataSet()
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CampaignDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, XmlSchema)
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class CampaignRow
        Inherits DataRow

        Private tableCampaign As CampaignDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableCampaign = CType(Me.Table, CampaignDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CampaignID() As system.int32
            Get
                Return CType(Me(Me.tableCampaign.CampaignIDColumn), System.Int32)
            End Get
            Set(ByVal Value As system.int32)
                Me(Me.tableCampaign.CampaignIDColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Status() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.StatusColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Status' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.StatusColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AdType() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.AdTypeColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AdType' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.AdTypeColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Orientation() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.OrientationColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Orientation' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.OrientationColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AdSpreadStatus() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.AdSpreadStatusColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AdSpreadStatus' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.AdSpreadStatusColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Advertiser() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.AdvertiserColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Advertiser' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.AdvertiserColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AdvertiserTitle() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.AdvertiserTitleColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AdvertiserTitle' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.AdvertiserTitleColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AdFileName() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.AdFileNameColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AdFileName' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.AdFileNameColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AdFileName2() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.AdFileName2Column), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AdFileName2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.AdFileName2Column) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AdName() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.AdNameColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AdName' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.AdNameColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MediaType() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.MediaTypeColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MediaType' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.MediaTypeColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Template() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.TemplateColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Template' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.TemplateColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Layout() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.LayoutColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Layout' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.LayoutColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Background() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.BackgroundColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Background' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.BackgroundColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Description() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.DescriptionColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.DescriptionColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Description2() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.Description2Column), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.Description2Column) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Description3() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.Description3Column), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.Description3Column) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BusinessName() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.BusinessNameColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BusinessName' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.BusinessNameColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Add1() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.Add1Column), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Add1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.Add1Column) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Add2() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.Add2Column), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Add2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.Add2Column) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property City() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.CityColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'City' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.CityColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property State() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.StateColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'State' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.StateColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Zip() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.ZipColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Zip' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.ZipColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Phone() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.PhoneColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Phone' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.PhoneColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fax() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.FaxColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Fax' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.FaxColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Email() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.EmailColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Email' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.EmailColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Website() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.WebsiteColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Website' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.WebsiteColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Logo() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.LogoColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Logo' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.LogoColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Graphic() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.GraphicColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Graphic' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.GraphicColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Shoutout() As System.String
            Get
                Try
                    Return CType(Me(Me.tableCampaign.ShoutoutColumn), System.String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Shoutout' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.String)
                Me(Me.tableCampaign.ShoutoutColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Duration() As System.Int32
            Get
                Try
                    Return CType(Me(Me.tableCampaign.DurationColumn), System.Int32)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Duration' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.Int32)
                Me(Me.tableCampaign.DurationColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FileSize() As System.Int32
            Get
                Try
                    Return CType(Me(Me.tableCampaign.FileSizeColumn), System.Int32)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FileSize' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.Int32)
                Me(Me.tableCampaign.FileSizeColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DisplaysPurchased() As System.Int32
            Get
                Try
                    Return CType(Me(Me.tableCampaign.DisplaysPurchasedColumn), System.Int32)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DisplaysPurchased' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.Int32)
                Me(Me.tableCampaign.DisplaysPurchasedColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property StartDate() As System.DateTime
            Get
                Try
                    Return CType(Me(Me.tableCampaign.StartDateColumn), System.DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'StartDate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.tableCampaign.StartDateColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EndDate() As System.DateTime
            Get
                Try
                    Return CType(Me(Me.tableCampaign.EndDateColumn), System.DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EndDate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.tableCampaign.EndDateColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TodayDate() As System.DateTime
            Get
                Try
                    Return CType(Me(Me.tableCampaign.TodayDateColumn), System.DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TodayDate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.DateTime)
                Me(Me.tableCampaign.TodayDateColumn) = Value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DaysElapsed() As System.Int32
            Get
                Try
                    Return CType(Me(Me.tableCampaign.DaysElapsedColumn), System.Int32)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DaysElapsed' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As System.Int32)
                Me(Me.tableCampaign.DaysElapsedColumn) = Value
            End Set
        End Property

    End Class

End Class
