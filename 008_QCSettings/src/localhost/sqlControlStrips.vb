' Holds an in-memory, strongly typed copy of five tables (controlstrips, ControlStripVariants,
' ProcessInputs, ProcessLimits and ProcessResults) with typed columns, rows, change events and XML
' schema support. The outer DataSet class builds a fixed schema in InitClass and links
' controlstrips.id to the ControlStripID column of three child tables through relations that carry
' no constraints; ProcessLimits is linked to nothing. Each typed table caches its DataColumn
' objects in fields, and each typed row caches its table and reads and writes values through those
' columns. Because of these cached references, InitVars must rebind the fields by name whenever
' tables are rebuilt by deserialization, XML reading, cloning or removal. Typed events wrap the
' base row events, and shared schema-provider functions let XML serialization describe the DataSet
' and each table.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    ''' <summary>
    ''' The attributes name GetTypedDataSetSchema as the schema provider that XmlSerializer calls
    ''' for this type, and set the XML root element name. Serializable works together with the
    ''' protected constructor that takes SerializationInfo, which rebuilds the typed tables on
    ''' deserialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("sqlControlStrips"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
     System.Serializable()>  _
    Public Class sqlControlStrips
        Inherits DataSet
        
        ''' <summary>
        ''' Typed shortcut to the table named controlstrips in MyBase.Tables. InitClass sets it and
        ''' InitVars re-reads it by name, so it becomes Nothing when no table of that name is
        ''' present, for example after removal or after reading a schema that lacks it.
        ''' </summary>
        Private tablecontrolstrips As controlstripsDataTable
        
        Private tableControlStripVariants As ControlStripVariantsDataTable
        
        ''' <summary>
        ''' Like the other table fields, this one is read by the matching public property and by
        ''' nothing else in the class; the row classes reach their tables through their own cached
        ''' references instead.
        ''' </summary>
        Private tableProcessInputs As ProcessInputsDataTable
        
        ''' <summary>
        ''' ProcessLimits is the only table that none of the three relations below touches, so no
        ''' typed parent or child accessor exists for it.
        ''' </summary>
        Private tableProcessLimits As ProcessLimitsDataTable
        
        Private tableProcessResults As ProcessResultsDataTable
        
        ''' <summary>
        ''' Relation from controlstrips.id to ControlStripVariants.ControlStripID. InitClass creates
        ''' it and InitVars looks it up by name, so this field is Nothing if the relation is missing
        ''' from Relations.
        ''' </summary>
        Private relationFK_ControlStripVariants_controlstrips As DataRelation
        
        ''' <summary>
        ''' Relation from controlstrips.id to ProcessResults.ControlStripID, handled the same way as
        ''' the variants relation.
        ''' </summary>
        Private relationFK_ProcessResults_controlstrips As DataRelation
        
        ''' <summary>
        ''' Relation from controlstrips.id to ProcessInputs.ControlStripID;
        ''' controlstripsRow.GetProcessInputsRows and ProcessInputsRow.controlstripsRow look it up
        ''' by this name on every call.
        ''' </summary>
        Private relationFK_ProcessInputs_controlstrips As DataRelation
        
        ''' <summary>
        ''' Backing field for the overridden SchemaSerializationMode. IncludeSchema makes serialized
        ''' output carry the XSD beside the data. Clone copies this value explicitly so a clone
        ''' keeps the same mode.
        ''' </summary>
        Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' BeginInit defers initialization work while InitClass adds tables and relations; the
            ' EndInit call at the end of this constructor completes it.
            Me.BeginInit
            Me.InitClass
            ' One handler serves both the Tables and Relations collections. It reacts only to
            ' removals, rerunning InitVars so that fields pointing at a removed table or relation
            ' turn into Nothing instead of going stale.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context, false)
            ' Binary format: the base constructor has already restored tables and relations, each
            ' through its typed table's own serialization constructor, and that constructor has
            ' already bound its column fields. InitVars(False) therefore rebinds only this
            ' DataSet's table and relation fields.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                ' The handlers are attached on the binary path too, so later removals rebind the
                ' fields the same way as for a new instance.
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                ' Returning here skips the XML branch below, including GetSerializationData, which
                ' serves only the XML format.
                Return
            End If
            ' XML format: the schema is stored as a string under the key XmlSchema, and CType
            ' fails with an exception if the stored value is not a string.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
            ' With IncludeSchema the XSD is first read into a plain DataSet. Each known table name
            ' found there is then added to this instance as a typed table built with the copy
            ' constructor, so the typed classes, not plain DataTables, receive the data.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As DataSet = New DataSet
                ' The XSD string is wrapped in a StringReader and an XmlTextReader because
                ' ReadXmlSchema reads from a reader, not from a string.
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                ' A table absent from the incoming schema is skipped, which leaves its typed field
                ' Nothing after InitVars and its public property returning Nothing.
                If (Not (ds.Tables("controlstrips")) Is Nothing) Then
                    MyBase.Tables.Add(New controlstripsDataTable(ds.Tables("controlstrips")))
                End If
                If (Not (ds.Tables("ControlStripVariants")) Is Nothing) Then
                    ' Same as for controlstrips: the copy constructor takes only table settings
                    ' from the schema-only table, and its columns arrive through the Merge below.
                    MyBase.Tables.Add(New ControlStripVariantsDataTable(ds.Tables("ControlStripVariants")))
                End If
                If (Not (ds.Tables("ProcessInputs")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessInputsDataTable(ds.Tables("ProcessInputs")))
                End If
                If (Not (ds.Tables("ProcessLimits")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessLimitsDataTable(ds.Tables("ProcessLimits")))
                End If
                If (Not (ds.Tables("ProcessResults")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessResultsDataTable(ds.Tables("ProcessResults")))
                End If
                ' DataSet-level settings are taken from the incoming schema rather than from
                ' InitClass, so a serialized instance with a different name or namespace keeps its
                ' own values.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                ' EnforceConstraints is copied before Merge, so constraint checking during the
                ' merge follows the incoming setting.
                Me.EnforceConstraints = ds.EnforceConstraints
                ' ds holds only a schema at this point, so Merge with MissingSchemaAction.Add
                ' copies its columns, constraints and relations into the typed tables added above;
                ' no rows are merged here.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' The parameterless InitVars binds both the DataSet's fields and every table's
                ' column fields, which only now exist after the merge.
                Me.InitVars
            Else
                ' ExcludeSchema: the XSD string is read directly into this instance, without the
                ' typed-table replacement done in the other branch.
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Loads the stored rows into the tables prepared above; it has to run after the schema
            ' exists, or the rows have no columns to fill.
            Me.GetSerializationData(info, context)
            ' Handlers go on last so the schema work above does not trigger InitVars part way
            ' through.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property controlstrips() As controlstripsDataTable
            Get
                Return Me.tablecontrolstrips
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property ControlStripVariants() As ControlStripVariantsDataTable
            Get
                Return Me.tableControlStripVariants
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property ProcessInputs() As ProcessInputsDataTable
            Get
                Return Me.tableProcessInputs
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property ProcessLimits() As ProcessLimitsDataTable
            Get
                Return Me.tableProcessLimits
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property ProcessResults() As ProcessResultsDataTable
            Get
                Return Me.tableProcessResults
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.BrowsableAttribute(true),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
        Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
            Get
                Return Me._schemaSerializationMode
            End Get
            Set
                Me._schemaSerializationMode = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As DataSet
            ' The cast relies on the base Clone creating an instance of the runtime type, which is
            ' sqlControlStrips here.
            Dim cln As sqlControlStrips = CType(MyBase.Clone,sqlControlStrips)
            ' InitVars re-reads tables and relations by name, so the clone's typed properties
            ' return the clone's own tables and relations rather than this instance's.
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            ' DetermineSchemaSerializationMode inspects the incoming XML to decide whether it
            ' carries an inline schema.
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' Reset drops the tables and relations InitClass created. Without it, adding the
                ' typed tables below would fail on duplicate table names.
                Me.Reset
                Dim ds As DataSet = New DataSet
                ' Unlike the serialization constructor, this reads both schema and rows into the
                ' plain DataSet, so the Merge below copies data as well as schema.
                ds.ReadXml(reader)
                ' Only table names known to this class are turned into typed tables; any other
                ' table in ds is added as a plain table by Merge with MissingSchemaAction.Add.
                If (Not (ds.Tables("controlstrips")) Is Nothing) Then
                    MyBase.Tables.Add(New controlstripsDataTable(ds.Tables("controlstrips")))
                End If
                If (Not (ds.Tables("ControlStripVariants")) Is Nothing) Then
                    MyBase.Tables.Add(New ControlStripVariantsDataTable(ds.Tables("ControlStripVariants")))
                End If
                If (Not (ds.Tables("ProcessInputs")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessInputsDataTable(ds.Tables("ProcessInputs")))
                End If
                If (Not (ds.Tables("ProcessLimits")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessLimitsDataTable(ds.Tables("ProcessLimits")))
                End If
                If (Not (ds.Tables("ProcessResults")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessResultsDataTable(ds.Tables("ProcessResults")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' Merge adds any columns and relations the typed tables lack and copies every row
                ' of ds into the matching table.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' Rebinds all fields, since Reset and the Add calls above replaced every table
                ' this instance held.
                Me.InitVars
            Else
                ' Without an inline schema, the XML is read against the schema already built by
                ' InitClass. InitVars then rebinds the fields in case reading changed the
                ' collections.
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
            ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8 and omit the
            ' encoding declaration.
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            ' Rewinds the stream; without this the reader would start at the end and find no
            ' schema.
            stream.Position = 0
            ' A Nothing validation handler makes XmlSchema.Read throw on schema errors instead of
            ' reporting them through a callback.
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            ' If a plain DataTable named controlstrips were present instead of the typed class,
            ' this CType would throw an InvalidCastException.
            Me.tablecontrolstrips = CType(MyBase.Tables("controlstrips"),controlstripsDataTable)
            ' initTable is False after binary deserialization, where each table's serialization
            ' constructor has already bound its column fields.
            If (initTable = true) Then
                If (Not (Me.tablecontrolstrips) Is Nothing) Then
                    Me.tablecontrolstrips.InitVars
                End If
            End If
            ' Same lookup for ControlStripVariants; the Nothing check skips the column rebind when
            ' the table is absent.
            Me.tableControlStripVariants = CType(MyBase.Tables("ControlStripVariants"),ControlStripVariantsDataTable)
            If (initTable = true) Then
                If (Not (Me.tableControlStripVariants) Is Nothing) Then
                    Me.tableControlStripVariants.InitVars
                End If
            End If
            ' Same lookup for ProcessInputs.
            Me.tableProcessInputs = CType(MyBase.Tables("ProcessInputs"),ProcessInputsDataTable)
            If (initTable = true) Then
                If (Not (Me.tableProcessInputs) Is Nothing) Then
                    Me.tableProcessInputs.InitVars
                End If
            End If
            ' Same lookup for ProcessLimits.
            Me.tableProcessLimits = CType(MyBase.Tables("ProcessLimits"),ProcessLimitsDataTable)
            If (initTable = true) Then
                If (Not (Me.tableProcessLimits) Is Nothing) Then
                    Me.tableProcessLimits.InitVars
                End If
            End If
            ' Same lookup for ProcessResults.
            Me.tableProcessResults = CType(MyBase.Tables("ProcessResults"),ProcessResultsDataTable)
            If (initTable = true) Then
                If (Not (Me.tableProcessResults) Is Nothing) Then
                    Me.tableProcessResults.InitVars
                End If
            End If
            ' Relations are looked up by name on Me.Relations. After a removal these fields become
            ' Nothing, but the row classes do not read them; they look relations up by name on
            ' their own table on each call.
            Me.relationFK_ControlStripVariants_controlstrips = Me.Relations("FK_ControlStripVariants_controlstrips")
            Me.relationFK_ProcessResults_controlstrips = Me.Relations("FK_ProcessResults_controlstrips")
            Me.relationFK_ProcessInputs_controlstrips = Me.Relations("FK_ProcessInputs_controlstrips")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' The DataSet name and namespace set here become the XML root and target namespace
            ' that GetSchemaSerializable and the schema providers emit.
            Me.DataSetName = "sqlControlStrips"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/sqlControlStrips.xsd"
            ' EnforceConstraints True makes the AllowDBNull and unique rules of the tables apply
            ' as rows are added and changed.
            Me.EnforceConstraints = true
            ' The property setter stores the value in _schemaSerializationMode, which already
            ' defaults to IncludeSchema.
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            ' All tables are created and added before any relation, because each relation needs
            ' column objects that already belong to tables in this DataSet.
            Me.tablecontrolstrips = New controlstripsDataTable
            MyBase.Tables.Add(Me.tablecontrolstrips)
            Me.tableControlStripVariants = New ControlStripVariantsDataTable
            MyBase.Tables.Add(Me.tableControlStripVariants)
            Me.tableProcessInputs = New ProcessInputsDataTable
            MyBase.Tables.Add(Me.tableProcessInputs)
            Me.tableProcessLimits = New ProcessLimitsDataTable
            MyBase.Tables.Add(Me.tableProcessLimits)
            Me.tableProcessResults = New ProcessResultsDataTable
            MyBase.Tables.Add(Me.tableProcessResults)
            ' The last argument False creates the relation without a UniqueConstraint or
            ' ForeignKeyConstraint. Child rows may therefore carry a ControlStripID with no
            ' matching controlstrips row, in which case GetParentRow returns Nothing, and deleting
            ' a parent row does not cascade to its children.
            Me.relationFK_ControlStripVariants_controlstrips = New DataRelation("FK_ControlStripVariants_controlstrips", New DataColumn() {Me.tablecontrolstrips.idColumn}, New DataColumn() {Me.tableControlStripVariants.ControlStripIDColumn}, false)
            Me.Relations.Add(Me.relationFK_ControlStripVariants_controlstrips)
            ' Relation for ProcessResults, also without constraints. For example, a ProcessResults
            ' row with ControlStripID 3 is a child of the controlstrips row with id 3, if one
            ' exists.
            Me.relationFK_ProcessResults_controlstrips = New DataRelation("FK_ProcessResults_controlstrips", New DataColumn() {Me.tablecontrolstrips.idColumn}, New DataColumn() {Me.tableProcessResults.ControlStripIDColumn}, false)
            Me.Relations.Add(Me.relationFK_ProcessResults_controlstrips)
            ' Relation for ProcessInputs, built the same way; its name must match the strings used
            ' by controlstripsRow and ProcessInputsRow.
            Me.relationFK_ProcessInputs_controlstrips = New DataRelation("FK_ProcessInputs_controlstrips", New DataColumn() {Me.tablecontrolstrips.idColumn}, New DataColumn() {Me.tableProcessInputs.ControlStripIDColumn}, false)
            Me.Relations.Add(Me.relationFK_ProcessInputs_controlstrips)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializecontrolstrips() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeControlStripVariants() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeProcessInputs() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeProcessLimits() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeProcessResults() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            ' Only removals act here: InitVars turns stale fields into Nothing. Additions are
            ' ignored, so a table added later under a known name is not bound to its typed field
            ' until something calls InitVars.
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' A temporary instance supplies the namespace and the schema, so each call builds the
            ' full InitClass schema once.
            Dim ds As sqlControlStrips = New sqlControlStrips
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            ' An xs:any restricted to this DataSet's namespace lets the serialized content appear
            ' as arbitrary elements of that namespace.
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            ' The XSD that xs should contain, obtained by writing and reparsing it.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A duplicate check is needed only when xs already holds a schema for the same target
            ' namespace; otherwise the schema is added directly at the end.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' Serializes the new schema once into s1; each existing candidate is then
                    ' serialized into s2 for comparison.
                    dsSchema.Write(s1)
                    ' Only the schemas registered in xs under the same target namespace are
                    ' candidates.
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' SetLength(0) empties s2, so a shorter candidate cannot keep trailing
                        ' bytes from the previous one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Texts of different lengths cannot be equal, so the byte loop runs only
                        ' on equal lengths; for example, candidates of 1200 and 1180 bytes go
                        ' straight to the next schema.
                        If (s1.Length = s2.Length) Then
                            ' Both streams are rewound because the Write calls left them at their
                            ' ends.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams in step and stops at the first pair of differing
                            ' bytes or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match: the existing schema is
                            ' reused and dsSchema is not added, so repeated calls do not pile up
                            ' copies of the same text.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both memory streams whether the method returns
                    ' early from a match or falls through.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs had no schema for the namespace or no candidate matched; the schema
            ' is added alongside any existing ones.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Signature of the four typed row events of controlstripsDataTable. The argument carries
        ''' the typed row and the DataRowAction of the base event.
        ''' </summary>
        Public Delegate Sub controlstripsRowChangeEventHandler(ByVal sender As Object, ByVal e As controlstripsRowChangeEvent)
        
        ''' <summary>
        ''' Handler signature for the ControlStripVariants row events.
        ''' </summary>
        Public Delegate Sub ControlStripVariantsRowChangeEventHandler(ByVal sender As Object, ByVal e As ControlStripVariantsRowChangeEvent)
        
        ''' <summary>
        ''' Handler signature for the ProcessInputs row events.
        ''' </summary>
        Public Delegate Sub ProcessInputsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessInputsRowChangeEvent)
        
        ''' <summary>
        ''' Handler signature for the ProcessLimits row events.
        ''' </summary>
        Public Delegate Sub ProcessLimitsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessLimitsRowChangeEvent)
        
        ''' <summary>
        ''' Handler signature for the ProcessResults row events.
        ''' </summary>
        Public Delegate Sub ProcessResultsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessResultsRowChangeEvent)
        
        ''' <summary>
        ''' Typed table with eleven columns, an auto-incremented id primary key and controlstripsRow
        ''' rows. It is the parent side of all three relations, and GetTypedTableSchema describes it
        ''' for XML serialization.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.Serializable()>  _
        Public Class controlstripsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' The column fields are filled either by InitClass for a new table or by InitVars
            ''' after cloning or deserialization. Every row property reads through them, so they
            ''' must be bound before any row value is used.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnManufacturer As DataColumn
            
            Private columnNPR As DataColumn
            
            Private columnName As DataColumn
            
            Private columnDescription As DataColumn
            
            Private columnIndex As DataColumn
            
            Private columnReference As DataColumn
            
            Private columnAim As DataColumn
            
            Private columnReversOffsets As DataColumn
            
            Private columnHidden As DataColumn
            
            Private columnInstructions As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "controlstrips"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' CaseSensitive, Locale and Namespace are copied only when the source table
                ' differs from its own DataSet; otherwise the new table keeps inheriting them from
                ' whatever DataSet it joins. table.DataSet must not be Nothing here.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their culture-name strings, so two separate CultureInfo
                ' objects for the same culture count as equal.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                ' Prefix and MinimumCapacity are copied unconditionally, since they are not
                ' inherited from the DataSet.
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ManufacturerColumn() As DataColumn
                Get
                    Return Me.columnManufacturer
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property NPRColumn() As DataColumn
                Get
                    Return Me.columnNPR
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property NameColumn() As DataColumn
                Get
                    Return Me.columnName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DescriptionColumn() As DataColumn
                Get
                    Return Me.columnDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property IndexColumn() As DataColumn
                Get
                    Return Me.columnIndex
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ReferenceColumn() As DataColumn
                Get
                    Return Me.columnReference
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property AimColumn() As DataColumn
                Get
                    Return Me.columnAim
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ReversOffsetsColumn() As DataColumn
                Get
                    Return Me.columnReversOffsets
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property HiddenColumn() As DataColumn
                Get
                    Return Me.columnHidden
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property InstructionsColumn() As DataColumn
                Get
                    Return Me.columnInstructions
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As controlstripsRow
                Get
                    Return CType(Me.Rows(index),controlstripsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed counterparts of the base RowChanging, RowChanged, RowDeleting and RowDeleted
            ''' events, raised by the On... overrides after the base events.
            ''' </summary>
            Public Event controlstripsRowChanging As controlstripsRowChangeEventHandler
            
            Public Event controlstripsRowChanged As controlstripsRowChangeEventHandler
            
            Public Event controlstripsRowDeleting As controlstripsRowChangeEventHandler
            
            Public Event controlstripsRowDeleted As controlstripsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddcontrolstripsRow(ByVal row As controlstripsRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddcontrolstripsRow(ByVal Manufacturer As String, ByVal NPR As String, ByVal Name As String, ByVal Description As String, ByVal Index As Integer, ByVal Reference As Boolean, ByVal Aim As Boolean, ByVal ReversOffsets As Boolean, ByVal Hidden As Boolean, ByVal Instructions As String) As controlstripsRow
                Dim rowcontrolstripsRow As controlstripsRow = CType(Me.NewRow,controlstripsRow)
                ' The slot order must match the column order in InitClass: id, Manufacturer, NPR,
                ' Name, Description, Index, Reference, Aim, ReversOffsets, Hidden, Instructions.
                ' Nothing in slot 0 leaves the id that AutoIncrement assigned; with the seed and
                ' step InitClass leaves at their defaults, the first row gets id 0 and the next 1.
                Dim columnValuesArray() As Object = New Object() {Nothing, Manufacturer, NPR, Name, Description, Index, Reference, Aim, ReversOffsets, Hidden, Instructions}
                rowcontrolstripsRow.ItemArray = columnValuesArray
                ' A Nothing Manufacturer, NPR or Name puts a null into a column that disallows
                ' nulls, so the row is rejected while constraints are enforced.
                Me.Rows.Add(rowcontrolstripsRow)
                Return rowcontrolstripsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As controlstripsRow
                Return CType(Me.Rows.Find(New Object() {id}),controlstripsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As controlstripsDataTable = CType(MyBase.Clone,controlstripsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New controlstripsDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnManufacturer = MyBase.Columns("Manufacturer")
                Me.columnNPR = MyBase.Columns("NPR")
                Me.columnName = MyBase.Columns("Name")
                Me.columnDescription = MyBase.Columns("Description")
                Me.columnIndex = MyBase.Columns("Index")
                Me.columnReference = MyBase.Columns("Reference")
                Me.columnAim = MyBase.Columns("Aim")
                Me.columnReversOffsets = MyBase.Columns("ReversOffsets")
                Me.columnHidden = MyBase.Columns("Hidden")
                Me.columnInstructions = MyBase.Columns("Instructions")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' Columns are added in the order that the slot array of AddcontrolstripsRow
                ' assumes; reordering them here would shift every value in that array.
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnManufacturer = New DataColumn("Manufacturer", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnManufacturer)
                Me.columnNPR = New DataColumn("NPR", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnNPR)
                Me.columnName = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnName)
                Me.columnDescription = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDescription)
                Me.columnIndex = New DataColumn("Index", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIndex)
                Me.columnReference = New DataColumn("Reference", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReference)
                Me.columnAim = New DataColumn("Aim", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAim)
                Me.columnReversOffsets = New DataColumn("ReversOffsets", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReversOffsets)
                Me.columnHidden = New DataColumn("Hidden", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnHidden)
                Me.columnInstructions = New DataColumn("Instructions", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnInstructions)
                ' Constraint1 enforces unique ids and, through its last argument True, becomes the
                ' PrimaryKey that FindByid and Rows.Find rely on.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                ' AutoIncrement supplies ids when rows are created. ReadOnly stops changes to id
                ' once a row has been added to the table.
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' Manufacturer, NPR, Name, Index, Reference and Aim must have values. Description,
                ' ReversOffsets, Hidden and Instructions may be DBNull, which is why only those
                ' four have IsNull and SetNull helpers in controlstripsRow.
                Me.columnManufacturer.AllowDBNull = false
                Me.columnManufacturer.MaxLength = 255
                Me.columnNPR.AllowDBNull = false
                Me.columnNPR.MaxLength = 255
                Me.columnName.AllowDBNull = false
                ' Name is limited to 30 characters, while Manufacturer, NPR, Description and
                ' Instructions allow 255.
                Me.columnName.MaxLength = 30
                Me.columnDescription.MaxLength = 255
                Me.columnIndex.AllowDBNull = false
                Me.columnReference.AllowDBNull = false
                Me.columnAim.AllowDBNull = false
                Me.columnInstructions.MaxLength = 255
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewcontrolstripsRow() As controlstripsRow
                Return CType(Me.NewRow,controlstripsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New controlstripsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(controlstripsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.controlstripsRowChangedEvent) Is Nothing) Then
                    RaiseEvent controlstripsRowChanged(Me, New controlstripsRowChangeEvent(CType(e.Row,controlstripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.controlstripsRowChangingEvent) Is Nothing) Then
                    RaiseEvent controlstripsRowChanging(Me, New controlstripsRowChangeEvent(CType(e.Row,controlstripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.controlstripsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent controlstripsRowDeleted(Me, New controlstripsRowChangeEvent(CType(e.Row,controlstripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.controlstripsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent controlstripsRowDeleting(Me, New controlstripsRowChangeEvent(CType(e.Row,controlstripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemovecontrolstripsRow(ByVal row As controlstripsRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                ' A temporary DataSet instance supplies the namespace and the full XSD, because
                ' the table schema lives inside the DataSet schema.
                Dim ds As sqlControlStrips = New sqlControlStrips
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' The first xs:any allows zero or more elements from the XML Schema namespace, so
                ' an inline schema may come before the data; Decimal.MaxValue stands for
                ' unbounded.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' The second xs:any requires at least one element from the diffgram namespace. Lax
                ' means its content is validated only where a matching schema is known.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                ' Fixed attributes record the DataSet namespace and the typed table class name, so
                ' readers of the schema can tell which typed table the content belongs to.
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "controlstripsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' From here on, the duplicate check runs the same way as in GetTypedDataSetSchema:
                ' byte-compare against existing schemas of the namespace, otherwise add.
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.Serializable()>  _
        Public Class ControlStripVariantsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Typed table with four columns (id, ControlStripID, Index, Name). Each row is a
            ''' variant that belongs to one controlstrips row through ControlStripID.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnControlStripID As DataColumn
            
            Private columnIndex As DataColumn
            
            Private columnName As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "ControlStripVariants"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Settings the source shares with its DataSet are left alone, so this table
                ' inherits them from the DataSet it is added to.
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
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ControlStripIDColumn() As DataColumn
                Get
                    Return Me.columnControlStripID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property IndexColumn() As DataColumn
                Get
                    Return Me.columnIndex
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property NameColumn() As DataColumn
                Get
                    Return Me.columnName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ControlStripVariantsRow
                Get
                    Return CType(Me.Rows(index),ControlStripVariantsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed events raised by the On... overrides below after the matching base events.
            ''' </summary>
            Public Event ControlStripVariantsRowChanging As ControlStripVariantsRowChangeEventHandler
            
            Public Event ControlStripVariantsRowChanged As ControlStripVariantsRowChangeEventHandler
            
            Public Event ControlStripVariantsRowDeleting As ControlStripVariantsRowChangeEventHandler
            
            Public Event ControlStripVariantsRowDeleted As ControlStripVariantsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddControlStripVariantsRow(ByVal row As ControlStripVariantsRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddControlStripVariantsRow(ByVal parentcontrolstripsRowByFK_ControlStripVariants_controlstrips As controlstripsRow, ByVal Index As Integer, ByVal Name As String) As ControlStripVariantsRow
                Dim rowControlStripVariantsRow As ControlStripVariantsRow = CType(Me.NewRow,ControlStripVariantsRow)
                ' Slots are id, ControlStripID, Index, Name. With a parent whose id is 5, slot 1
                ' becomes 5, because parent(0) reads column 0 of controlstrips, which is id. A
                ' Nothing parent leaves slot 1 null, and ControlStripID rejects nulls while
                ' constraints are enforced.
                Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Index, Name}
                If (Not (parentcontrolstripsRowByFK_ControlStripVariants_controlstrips) Is Nothing) Then
                    columnValuesArray(1) = parentcontrolstripsRowByFK_ControlStripVariants_controlstrips(0)
                End If
                rowControlStripVariantsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowControlStripVariantsRow)
                Return rowControlStripVariantsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ControlStripVariantsRow
                Return CType(Me.Rows.Find(New Object() {id}),ControlStripVariantsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As ControlStripVariantsDataTable = CType(MyBase.Clone,ControlStripVariantsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New ControlStripVariantsDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnControlStripID = MyBase.Columns("ControlStripID")
                Me.columnIndex = MyBase.Columns("Index")
                Me.columnName = MyBase.Columns("Name")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnControlStripID = New DataColumn("ControlStripID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnControlStripID)
                Me.columnIndex = New DataColumn("Index", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIndex)
                Me.columnName = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnName)
                ' Constraint1 makes id the primary key used by FindByid.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' ControlStripID is required; Index and Name may be DBNull, and Name is limited to
                ' 20 characters.
                Me.columnControlStripID.AllowDBNull = false
                Me.columnName.MaxLength = 20
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewControlStripVariantsRow() As ControlStripVariantsRow
                Return CType(Me.NewRow,ControlStripVariantsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New ControlStripVariantsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ControlStripVariantsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.ControlStripVariantsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ControlStripVariantsRowChanged(Me, New ControlStripVariantsRowChangeEvent(CType(e.Row,ControlStripVariantsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ControlStripVariantsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ControlStripVariantsRowChanging(Me, New ControlStripVariantsRowChangeEvent(CType(e.Row,ControlStripVariantsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ControlStripVariantsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ControlStripVariantsRowDeleted(Me, New ControlStripVariantsRowChangeEvent(CType(e.Row,ControlStripVariantsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ControlStripVariantsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ControlStripVariantsRowDeleting(Me, New ControlStripVariantsRowChangeEvent(CType(e.Row,ControlStripVariantsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveControlStripVariantsRow(ByVal row As ControlStripVariantsRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As sqlControlStrips = New sqlControlStrips
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Optional, unbounded inline schema section.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Required diffgram section with lax validation.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                ' The class name recorded in the fixed tableTypeName attribute.
                attribute2.FixedValue = "ControlStripVariantsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Adds the DataSet XSD to xs only if no byte-identical schema for the namespace is
                ' already there.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.Serializable()>  _
        Public Class ProcessInputsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Typed table with nine columns: id, Step, StepName, Density, Red, Green, Blue,
            ''' ControlStripID and DisplayOrder, where Density, Red, Green and Blue are strings.
            ''' Each row is a child of one controlstrips row.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnStep As DataColumn
            
            Private columnStepName As DataColumn
            
            Private columnDensity As DataColumn
            
            Private columnRed As DataColumn
            
            Private columnGreen As DataColumn
            
            Private columnBlue As DataColumn
            
            Private columnControlStripID As DataColumn
            
            Private columnDisplayOrder As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "ProcessInputs"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Only settings that differ from the source DataSet are copied; the rest are
                ' inherited once this table joins a DataSet.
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
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property StepColumn() As DataColumn
                Get
                    Return Me.columnStep
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property StepNameColumn() As DataColumn
                Get
                    Return Me.columnStepName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DensityColumn() As DataColumn
                Get
                    Return Me.columnDensity
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property RedColumn() As DataColumn
                Get
                    Return Me.columnRed
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property GreenColumn() As DataColumn
                Get
                    Return Me.columnGreen
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property BlueColumn() As DataColumn
                Get
                    Return Me.columnBlue
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ControlStripIDColumn() As DataColumn
                Get
                    Return Me.columnControlStripID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DisplayOrderColumn() As DataColumn
                Get
                    Return Me.columnDisplayOrder
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessInputsRow
                Get
                    Return CType(Me.Rows(index),ProcessInputsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed events raised after the matching base events.
            ''' </summary>
            Public Event ProcessInputsRowChanging As ProcessInputsRowChangeEventHandler
            
            Public Event ProcessInputsRowChanged As ProcessInputsRowChangeEventHandler
            
            Public Event ProcessInputsRowDeleting As ProcessInputsRowChangeEventHandler
            
            Public Event ProcessInputsRowDeleted As ProcessInputsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddProcessInputsRow(ByVal row As ProcessInputsRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddProcessInputsRow(ByVal _Step As Short, ByVal StepName As String, ByVal Density As String, ByVal Red As String, ByVal Green As String, ByVal Blue As String, ByVal parentcontrolstripsRowByFK_ProcessInputs_controlstrips As controlstripsRow, ByVal DisplayOrder As Short) As ProcessInputsRow
                Dim rowProcessInputsRow As ProcessInputsRow = CType(Me.NewRow,ProcessInputsRow)
                ' Slots are id, Step, StepName, Density, Red, Green, Blue, ControlStripID,
                ' DisplayOrder. A parent with id 12 puts 12 into slot 7; a Nothing parent leaves
                ' slot 7 null, which the required ControlStripID rejects.
                Dim columnValuesArray() As Object = New Object() {Nothing, _Step, StepName, Density, Red, Green, Blue, Nothing, DisplayOrder}
                If (Not (parentcontrolstripsRowByFK_ProcessInputs_controlstrips) Is Nothing) Then
                    columnValuesArray(7) = parentcontrolstripsRowByFK_ProcessInputs_controlstrips(0)
                End If
                rowProcessInputsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowProcessInputsRow)
                Return rowProcessInputsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ProcessInputsRow
                Return CType(Me.Rows.Find(New Object() {id}),ProcessInputsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As ProcessInputsDataTable = CType(MyBase.Clone,ProcessInputsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New ProcessInputsDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnStep = MyBase.Columns("Step")
                Me.columnStepName = MyBase.Columns("StepName")
                Me.columnDensity = MyBase.Columns("Density")
                Me.columnRed = MyBase.Columns("Red")
                Me.columnGreen = MyBase.Columns("Green")
                Me.columnBlue = MyBase.Columns("Blue")
                Me.columnControlStripID = MyBase.Columns("ControlStripID")
                Me.columnDisplayOrder = MyBase.Columns("DisplayOrder")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnStep = New DataColumn("Step", GetType(Short), Nothing, System.Data.MappingType.Element)
                ' These extended properties record the names used for the Step column in the table
                ' class; they are metadata stored on the column and are not read anywhere else in
                ' this class.
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "StepColumn")
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnStep")
                Me.columnStep.ExtendedProperties.Add("Generator_UserColumnName", "Step")
                MyBase.Columns.Add(Me.columnStep)
                Me.columnStepName = New DataColumn("StepName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnStepName)
                Me.columnDensity = New DataColumn("Density", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDensity)
                Me.columnRed = New DataColumn("Red", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRed)
                Me.columnGreen = New DataColumn("Green", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGreen)
                Me.columnBlue = New DataColumn("Blue", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnBlue)
                Me.columnControlStripID = New DataColumn("ControlStripID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnControlStripID)
                Me.columnDisplayOrder = New DataColumn("DisplayOrder", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDisplayOrder)
                ' Constraint1 makes id the primary key.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' Step, ControlStripID and DisplayOrder are required. StepName, Density, Red,
                ' Green and Blue may be DBNull and are limited to 255 characters each.
                Me.columnStep.AllowDBNull = false
                Me.columnStepName.MaxLength = 255
                Me.columnDensity.MaxLength = 255
                Me.columnRed.MaxLength = 255
                Me.columnGreen.MaxLength = 255
                Me.columnBlue.MaxLength = 255
                Me.columnControlStripID.AllowDBNull = false
                Me.columnDisplayOrder.AllowDBNull = false
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewProcessInputsRow() As ProcessInputsRow
                Return CType(Me.NewRow,ProcessInputsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New ProcessInputsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ProcessInputsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.ProcessInputsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ProcessInputsRowChanged(Me, New ProcessInputsRowChangeEvent(CType(e.Row,ProcessInputsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ProcessInputsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ProcessInputsRowChanging(Me, New ProcessInputsRowChangeEvent(CType(e.Row,ProcessInputsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ProcessInputsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ProcessInputsRowDeleted(Me, New ProcessInputsRowChangeEvent(CType(e.Row,ProcessInputsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ProcessInputsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ProcessInputsRowDeleting(Me, New ProcessInputsRowChangeEvent(CType(e.Row,ProcessInputsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveProcessInputsRow(ByVal row As ProcessInputsRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As sqlControlStrips = New sqlControlStrips
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Optional, unbounded inline schema section.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Required diffgram section.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                ' The class name written into the fixed tableTypeName attribute.
                attribute2.FixedValue = "ProcessInputsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Adds the DataSet XSD to xs only if no byte-identical copy is present.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.Serializable()>  _
        Public Class ProcessLimitsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Typed table with eight columns, all of type Short except the Integer id. No relation
            ''' in the DataSet includes it, and every column except id may be DBNull.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnControlStripID As DataColumn
            
            Private columnStep As DataColumn
            
            Private columnUControl As DataColumn
            
            Private columnUAction As DataColumn
            
            Private columnLAction As DataColumn
            
            Private columnLControl As DataColumn
            
            Private columnSPREADLimit As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                ' Creates a standalone ProcessLimits table.
                MyBase.New
                Me.TableName = "ProcessLimits"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Settings the source shares with its DataSet are left for inheritance.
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
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ControlStripIDColumn() As DataColumn
                Get
                    Return Me.columnControlStripID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property StepColumn() As DataColumn
                Get
                    Return Me.columnStep
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property UControlColumn() As DataColumn
                Get
                    Return Me.columnUControl
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property UActionColumn() As DataColumn
                Get
                    Return Me.columnUAction
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LActionColumn() As DataColumn
                Get
                    Return Me.columnLAction
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LControlColumn() As DataColumn
                Get
                    Return Me.columnLControl
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property SPREADLimitColumn() As DataColumn
                Get
                    Return Me.columnSPREADLimit
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessLimitsRow
                Get
                    Return CType(Me.Rows(index),ProcessLimitsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed events raised after the matching base events.
            ''' </summary>
            Public Event ProcessLimitsRowChanging As ProcessLimitsRowChangeEventHandler
            
            Public Event ProcessLimitsRowChanged As ProcessLimitsRowChangeEventHandler
            
            Public Event ProcessLimitsRowDeleting As ProcessLimitsRowChangeEventHandler
            
            Public Event ProcessLimitsRowDeleted As ProcessLimitsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddProcessLimitsRow(ByVal row As ProcessLimitsRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddProcessLimitsRow(ByVal ControlStripID As Short, ByVal _Step As Short, ByVal UControl As Short, ByVal UAction As Short, ByVal LAction As Short, ByVal LControl As Short, ByVal SPREADLimit As Short) As ProcessLimitsRow
                Dim rowProcessLimitsRow As ProcessLimitsRow = CType(Me.NewRow,ProcessLimitsRow)
                ' Slots are id, ControlStripID, Step, UControl, UAction, LAction, LControl,
                ' SPREADLimit; for example, ControlStripID 4 and Step 2 land in slots 1 and 2
                ' unchanged.
                Dim columnValuesArray() As Object = New Object() {Nothing, ControlStripID, _Step, UControl, UAction, LAction, LControl, SPREADLimit}
                rowProcessLimitsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowProcessLimitsRow)
                Return rowProcessLimitsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ProcessLimitsRow
                Return CType(Me.Rows.Find(New Object() {id}),ProcessLimitsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As ProcessLimitsDataTable = CType(MyBase.Clone,ProcessLimitsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New ProcessLimitsDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnControlStripID = MyBase.Columns("ControlStripID")
                Me.columnStep = MyBase.Columns("Step")
                Me.columnUControl = MyBase.Columns("UControl")
                Me.columnUAction = MyBase.Columns("UAction")
                Me.columnLAction = MyBase.Columns("LAction")
                Me.columnLControl = MyBase.Columns("LControl")
                Me.columnSPREADLimit = MyBase.Columns("SPREADLimit")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnControlStripID = New DataColumn("ControlStripID", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnControlStripID)
                Me.columnStep = New DataColumn("Step", GetType(Short), Nothing, System.Data.MappingType.Element)
                ' Extended properties record the table-class names for the Step column, whose name
                ' is a Visual Basic keyword.
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "StepColumn")
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnStep")
                Me.columnStep.ExtendedProperties.Add("Generator_UserColumnName", "Step")
                MyBase.Columns.Add(Me.columnStep)
                Me.columnUControl = New DataColumn("UControl", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUControl)
                Me.columnUAction = New DataColumn("UAction", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUAction)
                Me.columnLAction = New DataColumn("LAction", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLAction)
                Me.columnLControl = New DataColumn("LControl", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLControl)
                Me.columnSPREADLimit = New DataColumn("SPREADLimit", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSPREADLimit)
                ' Constraint1 makes id the primary key. No AllowDBNull or MaxLength rules follow
                ' for the other columns, which therefore accept DBNull.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewProcessLimitsRow() As ProcessLimitsRow
                Return CType(Me.NewRow,ProcessLimitsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New ProcessLimitsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ProcessLimitsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.ProcessLimitsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ProcessLimitsRowChanged(Me, New ProcessLimitsRowChangeEvent(CType(e.Row,ProcessLimitsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ProcessLimitsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ProcessLimitsRowChanging(Me, New ProcessLimitsRowChangeEvent(CType(e.Row,ProcessLimitsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ProcessLimitsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ProcessLimitsRowDeleted(Me, New ProcessLimitsRowChangeEvent(CType(e.Row,ProcessLimitsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ProcessLimitsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ProcessLimitsRowDeleting(Me, New ProcessLimitsRowChangeEvent(CType(e.Row,ProcessLimitsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveProcessLimitsRow(ByVal row As ProcessLimitsRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As sqlControlStrips = New sqlControlStrips
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Optional, unbounded inline schema section.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Required diffgram section.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                ' The class name written into the fixed tableTypeName attribute.
                attribute2.FixedValue = "ProcessLimitsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Adds the DataSet XSD to xs only if no byte-identical copy is present.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.Serializable()>  _
        Public Class ProcessResultsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Typed table with nine columns: id, Parameter, Step, Density, Red, Green, Blue,
            ''' DisplayOrder and ControlStripID. Each row is a child of one controlstrips row;
            ''' unlike ProcessInputs, ControlStripID comes last.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnParameter As DataColumn
            
            Private columnStep As DataColumn
            
            Private columnDensity As DataColumn
            
            Private columnRed As DataColumn
            
            Private columnGreen As DataColumn
            
            Private columnBlue As DataColumn
            
            Private columnDisplayOrder As DataColumn
            
            Private columnControlStripID As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "ProcessResults"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Settings the source shares with its DataSet are left for inheritance.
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
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ParameterColumn() As DataColumn
                Get
                    Return Me.columnParameter
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property StepColumn() As DataColumn
                Get
                    Return Me.columnStep
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DensityColumn() As DataColumn
                Get
                    Return Me.columnDensity
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property RedColumn() As DataColumn
                Get
                    Return Me.columnRed
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property GreenColumn() As DataColumn
                Get
                    Return Me.columnGreen
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property BlueColumn() As DataColumn
                Get
                    Return Me.columnBlue
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DisplayOrderColumn() As DataColumn
                Get
                    Return Me.columnDisplayOrder
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ControlStripIDColumn() As DataColumn
                Get
                    Return Me.columnControlStripID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessResultsRow
                Get
                    Return CType(Me.Rows(index),ProcessResultsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed events raised after the matching base events.
            ''' </summary>
            Public Event ProcessResultsRowChanging As ProcessResultsRowChangeEventHandler
            
            Public Event ProcessResultsRowChanged As ProcessResultsRowChangeEventHandler
            
            Public Event ProcessResultsRowDeleting As ProcessResultsRowChangeEventHandler
            
            Public Event ProcessResultsRowDeleted As ProcessResultsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddProcessResultsRow(ByVal row As ProcessResultsRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddProcessResultsRow(ByVal Parameter As String, ByVal _Step As Short, ByVal Density As String, ByVal Red As String, ByVal Green As String, ByVal Blue As String, ByVal DisplayOrder As Short, ByVal parentcontrolstripsRowByFK_ProcessResults_controlstrips As controlstripsRow) As ProcessResultsRow
                Dim rowProcessResultsRow As ProcessResultsRow = CType(Me.NewRow,ProcessResultsRow)
                ' Slots are id, Parameter, Step, Density, Red, Green, Blue, DisplayOrder,
                ' ControlStripID. A parent with id 6 puts 6 into slot 8; a Nothing parent leaves
                ' slot 8 null, which the required ControlStripID rejects.
                Dim columnValuesArray() As Object = New Object() {Nothing, Parameter, _Step, Density, Red, Green, Blue, DisplayOrder, Nothing}
                If (Not (parentcontrolstripsRowByFK_ProcessResults_controlstrips) Is Nothing) Then
                    columnValuesArray(8) = parentcontrolstripsRowByFK_ProcessResults_controlstrips(0)
                End If
                rowProcessResultsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowProcessResultsRow)
                Return rowProcessResultsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ProcessResultsRow
                Return CType(Me.Rows.Find(New Object() {id}),ProcessResultsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As ProcessResultsDataTable = CType(MyBase.Clone,ProcessResultsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New ProcessResultsDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnParameter = MyBase.Columns("Parameter")
                Me.columnStep = MyBase.Columns("Step")
                Me.columnDensity = MyBase.Columns("Density")
                Me.columnRed = MyBase.Columns("Red")
                Me.columnGreen = MyBase.Columns("Green")
                Me.columnBlue = MyBase.Columns("Blue")
                Me.columnDisplayOrder = MyBase.Columns("DisplayOrder")
                Me.columnControlStripID = MyBase.Columns("ControlStripID")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnParameter = New DataColumn("Parameter", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnParameter)
                Me.columnStep = New DataColumn("Step", GetType(Short), Nothing, System.Data.MappingType.Element)
                ' Extended properties record the table-class names for the Step column.
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "StepColumn")
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnStep")
                Me.columnStep.ExtendedProperties.Add("Generator_UserColumnName", "Step")
                MyBase.Columns.Add(Me.columnStep)
                Me.columnDensity = New DataColumn("Density", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDensity)
                Me.columnRed = New DataColumn("Red", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRed)
                Me.columnGreen = New DataColumn("Green", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGreen)
                Me.columnBlue = New DataColumn("Blue", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnBlue)
                Me.columnDisplayOrder = New DataColumn("DisplayOrder", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDisplayOrder)
                Me.columnControlStripID = New DataColumn("ControlStripID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnControlStripID)
                ' Constraint1 makes id the primary key.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' Parameter, Step, DisplayOrder and ControlStripID are required. Density, Red,
                ' Green and Blue may be DBNull, and all five string columns allow up to 255
                ' characters.
                Me.columnParameter.AllowDBNull = false
                Me.columnParameter.MaxLength = 255
                Me.columnStep.AllowDBNull = false
                Me.columnDensity.MaxLength = 255
                Me.columnRed.MaxLength = 255
                Me.columnGreen.MaxLength = 255
                Me.columnBlue.MaxLength = 255
                Me.columnDisplayOrder.AllowDBNull = false
                Me.columnControlStripID.AllowDBNull = false
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewProcessResultsRow() As ProcessResultsRow
                Return CType(Me.NewRow,ProcessResultsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New ProcessResultsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ProcessResultsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.ProcessResultsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ProcessResultsRowChanged(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ProcessResultsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ProcessResultsRowChanging(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ProcessResultsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ProcessResultsRowDeleted(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ProcessResultsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ProcessResultsRowDeleting(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveProcessResultsRow(ByVal row As ProcessResultsRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As sqlControlStrips = New sqlControlStrips
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Optional, unbounded inline schema section.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Required diffgram section.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                ' The class name written into the fixed tableTypeName attribute.
                attribute2.FixedValue = "ProcessResultsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Adds the DataSet XSD to xs only if no byte-identical copy is present.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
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
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class controlstripsRow
            Inherits DataRow
            
            ''' <summary>
            ''' Typed table reference cached once in the constructor. Every property indexes through
            ''' its column fields, so those fields must be bound before any value is read.
            ''' </summary>
            Private tablecontrolstrips As controlstripsDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' The cast holds because only controlstripsDataTable.NewRowFromBuilder creates
                ' this row type.
                Me.tablecontrolstrips = CType(Me.Table,controlstripsDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' A plain cast with no StrongTypingException wrapper, since id disallows
                    ' DBNull.
                    Return CType(Me(Me.tablecontrolstrips.idColumn),Integer)
                End Get
                Set
                    ' The setter exists, but id is ReadOnly and AutoIncrement, so it cannot be
                    ' changed once the row has been added to the table.
                    Me(Me.tablecontrolstrips.idColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Manufacturer() As String
                Get
                    ' Manufacturer disallows DBNull, so the getter casts directly; on a detached
                    ' row whose value was never set, the cast can still throw a plain
                    ' InvalidCastException.
                    Return CType(Me(Me.tablecontrolstrips.ManufacturerColumn),String)
                End Get
                Set
                    Me(Me.tablecontrolstrips.ManufacturerColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property NPR() As String
                Get
                    Return CType(Me(Me.tablecontrolstrips.NPRColumn),String)
                End Get
                Set
                    Me(Me.tablecontrolstrips.NPRColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Name() As String
                Get
                    Return CType(Me(Me.tablecontrolstrips.NameColumn),String)
                End Get
                Set
                    Me(Me.tablecontrolstrips.NameColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Description() As String
                Get
                    ' Description may be DBNull. Casting DBNull to String throws
                    ' InvalidCastException, which is rethrown as StrongTypingException; callers
                    ' check IsDescriptionNull first to avoid that.
                    Try 
                        Return CType(Me(Me.tablecontrolstrips.DescriptionColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Description' in table 'controlstrips' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablecontrolstrips.DescriptionColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Index() As Integer
                Get
                    ' Index is required, so the getter casts directly without a DBNull wrapper.
                    Return CType(Me(Me.tablecontrolstrips.IndexColumn),Integer)
                End Get
                Set
                    Me(Me.tablecontrolstrips.IndexColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Reference() As Boolean
                Get
                    ' Reference is a required Boolean read with a direct cast.
                    Return CType(Me(Me.tablecontrolstrips.ReferenceColumn),Boolean)
                End Get
                Set
                    Me(Me.tablecontrolstrips.ReferenceColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Aim() As Boolean
                Get
                    ' Aim is a required Boolean read with a direct cast.
                    Return CType(Me(Me.tablecontrolstrips.AimColumn),Boolean)
                End Get
                Set
                    Me(Me.tablecontrolstrips.AimColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ReversOffsets() As Boolean
                Get
                    ' ReversOffsets may be DBNull, so a read without first checking
                    ' IsReversOffsetsNull can throw StrongTypingException.
                    Try 
                        Return CType(Me(Me.tablecontrolstrips.ReversOffsetsColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'ReversOffsets' in table 'controlstrips' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablecontrolstrips.ReversOffsetsColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Hidden() As Boolean
                Get
                    ' Hidden may be DBNull; the getter wraps the cast the same way.
                    Try 
                        Return CType(Me(Me.tablecontrolstrips.HiddenColumn),Boolean)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Hidden' in table 'controlstrips' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablecontrolstrips.HiddenColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Instructions() As String
                Get
                    ' Instructions may be DBNull; the getter wraps the cast the same way.
                    Try 
                        Return CType(Me(Me.tablecontrolstrips.InstructionsColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Instructions' in table 'controlstrips' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablecontrolstrips.InstructionsColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDescriptionNull() As Boolean
                ' True when Description holds DBNull, the one state in which the Description
                ' getter throws.
                Return Me.IsNull(Me.tablecontrolstrips.DescriptionColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDescriptionNull()
                ' Convert.DBNull is DBNull.Value, the marker that IsNull tests for; this is the
                ' only way to clear the value through the typed API.
                Me(Me.tablecontrolstrips.DescriptionColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsReversOffsetsNull() As Boolean
                ' Guard for the ReversOffsets getter.
                Return Me.IsNull(Me.tablecontrolstrips.ReversOffsetsColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetReversOffsetsNull()
                ' Clears ReversOffsets to DBNull.
                Me(Me.tablecontrolstrips.ReversOffsetsColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsHiddenNull() As Boolean
                ' Guard for the Hidden getter.
                Return Me.IsNull(Me.tablecontrolstrips.HiddenColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetHiddenNull()
                ' Clears Hidden to DBNull.
                Me(Me.tablecontrolstrips.HiddenColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsInstructionsNull() As Boolean
                ' Guard for the Instructions getter.
                Return Me.IsNull(Me.tablecontrolstrips.InstructionsColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetInstructionsNull()
                ' Clears Instructions to DBNull.
                Me(Me.tablecontrolstrips.InstructionsColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function GetControlStripVariantsRows() As ControlStripVariantsRow()
                ' If the relation has been removed from the DataSet, the name lookup returns
                ' Nothing and an empty array is returned instead of an error; the upper bound -1
                ' makes a zero-length array.
                If (Me.Table.ChildRelations("FK_ControlStripVariants_controlstrips") Is Nothing) Then
                    Return New ControlStripVariantsRow(-1) {}
                Else
                    ' GetChildRows follows the relation from this row's id to the variant rows
                    ' with the same ControlStripID; for example, id 3 returns the variants whose
                    ' ControlStripID is 3. The cast works because the child table's GetRowType
                    ' yields typed arrays.
                    Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ControlStripVariants_controlstrips")),ControlStripVariantsRow())
                End If
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function GetProcessResultsRows() As ProcessResultsRow()
                ' Same empty-array fallback when FK_ProcessResults_controlstrips is missing.
                If (Me.Table.ChildRelations("FK_ProcessResults_controlstrips") Is Nothing) Then
                    Return New ProcessResultsRow(-1) {}
                Else
                    ' Returns the ProcessResults rows whose ControlStripID equals this row's id.
                    Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ProcessResults_controlstrips")),ProcessResultsRow())
                End If
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function GetProcessInputsRows() As ProcessInputsRow()
                ' Same empty-array fallback when FK_ProcessInputs_controlstrips is missing.
                If (Me.Table.ChildRelations("FK_ProcessInputs_controlstrips") Is Nothing) Then
                    Return New ProcessInputsRow(-1) {}
                Else
                    ' Returns the ProcessInputs rows whose ControlStripID equals this row's id.
                    Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ProcessInputs_controlstrips")),ProcessInputsRow())
                End If
            End Function
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ControlStripVariantsRow
            Inherits DataRow
            
            ''' <summary>
            ''' Cached typed table through which every property reaches its columns.
            ''' </summary>
            Private tableControlStripVariants As ControlStripVariantsDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' The cast holds because only ControlStripVariantsDataTable creates this row type.
                Me.tableControlStripVariants = CType(Me.Table,ControlStripVariantsDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' id disallows DBNull, so the getter casts directly.
                    Return CType(Me(Me.tableControlStripVariants.idColumn),Integer)
                End Get
                Set
                    Me(Me.tableControlStripVariants.idColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ControlStripID() As Integer
                Get
                    ' ControlStripID is required, so the getter casts directly; it holds the
                    ' owning controlstrips id.
                    Return CType(Me(Me.tableControlStripVariants.ControlStripIDColumn),Integer)
                End Get
                Set
                    Me(Me.tableControlStripVariants.ControlStripIDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Index() As Integer
                Get
                    ' Index may be DBNull; without an IsIndexNull check the getter can throw
                    ' StrongTypingException.
                    Try 
                        Return CType(Me(Me.tableControlStripVariants.IndexColumn),Integer)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Index' in table 'ControlStripVariants' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableControlStripVariants.IndexColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Name() As String
                Get
                    ' Name may be DBNull and is guarded the same way.
                    Try 
                        Return CType(Me(Me.tableControlStripVariants.NameColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Name' in table 'ControlStripVariants' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableControlStripVariants.NameColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property controlstripsRow() As controlstripsRow
                Get
                    ' GetParentRow finds the controlstrips row whose id equals this row's
                    ' ControlStripID. With no constraint on the relation, a ControlStripID that
                    ' has no such row yields Nothing.
                    Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_ControlStripVariants_controlstrips")),controlstripsRow)
                End Get
                Set
                    ' SetParentRow copies the parent's id into ControlStripID; for example,
                    ' assigning a parent with id 8 sets ControlStripID to 8.
                    Me.SetParentRow(value, Me.Table.ParentRelations("FK_ControlStripVariants_controlstrips"))
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsIndexNull() As Boolean
                ' Guard for the Index getter.
                Return Me.IsNull(Me.tableControlStripVariants.IndexColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetIndexNull()
                ' Clears Index to DBNull.
                Me(Me.tableControlStripVariants.IndexColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsNameNull() As Boolean
                ' Guard for the Name getter.
                Return Me.IsNull(Me.tableControlStripVariants.NameColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetNameNull()
                ' Clears Name to DBNull.
                Me(Me.tableControlStripVariants.NameColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessInputsRow
            Inherits DataRow
            
            ''' <summary>
            ''' Cached typed table through which every property reaches its columns.
            ''' </summary>
            Private tableProcessInputs As ProcessInputsDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' The cast holds because only ProcessInputsDataTable creates this row type.
                Me.tableProcessInputs = CType(Me.Table,ProcessInputsDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' id disallows DBNull, so the getter casts directly.
                    Return CType(Me(Me.tableProcessInputs.idColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcessInputs.idColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property _Step() As Short
                Get
                    ' _Step reads the column named Step; the column is required, so there is no
                    ' DBNull wrapper.
                    Return CType(Me(Me.tableProcessInputs.StepColumn),Short)
                End Get
                Set
                    Me(Me.tableProcessInputs.StepColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property StepName() As String
                Get
                    ' StepName may be DBNull; check IsStepNameNull before reading to avoid
                    ' StrongTypingException.
                    Try 
                        Return CType(Me(Me.tableProcessInputs.StepNameColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'StepName' in table 'ProcessInputs' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessInputs.StepNameColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Density() As String
                Get
                    ' Density is stored as a string and may be DBNull, so it is guarded like
                    ' StepName.
                    Try 
                        Return CType(Me(Me.tableProcessInputs.DensityColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Density' in table 'ProcessInputs' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessInputs.DensityColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Red() As String
                Get
                    ' Red is a nullable string column guarded the same way.
                    Try 
                        Return CType(Me(Me.tableProcessInputs.RedColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Red' in table 'ProcessInputs' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessInputs.RedColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Green() As String
                Get
                    ' Green is a nullable string column guarded the same way.
                    Try 
                        Return CType(Me(Me.tableProcessInputs.GreenColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Green' in table 'ProcessInputs' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessInputs.GreenColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Blue() As String
                Get
                    ' Blue is a nullable string column guarded the same way.
                    Try 
                        Return CType(Me(Me.tableProcessInputs.BlueColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Blue' in table 'ProcessInputs' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessInputs.BlueColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ControlStripID() As Integer
                Get
                    ' Required, so the getter casts directly; it is the child key of
                    ' FK_ProcessInputs_controlstrips.
                    Return CType(Me(Me.tableProcessInputs.ControlStripIDColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcessInputs.ControlStripIDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DisplayOrder() As Short
                Get
                    ' DisplayOrder is a required Short read with a direct cast.
                    Return CType(Me(Me.tableProcessInputs.DisplayOrderColumn),Short)
                End Get
                Set
                    Me(Me.tableProcessInputs.DisplayOrderColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property controlstripsRow() As controlstripsRow
                Get
                    ' Looks up the controlstrips row whose id equals ControlStripID; with no
                    ' constraint on the relation, it returns Nothing when none exists.
                    Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_ProcessInputs_controlstrips")),controlstripsRow)
                End Get
                Set
                    ' Copies the assigned parent's id into ControlStripID.
                    Me.SetParentRow(value, Me.Table.ParentRelations("FK_ProcessInputs_controlstrips"))
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsStepNameNull() As Boolean
                ' Guard for the StepName getter.
                Return Me.IsNull(Me.tableProcessInputs.StepNameColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetStepNameNull()
                ' Clears StepName to DBNull.
                Me(Me.tableProcessInputs.StepNameColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDensityNull() As Boolean
                ' Guard for the Density getter.
                Return Me.IsNull(Me.tableProcessInputs.DensityColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDensityNull()
                ' Clears Density to DBNull.
                Me(Me.tableProcessInputs.DensityColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsRedNull() As Boolean
                ' Guard for the Red getter.
                Return Me.IsNull(Me.tableProcessInputs.RedColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetRedNull()
                ' Clears Red to DBNull.
                Me(Me.tableProcessInputs.RedColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsGreenNull() As Boolean
                ' Guard for the Green getter.
                Return Me.IsNull(Me.tableProcessInputs.GreenColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetGreenNull()
                ' Clears Green to DBNull.
                Me(Me.tableProcessInputs.GreenColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsBlueNull() As Boolean
                ' Guard for the Blue getter.
                Return Me.IsNull(Me.tableProcessInputs.BlueColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetBlueNull()
                ' Clears Blue to DBNull.
                Me(Me.tableProcessInputs.BlueColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessLimitsRow
            Inherits DataRow
            
            ''' <summary>
            ''' Cached typed table through which every property reaches its columns.
            ''' </summary>
            Private tableProcessLimits As ProcessLimitsDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' The cast holds because only ProcessLimitsDataTable creates this row type.
                Me.tableProcessLimits = CType(Me.Table,ProcessLimitsDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' id is the only ProcessLimits column that disallows DBNull, so it is the only
                    ' getter here without a wrapper.
                    Return CType(Me(Me.tableProcessLimits.idColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcessLimits.idColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ControlStripID() As Short
                Get
                    Try 
                        ' ControlStripID here is a nullable Short, unlike the required Integer
                        ' ControlStripID of the three related tables, and it has no parent-row
                        ' accessor because no relation covers it.
                        Return CType(Me(Me.tableProcessLimits.ControlStripIDColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'ControlStripID' in table 'ProcessLimits' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessLimits.ControlStripIDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property _Step() As Short
                Get
                    Try 
                        ' Step may be DBNull; the getter throws StrongTypingException when
                        ' Is_StepNull is True.
                        Return CType(Me(Me.tableProcessLimits.StepColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Step' in table 'ProcessLimits' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessLimits.StepColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property UControl() As Short
                Get
                    Try 
                        ' UControl may be DBNull and is guarded the same way.
                        Return CType(Me(Me.tableProcessLimits.UControlColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'UControl' in table 'ProcessLimits' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessLimits.UControlColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property UAction() As Short
                Get
                    Try 
                        ' UAction may be DBNull and is guarded the same way.
                        Return CType(Me(Me.tableProcessLimits.UActionColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'UAction' in table 'ProcessLimits' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessLimits.UActionColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property LAction() As Short
                Get
                    Try 
                        ' LAction may be DBNull and is guarded the same way.
                        Return CType(Me(Me.tableProcessLimits.LActionColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'LAction' in table 'ProcessLimits' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessLimits.LActionColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property LControl() As Short
                Get
                    Try 
                        ' LControl may be DBNull and is guarded the same way.
                        Return CType(Me(Me.tableProcessLimits.LControlColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'LControl' in table 'ProcessLimits' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessLimits.LControlColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property SPREADLimit() As Short
                Get
                    Try 
                        ' SPREADLimit may be DBNull and is guarded the same way.
                        Return CType(Me(Me.tableProcessLimits.SPREADLimitColumn),Short)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'SPREADLimit' in table 'ProcessLimits' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessLimits.SPREADLimitColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsControlStripIDNull() As Boolean
                ' Guard for the ControlStripID getter.
                Return Me.IsNull(Me.tableProcessLimits.ControlStripIDColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetControlStripIDNull()
                ' Clears ControlStripID to DBNull, which this table allows.
                Me(Me.tableProcessLimits.ControlStripIDColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function Is_StepNull() As Boolean
                ' The name keeps the underscore of the _Step property; it tests the column named
                ' Step.
                Return Me.IsNull(Me.tableProcessLimits.StepColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub Set_StepNull()
                ' Clears Step to DBNull.
                Me(Me.tableProcessLimits.StepColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsUControlNull() As Boolean
                ' Guard for the UControl getter.
                Return Me.IsNull(Me.tableProcessLimits.UControlColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetUControlNull()
                ' Clears UControl to DBNull.
                Me(Me.tableProcessLimits.UControlColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsUActionNull() As Boolean
                ' Guard for the UAction getter.
                Return Me.IsNull(Me.tableProcessLimits.UActionColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetUActionNull()
                ' Clears UAction to DBNull.
                Me(Me.tableProcessLimits.UActionColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsLActionNull() As Boolean
                ' Guard for the LAction getter.
                Return Me.IsNull(Me.tableProcessLimits.LActionColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetLActionNull()
                ' Clears LAction to DBNull.
                Me(Me.tableProcessLimits.LActionColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsLControlNull() As Boolean
                ' Guard for the LControl getter.
                Return Me.IsNull(Me.tableProcessLimits.LControlColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetLControlNull()
                ' Clears LControl to DBNull.
                Me(Me.tableProcessLimits.LControlColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsSPREADLimitNull() As Boolean
                ' Guard for the SPREADLimit getter.
                Return Me.IsNull(Me.tableProcessLimits.SPREADLimitColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetSPREADLimitNull()
                ' Clears SPREADLimit to DBNull.
                Me(Me.tableProcessLimits.SPREADLimitColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessResultsRow
            Inherits DataRow
            
            ''' <summary>
            ''' Cached typed table through which every property reaches its columns.
            ''' </summary>
            Private tableProcessResults As ProcessResultsDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' The cast holds because only ProcessResultsDataTable creates this row type.
                Me.tableProcessResults = CType(Me.Table,ProcessResultsDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' id disallows DBNull, so the getter casts directly.
                    Return CType(Me(Me.tableProcessResults.idColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcessResults.idColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Parameter() As String
                Get
                    ' Parameter is required, so the getter casts directly.
                    Return CType(Me(Me.tableProcessResults.ParameterColumn),String)
                End Get
                Set
                    Me(Me.tableProcessResults.ParameterColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property _Step() As Short
                Get
                    ' _Step reads the required column named Step with a direct cast.
                    Return CType(Me(Me.tableProcessResults.StepColumn),Short)
                End Get
                Set
                    Me(Me.tableProcessResults.StepColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Density() As String
                Get
                    ' Density may be DBNull; check IsDensityNull before reading to avoid
                    ' StrongTypingException.
                    Try 
                        Return CType(Me(Me.tableProcessResults.DensityColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Density' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessResults.DensityColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Red() As String
                Get
                    ' Red may be DBNull and is guarded the same way.
                    Try 
                        Return CType(Me(Me.tableProcessResults.RedColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Red' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessResults.RedColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Green() As String
                Get
                    ' Green may be DBNull and is guarded the same way.
                    Try 
                        Return CType(Me(Me.tableProcessResults.GreenColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Green' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessResults.GreenColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Blue() As String
                Get
                    ' Blue may be DBNull and is guarded the same way.
                    Try 
                        Return CType(Me(Me.tableProcessResults.BlueColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Blue' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessResults.BlueColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DisplayOrder() As Short
                Get
                    ' DisplayOrder is a required Short read with a direct cast.
                    Return CType(Me(Me.tableProcessResults.DisplayOrderColumn),Short)
                End Get
                Set
                    Me(Me.tableProcessResults.DisplayOrderColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ControlStripID() As Integer
                Get
                    ' Required child key of FK_ProcessResults_controlstrips, read with a direct
                    ' cast.
                    Return CType(Me(Me.tableProcessResults.ControlStripIDColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcessResults.ControlStripIDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property controlstripsRow() As controlstripsRow
                Get
                    ' Returns the controlstrips row whose id equals ControlStripID, or Nothing
                    ' when no such row exists, since the relation carries no constraint.
                    Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_ProcessResults_controlstrips")),controlstripsRow)
                End Get
                Set
                    ' Copies the parent's id into ControlStripID; for example, a parent with id 2
                    ' sets ControlStripID to 2.
                    Me.SetParentRow(value, Me.Table.ParentRelations("FK_ProcessResults_controlstrips"))
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDensityNull() As Boolean
                ' Guard for the Density getter.
                Return Me.IsNull(Me.tableProcessResults.DensityColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDensityNull()
                ' Clears Density to DBNull.
                Me(Me.tableProcessResults.DensityColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsRedNull() As Boolean
                ' Guard for the Red getter.
                Return Me.IsNull(Me.tableProcessResults.RedColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetRedNull()
                ' Clears Red to DBNull.
                Me(Me.tableProcessResults.RedColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsGreenNull() As Boolean
                ' Guard for the Green getter.
                Return Me.IsNull(Me.tableProcessResults.GreenColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetGreenNull()
                ' Clears Green to DBNull.
                Me(Me.tableProcessResults.GreenColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsBlueNull() As Boolean
                ' Guard for the Blue getter.
                Return Me.IsNull(Me.tableProcessResults.BlueColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetBlueNull()
                ' Clears Blue to DBNull.
                Me(Me.tableProcessResults.BlueColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class controlstripsRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' The row and action are set once in the constructor and exposed read-only, so
            ''' handlers see the row and the DataRowAction the table passed on.
            ''' </summary>
            Private eventRow As controlstripsRow
            
            Private eventAction As DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As controlstripsRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As controlstripsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ControlStripVariantsRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' Carries the typed ControlStripVariants row and its DataRowAction, both fixed at
            ''' construction.
            ''' </summary>
            Private eventRow As ControlStripVariantsRow
            
            Private eventAction As DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ControlStripVariantsRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ControlStripVariantsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessInputsRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' Carries the typed ProcessInputs row and its DataRowAction, both fixed at
            ''' construction.
            ''' </summary>
            Private eventRow As ProcessInputsRow
            
            Private eventAction As DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ProcessInputsRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ProcessInputsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessLimitsRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' Carries the typed ProcessLimits row and its DataRowAction, both fixed at
            ''' construction.
            ''' </summary>
            Private eventRow As ProcessLimitsRow
            
            Private eventAction As DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ProcessLimitsRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ProcessLimitsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessResultsRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' Carries the typed ProcessResults row and its DataRowAction, both fixed at
            ''' construction.
            ''' </summary>
            Private eventRow As ProcessResultsRow
            
            Private eventAction As DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ProcessResultsRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ProcessResultsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
    End Class
End Namespace
