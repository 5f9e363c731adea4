'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsOffsets"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsOffsets
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' The five table fields and the relation field mirror the schema built in InitClass. InitVars
    ''' re-reads them by name after any load, clone or removal.
    ''' </summary>
    Private tableRefOffsetsSource As RefOffsetsSourceDataTable
    
    ''' <summary>
    ''' The AdjustmentFactors table of this set. It holds the child rows of the relation below,
    ''' linked through its AdjustmentSourceID column.
    ''' </summary>
    Private tableAdjustmentFactors As AdjustmentFactorsDataTable
    
    ''' <summary>
    ''' The parent table of the relation, whose id column is the parent key. After a schema-carrying
    ''' load that lacks this table, the field is Nothing.
    ''' </summary>
    Private tableAdjustmentSource As AdjustmentSourceDataTable
    
    ''' <summary>
    ''' This table is bound like the others but takes part in no relation, so removing it affects
    ''' only this field.
    ''' </summary>
    Private tableAdjustmentFactorsTable As AdjustmentFactorsTableDataTable
    
    ''' <summary>
    ''' The RefStripsSource table is bound by name like the others and takes part in no relation.
    ''' </summary>
    Private tableRefStripsSource As RefStripsSourceDataTable
    
    ''' <summary>
    ''' The set's only relation links AdjustmentSource.id to AdjustmentFactors.AdjustmentSourceID.
    ''' InitClass builds it, InitVars rebinds it by name, and it is Nothing when a loaded schema
    ''' lacks it.
    ''' </summary>
    Private relationAdjustmentSourceAdjustmentFactors As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' IncludeSchema writes the schema alongside the data when the set is serialized. Reading then
    ''' goes through the schema-carrying path of the serialization constructor and of
    ''' ReadXmlSerializable.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds a set with all five tables empty and the relation in place, ready for rows. Every
    ''' typed field is bound by the time this constructor returns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the schema build, so the set is marked as initializing
        ' while InitClass adds the tables and the relation.
        Me.BeginInit
        Me.InitClass
        ' SchemaChanged is attached only after InitClass, so the five tables and the relation
        ' added there cause no handler calls. From here on, removing a table or a relation rebinds
        ' the typed fields.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the bracket opened by BeginInit, after both handlers are in place.
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Runs when a serialized set is restored. It takes one of two paths, depending on whether the
    ''' payload was written in binary form or as XML text with a schema string.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The third argument tells the base constructor not to build the schema. This constructor
        ' must therefore bind the fields or load the schema itself on every path below.
        MyBase.New(info, context, false)
        ' IsBinarySerialized reads the payload's format from info and context. True means the
        ' tables were stored in binary form rather than as schema and data text.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' Binary payloads restore every table through its own serialization constructor, which
            ' already binds its columns. Passing False rebinds only the set-level fields and the
            ' relation, and skips the per-table InitVars.
            Me.InitVars(false)
            ' The handler is attached here as well, because this path returns before the
            ' attachment at the end of the constructor.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips the XmlSchema and GetSerializationData steps below, which
            ' belong to the text format only.
            Return
        End If
        ' The schema travels as one XML string under the key XmlSchema. Both branches below parse
        ' this same string, one into a scratch set and one into this instance.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the typed tables are rebuilt from the serialized schema. With
        ' ExcludeSchema, the schema is read straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The incoming schema is first read into a plain DataSet. Each of the five known
            ' tables is then recreated by name as its typed class, so that the rows loaded later
            ' are typed rows.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' The schema goes into a scratch DataSet first, because the typed tables have to exist
            ' in this set before it receives any columns.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' A table absent from the incoming schema is skipped. After InitVars its property
            ' returns Nothing, and every caller of that property must allow for it.
            If (Not (ds.Tables("RefOffsetsSource")) Is Nothing) Then
                ' The copy constructor brings over only the name and the table-level settings, not
                ' the columns. Columns and relations arrive with the Merge below.
                MyBase.Tables.Add(New RefOffsetsSourceDataTable(ds.Tables("RefOffsetsSource")))
            End If
            ' Same pattern as above: the typed AdjustmentFactors table joins this set empty and
            ' gets its columns from the Merge.
            If (Not (ds.Tables("AdjustmentFactors")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentFactorsDataTable(ds.Tables("AdjustmentFactors")))
            End If
            ' AdjustmentSource is added as its typed class. The relation to AdjustmentFactors
            ' arrives with the Merge, since both tables start without columns.
            If (Not (ds.Tables("AdjustmentSource")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentSourceDataTable(ds.Tables("AdjustmentSource")))
            End If
            ' AdjustmentFactorsTable is recreated only when the incoming schema names it.
            If (Not (ds.Tables("AdjustmentFactorsTable")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentFactorsTableDataTable(ds.Tables("AdjustmentFactorsTable")))
            End If
            ' RefStripsSource is handled the same way. When it is missing, the RefStripsSource
            ' property returns Nothing after InitVars.
            If (Not (ds.Tables("RefStripsSource")) Is Nothing) Then
                MyBase.Tables.Add(New RefStripsSourceDataTable(ds.Tables("RefStripsSource")))
            End If
            ' InitClass does not run on this path, so the set's name, prefix, namespace, locale
            ' and case rule all come from the incoming schema.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            ' Locale and CaseSensitive govern how string values compare and sort, so they are set
            ' before any rows arrive.
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is copied before the Merge, so the Merge runs under the incoming
            ' constraint setting rather than the default.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets the Merge create the columns and the relation that the
            ' typed tables were built without. The tables were added first, so the Merge matches
            ' them by name and fills them instead of adding plain tables.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Columns exist only after the Merge, so the fields must be bound last. Moving this
            ' call earlier would leave every column field Nothing.
            Me.InitVars
        Else
            ' The schema carried in info is read directly into this instance. No typed table
            ' objects are created on this path.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' This loads the row data. The schema must already be in place at this point, or there are
        ' no columns for the values to land in.
        Me.GetSerializationData(info, context)
        ' The handler is attached last, so that the table adds above do not reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the field bound by InitClass or InitVars rather than looking the table up again.
    ''' After a schema-carrying load without this table, it is Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RefOffsetsSource() As RefOffsetsSourceDataTable
        Get
            Return Me.tableRefOffsetsSource
        End Get
    End Property
    
    ''' <summary>
    ''' Like RefOffsetsSource, this is a cached reference that InitVars refreshes. This table holds
    ''' the child rows of the set's only relation.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AdjustmentFactors() As AdjustmentFactorsDataTable
        Get
            Return Me.tableAdjustmentFactors
        End Get
    End Property
    
    ''' <summary>
    ''' A cached reference to the parent table of the relation. Its rows reach their factor rows
    ''' through GetAdjustmentFactorsRows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AdjustmentSource() As AdjustmentSourceDataTable
        Get
            Return Me.tableAdjustmentSource
        End Get
    End Property
    
    ''' <summary>
    ''' A cached reference to the keyless table of density and color values.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AdjustmentFactorsTable() As AdjustmentFactorsTableDataTable
        Get
            Return Me.tableAdjustmentFactorsTable
        End Get
    End Property
    
    ''' <summary>
    ''' A cached reference to RefStripsSource, whose IDs count downward from -1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RefStripsSource() As RefStripsSourceDataTable
        Get
            Return Me.tableRefStripsSource
        End Get
    End Property
    
    ''' <summary>
    ''' The mode is kept in a private field rather than in the base. Its default is IncludeSchema,
    ''' and InitClass sets it to IncludeSchema again.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' This reads the private field, so the value is whatever InitClass, Clone or a caller
            ' last assigned.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' The value set here is what DetermineSchemaSerializationMode reports when the payload
            ' is read back, and it decides which branch of the deserializing constructor runs.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is hidden from designer serialization and returns the same collection as the base.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadowing changes only the designer attribute. The base collection is returned
            ' unchanged, so changes made through it still reach SchemaChanged.
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' This is hidden from designer serialization and returns the same collection as the base.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Removing the relation through this collection also reaches SchemaChanged, which then
            ' sets the relation field to Nothing.
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' The base class calls this when a derived set must build its fixed schema. It runs the same
    ''' InitClass as the public constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' BeginInit, InitClass and EndInit run in the same order as in the public constructor, but
        ' no SchemaChanged handler is attached here.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone copies the schema but leaves the typed fields of the copy unbound, so
    ''' InitVars binds them to the copy's own tables. The serialization mode lives in a private
    ''' field and is not copied by the base, so it is copied here by hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone builds the copy as an instance of this same class, so this CType
        ' succeeds.
        Dim cln As dsOffsets = CType(MyBase.Clone,dsOffsets)
        cln.InitVars
        ' Without this line, the clone keeps the IncludeSchema default from its field initializer,
        ' whatever mode this set uses.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps design-time code from persisting the Tables collection. InitClass
    ''' rebuilds the collection on every construction.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Like ShouldSerializeTables, this keeps designers from persisting the relation, which
    ''' InitClass recreates under the name AdjustmentSourceAdjustmentFactors.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Called when the set is read through XML serialization. It either rebuilds the typed tables
    ''' from an inline schema or reads the data into the tables that already exist.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' This follows the same two paths as the serialization constructor, but reads from an XML
        ' reader instead of SerializationInfo.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the existing tables and the relation first. Without it, adding a typed
            ' table under a name already present would fail with a duplicate-name error.
            Me.Reset
            ' A plain set takes the document first, so that the typed tables can be created before
            ' this set has any columns.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' ReadXml reads the inline schema and the data together into the plain set. The typed
            ' tables below then take the schema, and the Merge brings in the rows.
            ds.ReadXml(reader)
            ' Each typed table is added empty. Its columns, the relation and the rows all arrive
            ' through the Merge below.
            If (Not (ds.Tables("RefOffsetsSource")) Is Nothing) Then
                MyBase.Tables.Add(New RefOffsetsSourceDataTable(ds.Tables("RefOffsetsSource")))
            End If
            ' AdjustmentFactors is recreated only when the document's schema contains it, and its
            ' field is Nothing otherwise.
            If (Not (ds.Tables("AdjustmentFactors")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentFactorsDataTable(ds.Tables("AdjustmentFactors")))
            End If
            If (Not (ds.Tables("AdjustmentSource")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentSourceDataTable(ds.Tables("AdjustmentSource")))
            End If
            If (Not (ds.Tables("AdjustmentFactorsTable")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentFactorsTableDataTable(ds.Tables("AdjustmentFactorsTable")))
            End If
            ' RefStripsSource is the last of the five checks. Any table in the document under
            ' another name reaches this set only through the Merge, as a plain table.
            If (Not (ds.Tables("RefStripsSource")) Is Nothing) Then
                MyBase.Tables.Add(New RefStripsSourceDataTable(ds.Tables("RefStripsSource")))
            End If
            ' After Reset, the name, namespace and other set-level settings are taken from the
            ' document's schema.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' As in the serialization constructor, the constraint setting is applied before the
            ' rows are merged.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The tables are empty at this point, so preserveChanges False has no existing rows to
            ' weigh against the incoming ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binding happens after the Merge, which is when the columns first exist.
            Me.InitVars
        Else
            ' When the XML carries no inline schema, it is read into the tables already built by
            ' InitClass. The fields are then rebound in case ReadXml changed the table collection.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' The schema is round-tripped through memory: it is written as XML text and parsed back into
    ''' an XmlSchema object.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The stream holds the written schema only for the length of this call.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        ' Passing Nothing as the encoding makes the writer emit UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The position must be rewound before reading. Otherwise the reader starts at the end of
        ' the written schema and finds nothing.
        stream.Position = 0
        ' XmlSchema.Read parses the bytes back. With no validation handler supplied, a schema
        ' error raises an exception rather than being reported to a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' This shorthand always rebinds the per-table column fields as well. Clone,
    ''' ReadXmlSerializable, SchemaChanged and the schema-carrying load path all call this form.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Fields are bound by table name, and a table that is not present leaves its field as Nothing.
    ''' A table that is present under the name but is not the typed class makes the CType throw
    ''' InvalidCastException.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableRefOffsetsSource = CType(MyBase.Tables("RefOffsetsSource"),RefOffsetsSourceDataTable)
        ' With initTable True, each table that is present also rebinds its column fields. The
        ' binary load path passes False because its tables are already bound.
        If (initTable = true) Then
            ' The Nothing check keeps an absent table from stopping the rebinding of the tables
            ' after it.
            If (Not (Me.tableRefOffsetsSource) Is Nothing) Then
                Me.tableRefOffsetsSource.InitVars
            End If
        End If
        ' Each table is cast and rebound the same way, in the order InitClass adds them.
        Me.tableAdjustmentFactors = CType(MyBase.Tables("AdjustmentFactors"),AdjustmentFactorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdjustmentFactors) Is Nothing) Then
                Me.tableAdjustmentFactors.InitVars
            End If
        End If
        ' AdjustmentSource is rebound here. The relation field is refreshed only after all five
        ' tables.
        Me.tableAdjustmentSource = CType(MyBase.Tables("AdjustmentSource"),AdjustmentSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdjustmentSource) Is Nothing) Then
                Me.tableAdjustmentSource.InitVars
            End If
        End If
        ' The keyless AdjustmentFactorsTable is rebound the same way as the keyed tables.
        Me.tableAdjustmentFactorsTable = CType(MyBase.Tables("AdjustmentFactorsTable"),AdjustmentFactorsTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdjustmentFactorsTable) Is Nothing) Then
                Me.tableAdjustmentFactorsTable.InitVars
            End If
        End If
        ' RefStripsSource is the last table bound before the relation.
        Me.tableRefStripsSource = CType(MyBase.Tables("RefStripsSource"),RefStripsSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRefStripsSource) Is Nothing) Then
                Me.tableRefStripsSource.InitVars
            End If
        End If
        ' The relation is looked up by name and is Nothing when absent. AdjustmentSourceRow and
        ' GetAdjustmentFactorsRows look it up by name themselves rather than reading this field.
        Me.relationAdjustmentSourceAdjustmentFactors = Me.Relations("AdjustmentSourceAdjustmentFactors")
    End Sub
    
    ''' <summary>
    ''' Builds the fixed schema in three stages: the set-level settings, then the five tables, then
    ''' the relation between AdjustmentSource and AdjustmentFactors. The public constructor and
    ''' InitializeDerivedDataSet both call it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' DataSetName becomes the name of the root element when the set is written as XML.
        Me.DataSetName = "dsOffsets"
        ' An empty Prefix writes the set's elements without a namespace prefix.
        Me.Prefix = ""
        ' This namespace is published as the fixed value of the namespace attribute in every
        ' GetTypedTableSchema. It is also the namespace of the wildcard in GetTypedDataSetSchema,
        ' so changing it changes those published schemas.
        Me.Namespace = "http://tempuri.org/dsOffsets.xsd"
        ' With constraints on, the primary keys on the id columns reject duplicates when rows are
        ' added.
        Me.EnforceConstraints = true
        ' This restates the IncludeSchema default, so a set built here serializes its schema
        ' unless a caller changes the mode later.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The tables are added in this order, and InitVars rebinds them in the same order.
        Me.tableRefOffsetsSource = New RefOffsetsSourceDataTable
        MyBase.Tables.Add(Me.tableRefOffsetsSource)
        Me.tableAdjustmentFactors = New AdjustmentFactorsDataTable
        MyBase.Tables.Add(Me.tableAdjustmentFactors)
        ' AdjustmentSource and AdjustmentFactors must both be in the set before the relation below
        ' is built from their columns.
        Me.tableAdjustmentSource = New AdjustmentSourceDataTable
        MyBase.Tables.Add(Me.tableAdjustmentSource)
        Me.tableAdjustmentFactorsTable = New AdjustmentFactorsTableDataTable
        MyBase.Tables.Add(Me.tableAdjustmentFactorsTable)
        ' RefStripsSource is added last and has no part in the relation.
        Me.tableRefStripsSource = New RefStripsSourceDataTable
        MyBase.Tables.Add(Me.tableRefStripsSource)
        ' The last argument is False, so no ForeignKeyConstraint is created. An AdjustmentFactors
        ' row may carry an AdjustmentSourceID that matches no AdjustmentSource id, or none at all.
        ' Deleting a source row neither cascades to its factor rows nor is blocked by them.
        Me.relationAdjustmentSourceAdjustmentFactors = New Global.System.Data.DataRelation("AdjustmentSourceAdjustmentFactors", New Global.System.Data.DataColumn() {Me.tableAdjustmentSource.idColumn}, New Global.System.Data.DataColumn() {Me.tableAdjustmentFactors.AdjustmentSourceIDColumn}, false)
        ' The relation can only be added after both of its tables are in this set's Tables
        ' collection.
        Me.Relations.Add(Me.relationAdjustmentSourceAdjustmentFactors)
    End Sub
    
    ''' <summary>
    ''' Each of these returns False, so design-time code never persists the typed table properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRefOffsetsSource() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' This method pairs with the AdjustmentFactors property by name, following the ShouldSerialize
    ''' convention that designers look for.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAdjustmentFactors() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' This is the ShouldSerialize partner of the AdjustmentSource property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAdjustmentSource() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' This is the ShouldSerialize partner of the AdjustmentFactorsTable property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAdjustmentFactorsTable() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' This is the ShouldSerialize partner of the RefStripsSource property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRefStripsSource() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only removals trigger a rebind, and the rebind sets the field of a removed table or relation
    ''' to Nothing. A table added later under one of the five names is not picked up until InitVars
    ''' runs again.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Add and Refresh actions are ignored. On Remove, InitVars runs with initTable True, so
        ' the remaining tables also rebind their column fields.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' This supplies the schema for XML serialization of the whole set. The returned complex type
    ''' only accepts any element in the set's namespace, while the full table schema is placed in
    ''' xs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A complete instance is built only to read its namespace and its schema, and it is not
        ' kept afterwards.
        Dim ds As dsOffsets = New dsOffsets
        ' The complex type describes the set's element for XML serialization as a sequence that
        ' holds one wildcard element.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        ' The wildcard accepts elements only in the set's own namespace, which is the one
        ' InitClass assigned.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' GetSchemaSerializable returns the full schema of the new set, covering all five tables
        ' and the relation.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When the set has nothing under this namespace, the comparison is skipped and the schema
        ' is added straight away below.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 will hold this set's schema as bytes, and s2 will hold each candidate in turn.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The set's own schema is written once, outside the loop, and compared against
                ' every candidate.
                dsSchema.Write(s1)
                ' Only schemas already registered under the same target namespace are compared.
                ' Schemas in other namespaces cannot match.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                ' Candidates are tried one at a time. The first one judged equal ends the method
                ' early.
                Do While schemas.MoveNext
                    ' Schemas returns a non-generic collection, so each item arrives as Object and
                    ' is cast here.
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' One buffer is reused for every candidate. Truncating it first keeps bytes
                    ' from a longer, earlier schema out of this comparison.
                    s2.SetLength(0)
                    ' After Write, s2 holds the candidate's bytes, and its length is what the next
                    ' test compares.
                    schema.Write(s2)
                    ' Lengths are compared first, so only a candidate of exactly the same size
                    ' gets the byte-by-byte pass. Both positions are reset because Write left them
                    ' at the end.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The loop has no body; both reads happen in the condition, and AndAlso
                        ' skips them once s1 is at its end. It stops at the first unequal pair of
                        ' bytes or when s1 is used up.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' When the position of s1 has reached its length, the set is taken to
                        ' already hold this schema. The type is then returned without adding the
                        ' schema a second time.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' This block also runs on the early Return, so both buffers are closed on every
                ' path out of the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' This is reached when no registered schema matched, including when the set had none in
        ' this namespace.
        xs.Add(dsSchema)
        ' The same wildcard type is returned whether or not the schema was added to xs.
        Return type
    End Function
    
    ''' <summary>
    ''' There is one handler type per table. Each receives the typed row and the DataRowAction for
    ''' the change.
    ''' </summary>
    Public Delegate Sub RefOffsetsSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As RefOffsetsSourceRowChangeEvent)
    
    ''' <summary>
    ''' The handler shape for the four row events of the AdjustmentFactors table.
    ''' </summary>
    Public Delegate Sub AdjustmentFactorsRowChangeEventHandler(ByVal sender As Object, ByVal e As AdjustmentFactorsRowChangeEvent)
    
    ''' <summary>
    ''' The handler shape for the four row events of the AdjustmentSource table.
    ''' </summary>
    Public Delegate Sub AdjustmentSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As AdjustmentSourceRowChangeEvent)
    
    ''' <summary>
    ''' The handler shape for the four row events of the keyless AdjustmentFactorsTable.
    ''' </summary>
    Public Delegate Sub AdjustmentFactorsTableRowChangeEventHandler(ByVal sender As Object, ByVal e As AdjustmentFactorsTableRowChangeEvent)
    
    ''' <summary>
    ''' The handler shape for the four row events of the RefStripsSource table.
    ''' </summary>
    Public Delegate Sub RefStripsSourceRowChangeEventHandler(ByVal sender As Object, ByVal e As RefStripsSourceRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class RefOffsetsSourceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields are set by InitClass on construction, or by InitVars after a clone, a load
        ''' or a merge. Row properties read every value through these column objects.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The DateTime column is typed Date and may be DBNull.
        ''' </summary>
        Private columnDateTime As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ControlStripID is an Integer column that may be DBNull.
        ''' </summary>
        Private columnControlStripID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' VariantID is an Integer column that may be DBNull.
        ''' </summary>
        Private columnVariantID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Code is a String column with a 15-character limit.
        ''' </summary>
        Private columnCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ReverseInput is a Boolean column that may be DBNull.
        ''' </summary>
        Private columnReverseInput As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' TableName is set before InitClass. InitClass adds the six columns in the order that the
        ''' value array of AddRefOffsetsSourceRow relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RefOffsetsSource"
            ' BeginInit holds the table in initialization while the columns and the primary key
            ' are added, and EndInit closes it.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' This builds an empty typed table from a loaded plain table: only the name and the
        ''' settings are copied, and no columns or rows. The source table must belong to a DataSet,
        ''' because its DataSet settings are read below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The name must match the source exactly, because the set's Merge later pairs this
            ' empty table with the source's columns by name.
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source table
            ' overrides its DataSet. Otherwise the new table inherits them from the set it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names, not by reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied as they are, whether or not they differ from
            ' the set's values.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only sizes the initial row storage and puts no limit on how many
            ' rows the table can hold.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base restores the columns and rows, and InitVars then binds the typed column fields
        ''' to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns and rows from info. Only after it returns
            ' do the columns exist to be bound.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Row properties index by this column object, not by name, so they keep working if a
        ''' different column is renamed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes the DateTime column that the row's DateTime property reads and writes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes ControlStripID, column 2 in the ItemArray order of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlStripID
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes VariantID, column 3 in the ItemArray order of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VariantIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVariantID
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes the Code column, whose MaxLength of 15 is set at the end of InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes ReverseInput, the last column and the last slot of the value array.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReverseInputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReverseInput
            End Get
        End Property
        
        ''' <summary>
        ''' Rows.Count includes rows marked Deleted that have not been accepted yet, so it can
        ''' exceed the number of live rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' An index outside zero to Count minus one throws from the Rows indexer. No Nothing is
        ''' returned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RefOffsetsSourceRow
            Get
                Return CType(Me.Rows(index),RefOffsetsSourceRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised before a row change is committed, after the base RowChanging event. Handlers
        ''' receive the typed row and the action.
        ''' </summary>
        Public Event RefOffsetsSourceRowChanging As RefOffsetsSourceRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a row change has been applied, for example an Add or a Change.
        ''' </summary>
        Public Event RefOffsetsSourceRowChanged As RefOffsetsSourceRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a row is deleted, while the row still has its current values.
        ''' </summary>
        Public Event RefOffsetsSourceRowDeleting As RefOffsetsSourceRowChangeEventHandler
        
        ''' <summary>
        ''' By the time this is raised, the row is marked Deleted, or detached if it was never
        ''' accepted.
        ''' </summary>
        Public Event RefOffsetsSourceRowDeleted As RefOffsetsSourceRowChangeEventHandler
        
        ''' <summary>
        ''' The row must be a detached row from this table's NewRefOffsetsSourceRow. A row that is
        ''' already in a table is rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRefOffsetsSourceRow(ByVal row As RefOffsetsSourceRow)
            ' The ID drawn when the row was created is kept. A row whose ID is already in the
            ' table is rejected by the primary key.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' This creates, fills and adds a row in one call, and returns it already attached to the
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRefOffsetsSourceRow(ByVal DateTime As Date, ByVal ControlStripID As Integer, ByVal VariantID As Integer, ByVal Code As String, ByVal ReverseInput As Boolean) As RefOffsetsSourceRow
            ' NewRow builds a RefOffsetsSourceRow through NewRowFromBuilder and draws the next ID
            ' at once. For example, with rows 0 and 1 present and no rows discarded, this row gets
            ' ID 2.
            Dim rowRefOffsetsSourceRow As RefOffsetsSourceRow = CType(Me.NewRow,RefOffsetsSourceRow)
            ' Nothing in the first slot leaves ID to the auto-increment counter. The slots follow
            ' the column order of InitClass.
            Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, ControlStripID, VariantID, Code, ReverseInput}
            ' Values are checked as they are assigned, so a Code longer than 15 characters fails
            ' here, before the row is added.
            rowRefOffsetsSourceRow.ItemArray = columnValuesArray
            ' A duplicate ID raises ConstraintException here, because the table enforces its
            ' primary key.
            Me.Rows.Add(rowRefOffsetsSourceRow)
            ' The returned row is attached, so later changes through its properties raise this
            ' table's row events.
            Return rowRefOffsetsSourceRow
        End Function
        
        ''' <summary>
        ''' This returns Nothing when no row has the given ID. The lookup goes through the primary
        ''' key set in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As RefOffsetsSourceRow
            ' The key array has one element because the primary key has one column. For example,
            ' with only IDs 0 and 1 present, FindByID(2) returns Nothing.
            Return CType(Me.Rows.Find(New Object() {ID}),RefOffsetsSourceRow)
        End Function
        
        ''' <summary>
        ''' The enumerator yields rows typed as Object, so callers must cast them to
        ''' RefOffsetsSourceRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The clone is bound by InitVars, because the base Clone does not set the typed column
        ''' fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RefOffsetsSourceDataTable = CType(MyBase.Clone,RefOffsetsSourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base Clone and Copy call this, so their results are of this class and produce typed
        ''' rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RefOffsetsSourceDataTable
        End Function
        
        ''' <summary>
        ''' Columns are bound by name, and a missing column leaves its field Nothing. Any accessor
        ''' that uses that field then fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnControlStripID = MyBase.Columns("ControlStripID")
            Me.columnVariantID = MyBase.Columns("VariantID")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnReverseInput = MyBase.Columns("ReverseInput")
        End Sub
        
        ''' <summary>
        ''' Column order matters, because AddRefOffsetsSourceRow fills the row by position. Moving a
        ''' column here would shift values into the wrong columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' MappingType.Element writes each column as a child element of its row when the table
            ' is written as XML. ID is added first, so it sits at index 0 of every ItemArray.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            ' Column 1, DateTime, receives the first argument of AddRefOffsetsSourceRow.
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            ' Columns 2 and 3 are ControlStripID and VariantID, both Integer and both nullable.
            Me.columnControlStripID = New Global.System.Data.DataColumn("ControlStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripID)
            Me.columnVariantID = New Global.System.Data.DataColumn("VariantID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVariantID)
            ' Column 4, Code, is a String, and its length limit is set at the end of InitClass.
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            ' Column 5, ReverseInput, is Boolean and may be DBNull.
            Me.columnReverseInput = New Global.System.Data.DataColumn("ReverseInput", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReverseInput)
            ' True makes this unique constraint the primary key. FindByID depends on it, because
            ' Rows.Find requires a primary key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' With the default seed of 0 and step of 1, the first three rows get IDs 0, 1 and 2.
            Me.columnID.AutoIncrement = true
            ' ID can never be DBNull, which is why the ID getter of the row has no null handling.
            Me.columnID.AllowDBNull = false
            ' Marking the column Unique matches the primary key of Constraint1.
            Me.columnID.Unique = true
            ' A Code longer than 15 characters is rejected when it is set.
            Me.columnCode.MaxLength = 15
        End Sub
        
        ''' <summary>
        ''' The new row is detached until it is added. Each call draws the next ID from the counter,
        ''' so rows created but never added leave gaps in the sequence.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRefOffsetsSourceRow() As RefOffsetsSourceRow
            Return CType(Me.NewRow,RefOffsetsSourceRow)
        End Function
        
        ''' <summary>
        ''' This override makes NewRow produce typed rows, and every CType to RefOffsetsSourceRow in
        ''' this table relies on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The builder is passed to the typed row, which caches this table in its constructor.
            Return New RefOffsetsSourceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This reports RefOffsetsSourceRow to the base table as the class of its rows.
            Return GetType(RefOffsetsSourceRow)
        End Function
        
        ''' <summary>
        ''' The base call comes first, so plain RowChanged handlers run before the typed event.
        ''' RefOffsetsSourceRowChangedEvent is the hidden delegate field that Visual Basic creates
        ''' for the event, and it is Nothing when nobody has subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RefOffsetsSourceRowChangedEvent) Is Nothing) Then
                ' A new argument object is made for each raise and carries e.Row cast to the typed
                ' row.
                RaiseEvent RefOffsetsSourceRowChanged(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a change is applied. Like the other overrides, it runs the base first and
        ''' raises the typed event only when a handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RefOffsetsSourceRowChangingEvent) Is Nothing) Then
                ' Changing is raised before the row is updated, so an exception thrown by a
                ' handler stops the change.
                RaiseEvent RefOffsetsSourceRowChanging(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base OnRowDeleted runs first, so plain RowDeleted handlers run before the typed
            ' ones.
            MyBase.OnRowDeleted(e)
            If (Not (Me.RefOffsetsSourceRowDeletedEvent) Is Nothing) Then
                RaiseEvent RefOffsetsSourceRowDeleted(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Deleting runs while the row still has its current values, so handlers can read them
            ' here.
            MyBase.OnRowDeleting(e)
            If (Not (Me.RefOffsetsSourceRowDeletingEvent) Is Nothing) Then
                RaiseEvent RefOffsetsSourceRowDeleting(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out at once rather than marking it Deleted. No deleted row is
        ''' therefore kept for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRefOffsetsSourceRow(ByVal row As RefOffsetsSourceRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' This supplies the XML schema when the table is serialized on its own. It also adds the
        ''' whole data set schema to xs unless an equal schema is already registered there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The type built here stands for the table when it is serialized alone: a run of
            ' schema elements, then one diffgram element, plus two fixed attributes.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A full dsOffsets is built on every call, only to read its namespace and its schema.
            Dim ds As dsOffsets = New dsOffsets
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' Any number of elements from the XML Schema namespace, including none, may come
            ' first. Lax processing validates them only where a declaration is found.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how an unbounded maxOccurs is expressed on a schema particle.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' Exactly one element from the diffgram namespace must follow, because MinOccurs is 1
            ' and MaxOccurs keeps its default of 1.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes are fixed. A document may only carry the set's namespace and the
            ' class name of this table in them.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' The fixed namespace comes from the set built above, so it follows the Namespace set
            ' in the set's InitClass.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' tableTypeName must carry the class name exactly as written here.
            attribute2.FixedValue = "RefOffsetsSourceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema placed in xs is the whole set's schema, not a schema for this table
            ' alone.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Comparison happens only when xs already holds something under the set's namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The set's schema is serialized once into s1 and reused against each
                    ' candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Emptying s2 makes its length depend on the current candidate alone.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' For example, an 800-byte set schema against a 790-byte candidate skips
                        ' straight to the next candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' For example, with both lengths at 800 and the first difference at
                            ' index 39, reading stops with s1 at position 40. That is not 800, so
                            ' the search moves on.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 ends the method without adding the schema a
                            ' second time.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        ' The Finally also covers the Return inside the loop, so both streams are
                        ' closed either way.
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs had nothing under this namespace or when no candidate passed the
            ' comparison.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class AdjustmentFactorsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' AdjustmentFactors holds one row per density step of an adjustment set. Its
        ''' AdjustmentSourceID points at AdjustmentSource.id through the relation defined on the
        ''' set.
        ''' </summary>
        Private columnid As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Step is stored as a Short, and the row exposes it under the name _Step.
        ''' </summary>
        Private columnStep As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Density is a Short column, and values outside the Short range cannot be stored in it.
        ''' </summary>
        Private columnDensity As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Red, Green and Blue are nullable Short columns, in that order after Density.
        ''' </summary>
        Private columnRed As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Green is column 4 in ItemArray order.
        ''' </summary>
        Private columnGreen As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Blue is column 5, the last value before AdjustmentSourceID.
        ''' </summary>
        Private columnBlue As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This column holds the parent AdjustmentSource id, or DBNull for a factor row with no
        ''' parent. It is the child column of the set's relation.
        ''' </summary>
        Private columnAdjustmentSourceID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' The name must stay AdjustmentFactors, because the set's InitVars finds this table by
            ' that name.
            MyBase.New
            Me.TableName = "AdjustmentFactors"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive is copied only when the source differs from its own set.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' A source whose locale name differs from its set's keeps that locale in the new
            ' table.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without any comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' InitVars runs after the base has restored the columns from info.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The column is named id in lowercase, unlike ID in the two Ref tables. The set's relation
        ''' is built on AdjustmentSource's id column, not on this one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes the Step column that the row reads through _Step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStep
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Density, column 2 in ItemArray order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Red, column 3 in ItemArray order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRed
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Green, column 4 in ItemArray order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GreenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreen
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Blue, column 5 in ItemArray order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BlueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBlue
            End Get
        End Property
        
        ''' <summary>
        ''' This is the child column that the set's relation is built on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdjustmentSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustmentSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including Deleted rows that have not been
                ' accepted yet.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AdjustmentFactorsRow
            Get
                ' An index out of range throws. A row of this table always casts, because
                ' NewRowFromBuilder creates typed rows.
                Return CType(Me.Rows(index),AdjustmentFactorsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events mirror the base RowChanging, RowChanged, RowDeleting and
        ''' RowDeleted events.
        ''' </summary>
        Public Event AdjustmentFactorsRowChanging As AdjustmentFactorsRowChangeEventHandler
        
        Public Event AdjustmentFactorsRowChanged As AdjustmentFactorsRowChangeEventHandler
        
        Public Event AdjustmentFactorsRowDeleting As AdjustmentFactorsRowChangeEventHandler
        
        Public Event AdjustmentFactorsRowDeleted As AdjustmentFactorsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAdjustmentFactorsRow(ByVal row As AdjustmentFactorsRow)
            ' The row must come from this table's NewAdjustmentFactorsRow and must not be in a
            ' table yet.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The parent row is optional. Passing Nothing leaves AdjustmentSourceID DBNull, and that
        ''' factor row then has no parent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAdjustmentFactorsRow(ByVal _Step As Short, ByVal Density As Short, ByVal Red As Short, ByVal Green As Short, ByVal Blue As Short, ByVal parentAdjustmentSourceRowByAdjustmentSourceAdjustmentFactors As AdjustmentSourceRow) As AdjustmentFactorsRow
            ' NewRow draws the next id. For example, after ids 0, 1 and 2 with none discarded,
            ' this row gets 3.
            Dim rowAdjustmentFactorsRow As AdjustmentFactorsRow = CType(Me.NewRow,AdjustmentFactorsRow)
            ' Nothing in the first slot leaves id to the counter. The last slot is filled from the
            ' parent below when one is given.
            Dim columnValuesArray() As Object = New Object() {Nothing, _Step, Density, Red, Green, Blue, Nothing}
            ' For example, a parent whose id is 5 puts 5 in slot 6, and the factor row then
            ' appears in that parent's GetAdjustmentFactorsRows.
            If (Not (parentAdjustmentSourceRowByAdjustmentSourceAdjustmentFactors) Is Nothing) Then
                ' Index 0 of the parent row is its id column, because id is the first column added
                ' in AdjustmentSourceDataTable.InitClass. Reordering those columns would copy a
                ' different value here.
                columnValuesArray(6) = parentAdjustmentSourceRowByAdjustmentSourceAdjustmentFactors(0)
            End If
            ' The five Short arguments go into Short columns, so no narrowing happens when they
            ' are assigned.
            rowAdjustmentFactorsRow.ItemArray = columnValuesArray
            ' No foreign key exists, so the add succeeds even when slot 6 names an id that
            ' AdjustmentSource does not hold.
            Me.Rows.Add(rowAdjustmentFactorsRow)
            Return rowAdjustmentFactorsRow
        End Function
        
        ''' <summary>
        ''' This returns Nothing when no row has the given id.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Integer) As AdjustmentFactorsRow
            ' The lookup uses the primary key on id set in InitClass. For example, with ids 0, 1
            ' and 2 present, FindByid(3) returns Nothing.
            Return CType(Me.Rows.Find(New Object() {id}),AdjustmentFactorsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields every row in the collection as Object, so callers cast each one to
            ' AdjustmentFactorsRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone calls CreateInstance, so the copy is an AdjustmentFactorsDataTable,
            ' and InitVars then binds its columns.
            Dim cln As AdjustmentFactorsDataTable = CType(MyBase.Clone,AdjustmentFactorsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class keeps Clone and Copy producing typed tables.
            Return New AdjustmentFactorsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' The names must match those used in InitClass, including the lowercase id.
            Me.columnid = MyBase.Columns("id")
            Me.columnStep = MyBase.Columns("Step")
            Me.columnDensity = MyBase.Columns("Density")
            Me.columnRed = MyBase.Columns("Red")
            Me.columnGreen = MyBase.Columns("Green")
            Me.columnBlue = MyBase.Columns("Blue")
            ' AdjustmentSourceID is bound last, matching its position in InitClass.
            Me.columnAdjustmentSourceID = MyBase.Columns("AdjustmentSourceID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' id is column 0, and AddAdjustmentFactorsRow leaves slot 0 Nothing so that the
            ' counter fills it.
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            ' Step, Density, Red, Green and Blue are Short columns. Values outside -32768 to 32767
            ' cannot be stored in them.
            Me.columnStep = New Global.System.Data.DataColumn("Step", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            ' These entries record the member names used for the Step column. Step is a Visual
            ' Basic keyword, and the row property is named _Step.
            Me.columnStep.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "StepColumn")
            Me.columnStep.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnStep")
            Me.columnStep.ExtendedProperties.Add("Generator_UserColumnName", "Step")
            MyBase.Columns.Add(Me.columnStep)
            Me.columnDensity = New Global.System.Data.DataColumn("Density", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity)
            Me.columnRed = New Global.System.Data.DataColumn("Red", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRed)
            Me.columnGreen = New Global.System.Data.DataColumn("Green", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreen)
            Me.columnBlue = New Global.System.Data.DataColumn("Blue", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlue)
            ' AdjustmentSourceID allows DBNull and has no foreign key behind it, as the relation
            ' is built without constraints.
            Me.columnAdjustmentSourceID = New Global.System.Data.DataColumn("AdjustmentSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustmentSourceID)
            ' Constraint1 makes id the primary key, which FindByid needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            ' The id sequence starts at 0 and steps by 1, the same as in RefOffsetsSource.
            Me.columnid.AutoIncrement = true
            ' Because id can never be DBNull, the row's id getter casts without a Try block.
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAdjustmentFactorsRow() As AdjustmentFactorsRow
            ' The returned row is detached and already has its id. Add it with
            ' AddAdjustmentFactorsRow.
            Return CType(Me.NewRow,AdjustmentFactorsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates is an AdjustmentFactorsRow, and the casts in this class
            ' rely on it.
            Return New AdjustmentFactorsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This reports AdjustmentFactorsRow to the base table as the class of its rows.
            Return GetType(AdjustmentFactorsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AdjustmentFactorsRowChangedEvent) Is Nothing) Then
                ' The typed event is skipped when no handler is attached, so no argument object is
                ' created in that case.
                RaiseEvent AdjustmentFactorsRowChanged(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AdjustmentFactorsRowChangingEvent) Is Nothing) Then
                ' Changing fires before the change is applied, so an exception here stops it.
                RaiseEvent AdjustmentFactorsRowChanging(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AdjustmentFactorsRowDeletedEvent) Is Nothing) Then
                ' The row passed here is already marked Deleted or detached.
                RaiseEvent AdjustmentFactorsRowDeleted(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AdjustmentFactorsRowDeletingEvent) Is Nothing) Then
                ' Deleting fires while the row still has its current values.
                RaiseEvent AdjustmentFactorsRowDeleting(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAdjustmentFactorsRow(ByVal row As AdjustmentFactorsRow)
            ' The row leaves the collection at once, and a parent row simply stops listing it
            ' among its children.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the XML type for AdjustmentFactorsDataTable on its own. It has the same shape
            ' as for the other tables, apart from the tableTypeName value.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new dsOffsets is built on each call, and only its Namespace and its schema are
            ' used.
            Dim ds As dsOffsets = New dsOffsets
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName here names AdjustmentFactorsDataTable.
            attribute2.FixedValue = "AdjustmentFactorsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema added is the whole set's, so asking for any one table's schema registers
            ' all five tables.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When nothing in xs uses this namespace, this is skipped and the schema is added at
            ' once.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 limits each comparison to one candidate's bytes.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' For example, an 800-byte set schema against an 800-byte candidate goes
                        ' on to the byte comparison.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Each pass reads one byte from each stream, and a mismatch ends the
                            ' loop with s1 short of its end.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When s1 has reached its end, the candidate counts as already
                            ' present.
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
            ' Added when no candidate matched or when none existed.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class AdjustmentSourceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' AdjustmentSource holds one row per named adjustment set. Its id is the parent key that
        ''' AdjustmentFactors rows refer to.
        ''' </summary>
        Private columnid As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' DateTime is a Date column and may be DBNull.
        ''' </summary>
        Private columnDateTime As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ControlStripID is an Integer column and may be DBNull.
        ''' </summary>
        Private columnControlStripID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' AdjustName is required and holds at most 50 characters.
        ''' </summary>
        Private columnAdjustName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Description is optional and holds at most 100 characters.
        ''' </summary>
        Private columnDescription As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The set's InitVars and its load paths look this table up by this name.
            Me.TableName = "AdjustmentSource"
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
            ' InitVars binds the five column fields once the base has restored them from info.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' This is the parent column of the set's relation, and factor rows store its values in
        ''' AdjustmentSourceID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes the DateTime column, column 1 in ItemArray order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes ControlStripID, column 2 in ItemArray order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlStripID
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes the one column other than id that must always hold a value. Its limit is 50
        ''' characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdjustNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustName
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes the optional text column, limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' The count includes Deleted rows that have not been accepted yet.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AdjustmentSourceRow
            Get
                ' An index out of range throws, and every row casts to AdjustmentSourceRow.
                Return CType(Me.Rows(index),AdjustmentSourceRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events mirror the base row events for this table.
        ''' </summary>
        Public Event AdjustmentSourceRowChanging As AdjustmentSourceRowChangeEventHandler
        
        Public Event AdjustmentSourceRowChanged As AdjustmentSourceRowChangeEventHandler
        
        Public Event AdjustmentSourceRowDeleting As AdjustmentSourceRowChangeEventHandler
        
        Public Event AdjustmentSourceRowDeleted As AdjustmentSourceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAdjustmentSourceRow(ByVal row As AdjustmentSourceRow)
            ' The row must be new from NewAdjustmentSourceRow and must carry an AdjustName, or the
            ' add fails.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' AdjustName may not be Nothing here. The column disallows DBNull, and the add then raises
        ''' a null-value error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAdjustmentSourceRow(ByVal DateTime As Date, ByVal ControlStripID As Integer, ByVal AdjustName As String, ByVal Description As String) As AdjustmentSourceRow
            ' NewRow draws the next id, which is the value that child factor rows will store.
            Dim rowAdjustmentSourceRow As AdjustmentSourceRow = CType(Me.NewRow,AdjustmentSourceRow)
            ' The slots follow the column order of InitClass: id, DateTime, ControlStripID,
            ' AdjustName, Description.
            Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, ControlStripID, AdjustName, Description}
            ' An AdjustName over 50 characters or a Description over 100 characters fails when
            ' assigned here.
            rowAdjustmentSourceRow.ItemArray = columnValuesArray
            ' Once the row is added, GetAdjustmentFactorsRows finds any factor rows that already
            ' hold its id.
            Me.Rows.Add(rowAdjustmentSourceRow)
            Return rowAdjustmentSourceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Integer) As AdjustmentSourceRow
            ' For example, after two sources get ids 0 and 1, FindByid(1) returns the second one.
            Return CType(Me.Rows.Find(New Object() {id}),AdjustmentSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields each row as Object, so callers cast each one to AdjustmentSourceRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The copy has the same schema but is not part of any set, so it has no relation to
            ' AdjustmentFactors.
            Dim cln As AdjustmentSourceDataTable = CType(MyBase.Clone,AdjustmentSourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class keeps Clone and Copy producing AdjustmentSourceDataTable
            ' instances.
            Return New AdjustmentSourceDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' The names must match InitClass exactly, including the lowercase id.
            Me.columnid = MyBase.Columns("id")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnControlStripID = MyBase.Columns("ControlStripID")
            Me.columnAdjustName = MyBase.Columns("AdjustName")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' id is column 0, which AddAdjustmentFactorsRow reads as index 0 when it copies a
            ' parent's key.
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            Me.columnControlStripID = New Global.System.Data.DataColumn("ControlStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripID)
            ' AdjustName is column 3 in ItemArray order.
            Me.columnAdjustName = New Global.System.Data.DataColumn("AdjustName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            ' This makes id the primary key that FindByid uses.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            ' The id sequence starts at 0 and steps by 1. Each new id is what the related
            ' AdjustmentFactors rows store in AdjustmentSourceID.
            Me.columnid.AutoIncrement = true
            ' Because id can never be DBNull, the row's id getter needs no Try block.
            Me.columnid.AllowDBNull = false
            ' Marking the column Unique matches the primary key of Constraint1.
            Me.columnid.Unique = true
            ' AdjustName is the only column besides id that must always have a value, which is why
            ' its row getter has no DBNull handling.
            Me.columnAdjustName.AllowDBNull = false
            ' Names are limited to 50 characters and descriptions to 100 characters. Longer values
            ' are rejected when set.
            Me.columnAdjustName.MaxLength = 50
            Me.columnDescription.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAdjustmentSourceRow() As AdjustmentSourceRow
            ' The row comes back detached, with its id already drawn and AdjustName still empty.
            Return CType(Me.NewRow,AdjustmentSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row of this table is an AdjustmentSourceRow, so the casts in this class hold.
            Return New AdjustmentSourceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This reports AdjustmentSourceRow to the base table as the class of its rows.
            Return GetType(AdjustmentSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AdjustmentSourceRowChangedEvent) Is Nothing) Then
                ' The typed event follows the base event and is raised only when a handler is
                ' attached.
                RaiseEvent AdjustmentSourceRowChanged(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AdjustmentSourceRowChangingEvent) Is Nothing) Then
                ' Changing fires before the change is applied, so an exception thrown here stops
                ' it.
                RaiseEvent AdjustmentSourceRowChanging(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AdjustmentSourceRowDeletedEvent) Is Nothing) Then
                ' The row passed here is already marked Deleted or detached.
                RaiseEvent AdjustmentSourceRowDeleted(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AdjustmentSourceRowDeletingEvent) Is Nothing) Then
                ' Deleting fires while the row still has its current values.
                RaiseEvent AdjustmentSourceRowDeleting(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAdjustmentSourceRow(ByVal row As AdjustmentSourceRow)
            ' Removing a source leaves its factor rows in place with their AdjustmentSourceID
            ' unchanged, because the relation has no constraint to cascade through.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new dsOffsets is built on each call, only to read its namespace and its schema.
            Dim ds As dsOffsets = New dsOffsets
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName here names AdjustmentSourceDataTable.
            attribute2.FixedValue = "AdjustmentSourceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The whole set's schema is what gets compared and added.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The byte comparison runs only when xs already has schemas under the set's namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The set's schema is written once and then compared with each candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared so that its length reflects only the current candidate.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A candidate of a different length is passed over without reading any
                        ' bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Bytes are read in pairs until they differ or s1 runs out.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 returns early, and the schema is not added
                            ' again.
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
            ' Added when no candidate matched or when none existed.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class AdjustmentFactorsTableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' This table has no key column and no constraints. Duplicate rows are accepted, any column
        ''' may be DBNull, and no Find method exists.
        ''' </summary>
        Private columnDensity As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Red, Green and Blue follow Density in column order, which AddAdjustmentFactorsTableRow
        ''' relies on.
        ''' </summary>
        Private columnRed As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Green is column 2 of this table.
        ''' </summary>
        Private columnGreen As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Blue is column 3, the last column of this table.
        ''' </summary>
        Private columnBlue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The set's InitVars finds this table by this name.
            Me.TableName = "AdjustmentFactorsTable"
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
            ' InitVars binds the four column fields after the base has restored them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Density is column 0 here, because no key column comes before it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Red, column 1 of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRed
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Green, column 2 of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GreenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreen
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Blue, column 3 of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BlueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBlue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' The count includes Deleted rows that have not been accepted yet.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AdjustmentFactorsTableRow
            Get
                ' An index out of range throws, and every row casts to AdjustmentFactorsTableRow.
                Return CType(Me.Rows(index),AdjustmentFactorsTableRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events mirror the base row events for this table.
        ''' </summary>
        Public Event AdjustmentFactorsTableRowChanging As AdjustmentFactorsTableRowChangeEventHandler
        
        Public Event AdjustmentFactorsTableRowChanged As AdjustmentFactorsTableRowChangeEventHandler
        
        Public Event AdjustmentFactorsTableRowDeleting As AdjustmentFactorsTableRowChangeEventHandler
        
        Public Event AdjustmentFactorsTableRowDeleted As AdjustmentFactorsTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAdjustmentFactorsTableRow(ByVal row As AdjustmentFactorsTableRow)
            ' The row must be new from NewAdjustmentFactorsTableRow and must not be in a table
            ' yet.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' All four values are stored as given, because there is no auto-increment column to skip.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAdjustmentFactorsTableRow(ByVal Density As Short, ByVal Red As Short, ByVal Green As Short, ByVal Blue As Short) As AdjustmentFactorsTableRow
            ' NewRow draws no id here, because the table has no auto-increment column.
            Dim rowAdjustmentFactorsTableRow As AdjustmentFactorsTableRow = CType(Me.NewRow,AdjustmentFactorsTableRow)
            ' For example, the arguments 10, 200, 180 and 150 fill Density, Red, Green and Blue in
            ' that order.
            Dim columnValuesArray() As Object = New Object() {Density, Red, Green, Blue}
            rowAdjustmentFactorsTableRow.ItemArray = columnValuesArray
            ' No key or unique check runs, so the same values can be added as many times as
            ' wanted.
            Me.Rows.Add(rowAdjustmentFactorsTableRow)
            Return rowAdjustmentFactorsTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields each row as Object, so callers cast each one to AdjustmentFactorsTableRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone goes through CreateInstance, and InitVars binds the copy's four
            ' columns.
            Dim cln As AdjustmentFactorsTableDataTable = CType(MyBase.Clone,AdjustmentFactorsTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class keeps Clone and Copy producing typed tables.
            Return New AdjustmentFactorsTableDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' The names must match those used in InitClass.
            Me.columnDensity = MyBase.Columns("Density")
            Me.columnRed = MyBase.Columns("Red")
            Me.columnGreen = MyBase.Columns("Green")
            Me.columnBlue = MyBase.Columns("Blue")
        End Sub
        
        ''' <summary>
        ''' No constraint or length limit is set here. The columns are plain nullable Short values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Density is added first, so it takes slot 0 of the value array.
            Me.columnDensity = New Global.System.Data.DataColumn("Density", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity)
            Me.columnRed = New Global.System.Data.DataColumn("Red", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRed)
            Me.columnGreen = New Global.System.Data.DataColumn("Green", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreen)
            Me.columnBlue = New Global.System.Data.DataColumn("Blue", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlue)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAdjustmentFactorsTableRow() As AdjustmentFactorsTableRow
            ' The returned row is detached and has all four values DBNull until they are set.
            Return CType(Me.NewRow,AdjustmentFactorsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row of this table is an AdjustmentFactorsTableRow, so the casts in this class
            ' hold.
            Return New AdjustmentFactorsTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This reports AdjustmentFactorsTableRow to the base table as the class of its rows.
            Return GetType(AdjustmentFactorsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AdjustmentFactorsTableRowChangedEvent) Is Nothing) Then
                ' The typed event follows the base event and is raised only when a handler is
                ' attached.
                RaiseEvent AdjustmentFactorsTableRowChanged(Me, New AdjustmentFactorsTableRowChangeEvent(CType(e.Row,AdjustmentFactorsTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AdjustmentFactorsTableRowChangingEvent) Is Nothing) Then
                ' Changing fires before the change is applied, so an exception thrown here stops
                ' it.
                RaiseEvent AdjustmentFactorsTableRowChanging(Me, New AdjustmentFactorsTableRowChangeEvent(CType(e.Row,AdjustmentFactorsTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AdjustmentFactorsTableRowDeletedEvent) Is Nothing) Then
                ' The row passed here is already marked Deleted or detached.
                RaiseEvent AdjustmentFactorsTableRowDeleted(Me, New AdjustmentFactorsTableRowChangeEvent(CType(e.Row,AdjustmentFactorsTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AdjustmentFactorsTableRowDeletingEvent) Is Nothing) Then
                ' Deleting fires while the row still has its current values.
                RaiseEvent AdjustmentFactorsTableRowDeleting(Me, New AdjustmentFactorsTableRowChangeEvent(CType(e.Row,AdjustmentFactorsTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAdjustmentFactorsTableRow(ByVal row As AdjustmentFactorsTableRow)
            ' With no key to find it by, the row to remove has to be the exact object, for example
            ' one taken from the indexer or from enumeration.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new dsOffsets is built on each call, only to read its namespace and its schema.
            Dim ds As dsOffsets = New dsOffsets
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName here names AdjustmentFactorsTableDataTable.
            attribute2.FixedValue = "AdjustmentFactorsTableDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The whole set's schema is what gets compared and added.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The comparison is skipped when xs has no schemas under the set's namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The set's schema is written once and then compared with each candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared so that its length reflects only the current candidate.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A candidate of a different length is passed over without reading any
                        ' bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Bytes are read in pairs until they differ or s1 runs out.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 returns early, and the schema is not added
                            ' again.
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
            ' Added when no candidate matched or when none existed.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class RefStripsSourceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' RefStripsSource has its own ID sequence that runs downward. Its Code has the same
        ''' 15-character limit as in RefOffsetsSource.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' DateTime is a Date column and may be DBNull.
        ''' </summary>
        Private columnDateTime As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Code is column 2 of this table, with the same 15-character limit as in RefOffsetsSource.
        ''' </summary>
        Private columnCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ControlStripID is column 3 here, after Code.
        ''' </summary>
        Private columnControlStripID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' DensitometerID is an Integer column and may be DBNull.
        ''' </summary>
        Private columnDensitometerID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Average is a Boolean column and may be DBNull.
        ''' </summary>
        Private columnAverage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The set's InitVars finds this table by this name.
            Me.TableName = "RefStripsSource"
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
            ' InitVars binds the six column fields after the base has restored them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Its values run -1, -2, -3 and so on, as InitClass sets the seed and the step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes DateTime, column 1 of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Code, column 2 of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes ControlStripID, column 3 of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlStripID
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes DensitometerID, column 4 of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DensitometerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensitometerID
            End Get
        End Property
        
        ''' <summary>
        ''' This exposes Average, the last column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AverageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' The count includes Deleted rows that have not been accepted yet.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RefStripsSourceRow
            Get
                ' An index out of range throws, and every row casts to RefStripsSourceRow.
                Return CType(Me.Rows(index),RefStripsSourceRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events mirror the base row events for this table.
        ''' </summary>
        Public Event RefStripsSourceRowChanging As RefStripsSourceRowChangeEventHandler
        
        Public Event RefStripsSourceRowChanged As RefStripsSourceRowChangeEventHandler
        
        Public Event RefStripsSourceRowDeleting As RefStripsSourceRowChangeEventHandler
        
        Public Event RefStripsSourceRowDeleted As RefStripsSourceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRefStripsSourceRow(ByVal row As RefStripsSourceRow)
            ' The ID drawn by NewRefStripsSourceRow is kept, and a duplicate ID is rejected by the
            ' primary key.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The parameter order is not the same as in AddRefOffsetsSourceRow: Code comes before
        ''' ControlStripID, matching the column order of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRefStripsSourceRow(ByVal DateTime As Date, ByVal Code As String, ByVal ControlStripID As Integer, ByVal DensitometerID As Integer, ByVal Average As Boolean) As RefStripsSourceRow
            ' NewRow draws the next ID from the downward counter. For example, after -1 and -2
            ' with none discarded, this row gets -3.
            Dim rowRefStripsSourceRow As RefStripsSourceRow = CType(Me.NewRow,RefStripsSourceRow)
            ' The slot order is ID, DateTime, Code, ControlStripID, DensitometerID, Average.
            Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, Code, ControlStripID, DensitometerID, Average}
            rowRefStripsSourceRow.ItemArray = columnValuesArray
            ' A Code longer than 15 characters would already have failed on the ItemArray
            ' assignment above.
            Me.Rows.Add(rowRefStripsSourceRow)
            Return rowRefStripsSourceRow
        End Function
        
        ''' <summary>
        ''' This returns Nothing when no row has the given ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As RefStripsSourceRow
            ' IDs here are negative, so FindByID(-1) looks up the first ID the counter hands out,
            ' and FindByID(1) never finds a counter-assigned row.
            Return CType(Me.Rows.Find(New Object() {ID}),RefStripsSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields each row as Object, so callers cast each one to RefStripsSourceRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone goes through CreateInstance, and InitVars binds the copy's six
            ' columns.
            Dim cln As RefStripsSourceDataTable = CType(MyBase.Clone,RefStripsSourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class keeps Clone and Copy producing typed tables.
            Return New RefStripsSourceDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' The names must match InitClass, and the order follows its column order.
            Me.columnID = MyBase.Columns("ID")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnControlStripID = MyBase.Columns("ControlStripID")
            Me.columnDensitometerID = MyBase.Columns("DensitometerID")
            Me.columnAverage = MyBase.Columns("Average")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' ID is column 0 and gets the Nothing slot in AddRefStripsSourceRow.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            ' Code is column 2 here, not column 4 as in RefOffsetsSource.
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnControlStripID = New Global.System.Data.DataColumn("ControlStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripID)
            ' DensitometerID is column 4 in ItemArray order.
            Me.columnDensitometerID = New Global.System.Data.DataColumn("DensitometerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensitometerID)
            ' Average is column 5, the last slot of the value array.
            Me.columnAverage = New Global.System.Data.DataColumn("Average", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverage)
            ' Constraint1 makes ID the primary key that FindByID needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' AutoIncrement makes NewRow supply each ID, using the seed and the step set below.
            Me.columnID.AutoIncrement = true
            ' With seed -1 and step -1, the first three rows get IDs -1, -2 and -3. This counter
            ' never meets the 0, 1, 2 sequence of the other tables.
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            ' ID can never be DBNull, so the row's ID getter needs no Try block.
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' A Code longer than 15 characters is rejected when it is set.
            Me.columnCode.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRefStripsSourceRow() As RefStripsSourceRow
            ' Each call moves the counter one step further down, even if the row is never added.
            Return CType(Me.NewRow,RefStripsSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row of this table is a RefStripsSourceRow, so the casts in this class hold.
            Return New RefStripsSourceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This reports RefStripsSourceRow to the base table as the class of its rows.
            Return GetType(RefStripsSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RefStripsSourceRowChangedEvent) Is Nothing) Then
                ' The typed event follows the base event and is raised only when a handler is
                ' attached.
                RaiseEvent RefStripsSourceRowChanged(Me, New RefStripsSourceRowChangeEvent(CType(e.Row,RefStripsSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RefStripsSourceRowChangingEvent) Is Nothing) Then
                ' Changing fires before the change is applied, so an exception thrown here stops
                ' it.
                RaiseEvent RefStripsSourceRowChanging(Me, New RefStripsSourceRowChangeEvent(CType(e.Row,RefStripsSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RefStripsSourceRowDeletedEvent) Is Nothing) Then
                ' The row passed here is already marked Deleted or detached.
                RaiseEvent RefStripsSourceRowDeleted(Me, New RefStripsSourceRowChangeEvent(CType(e.Row,RefStripsSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RefStripsSourceRowDeletingEvent) Is Nothing) Then
                ' Deleting fires while the row still has its current values.
                RaiseEvent RefStripsSourceRowDeleting(Me, New RefStripsSourceRowChangeEvent(CType(e.Row,RefStripsSourceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRefStripsSourceRow(ByVal row As RefStripsSourceRow)
            ' The row leaves the collection at once rather than staying behind marked Deleted.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new dsOffsets is built on each call, only to read its namespace and its schema.
            Dim ds As dsOffsets = New dsOffsets
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName here names RefStripsSourceDataTable.
            attribute2.FixedValue = "RefStripsSourceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The whole set's schema is what gets compared and added.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The comparison is skipped when xs has no schemas under the set's namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The set's schema is written once and then compared with each candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared so that its length reflects only the current candidate.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A candidate of a different length is passed over without reading any
                        ' bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Bytes are read in pairs until they differ or s1 runs out.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 returns early, and the schema is not added
                            ' again.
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
            ' Added when no candidate matched or when none existed.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RefOffsetsSourceRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Each row keeps its typed table so that the column fields can be reached without casting
        ''' on every access.
        ''' </summary>
        Private tableRefOffsetsSource As RefOffsetsSourceDataTable
        
        ''' <summary>
        ''' The builder comes from the table's NewRowFromBuilder. After the base constructor runs,
        ''' Me.Table is that table, so the cast below succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The table is cached once per row, and every property reaches its column through it.
            Me.tableRefOffsetsSource = CType(Me.Table,RefOffsetsSourceDataTable)
        End Sub
        
        ''' <summary>
        ''' ID has no DBNull handling because the column disallows DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' There is no Try block, because ID always holds a value.
                Return CType(Me(Me.tableRefOffsetsSource.IDColumn),Integer)
            End Get
            Set
                ' Once the row is in the table, setting an ID that another row already holds fails
                ' against the primary key.
                Me(Me.tableRefOffsetsSource.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                ' Reading a DBNull value makes the cast throw InvalidCastException. That exception
                ' is wrapped in a StrongTypingException, so callers should check IsDateTimeNull
                ' before reading.
                Try 
                    ' A DBNull value makes this cast throw, and the Catch below turns that into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableRefOffsetsSource.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'RefOffsetsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a Date stores it. To clear the value, use SetDateTimeNull instead.
                Me(Me.tableRefOffsetsSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Try 
                    ' A DBNull ControlStripID makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableRefOffsetsSource.ControlStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripID' in table 'RefOffsetsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Any Integer is accepted, because the column has no range or key rule.
                Me(Me.tableRefOffsetsSource.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VariantID() As Integer
            Get
                Try 
                    ' A DBNull VariantID makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableRefOffsetsSource.VariantIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VariantID' in table 'RefOffsetsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Any Integer is accepted, because the column has no range or key rule.
                Me(Me.tableRefOffsetsSource.VariantIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Code getter and setter: a value longer than 15 characters is rejected by the column's
        ''' MaxLength when it is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    ' The String cast throws on DBNull, so an unset Code cannot be read back as an
                    ' empty string.
                    Return CType(Me(Me.tableRefOffsetsSource.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'RefOffsetsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRefOffsetsSource.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReverseInput() As Boolean
            Get
                Try 
                    ' A DBNull ReverseInput makes this cast throw rather than reading as False.
                    Return CType(Me(Me.tableRefOffsetsSource.ReverseInputColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReverseInput' in table 'RefOffsetsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' True and False are both stored as given. Only SetReverseInputNull clears the
                ' value.
                Me(Me.tableRefOffsetsSource.ReverseInputColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each Is…Null method pairs with a getter that throws on DBNull, and each Set…Null method
        ''' is the only typed way to clear a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeNull() As Boolean
            ' IsNull checks the row's current value for DBNull.
            Return Me.IsNull(Me.tableRefOffsetsSource.DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeNull()
            ' Convert.DBNull is DBNull.Value. After this, the DateTime getter throws until a new
            ' value is set.
            Me(Me.tableRefOffsetsSource.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripIDNull() As Boolean
            ' Check this before reading ControlStripID.
            Return Me.IsNull(Me.tableRefOffsetsSource.ControlStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripIDNull()
            ' Clears ControlStripID, so its getter throws until a new value is set.
            Me(Me.tableRefOffsetsSource.ControlStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVariantIDNull() As Boolean
            ' Check this before reading VariantID.
            Return Me.IsNull(Me.tableRefOffsetsSource.VariantIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVariantIDNull()
            ' Clears VariantID, so its getter throws until a new value is set.
            Me(Me.tableRefOffsetsSource.VariantIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            ' Check this before reading Code.
            Return Me.IsNull(Me.tableRefOffsetsSource.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            ' Clears Code, which is different from setting it to an empty string.
            Me(Me.tableRefOffsetsSource.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReverseInputNull() As Boolean
            ' Check this before reading ReverseInput.
            Return Me.IsNull(Me.tableRefOffsetsSource.ReverseInputColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReverseInputNull()
            ' Clears ReverseInput, so its getter throws until a new value is set.
            Me(Me.tableRefOffsetsSource.ReverseInputColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdjustmentFactorsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' AdjustmentFactorsRow adds navigation to its AdjustmentSource parent on top of the column
        ''' properties.
        ''' </summary>
        Private tableAdjustmentFactors As AdjustmentFactorsDataTable
        
        ''' <summary>
        ''' The builder comes from AdjustmentFactorsDataTable.NewRowFromBuilder, so Me.Table casts
        ''' to that class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The table is cached once per row, and every property reaches its column through it.
            Me.tableAdjustmentFactors = CType(Me.Table,AdjustmentFactorsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                ' There is no Try block, because id always holds a value.
                Return CType(Me(Me.tableAdjustmentFactors.idColumn),Integer)
            End Get
            Set
                ' Once the row is in the table, setting an id that another row already holds fails
                ' against the primary key.
                Me(Me.tableAdjustmentFactors.idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property is named _Step because Step is reserved in Visual Basic. The column itself
        ''' is still named Step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Step() As Short
            Get
                Try 
                    ' A DBNull Step makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactors.StepColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Step' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactors.StepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Density() As Short
            Get
                Try 
                    ' A DBNull Density makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactors.DensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactors.DensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Red() As Short
            Get
                Try 
                    ' A DBNull Red makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactors.RedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Red' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactors.RedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Green() As Short
            Get
                Try 
                    ' A DBNull Green makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactors.GreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Green' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactors.GreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Blue() As Short
            Get
                Try 
                    ' A DBNull Blue makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactors.BlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Blue' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactors.BlueColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This throws when the row has no parent id. Check IsAdjustmentSourceIDNull before reading
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustmentSourceID() As Integer
            Get
                Try 
                    ' A DBNull parent id makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactors.AdjustmentSourceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustmentSourceID' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                ' An id that names no source row is accepted, and AdjustmentSourceRow then returns
                ' Nothing.
                Me(Me.tableAdjustmentFactors.AdjustmentSourceIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' GetParentRow returns Nothing when AdjustmentSourceID is DBNull or matches no source row.
        ''' Both cases are possible, because the relation enforces no foreign key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustmentSourceRow() As AdjustmentSourceRow
            Get
                ' For example, with AdjustmentSourceID 5 and a source row whose id is 5, that
                ' source row is returned.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AdjustmentSourceAdjustmentFactors")),AdjustmentSourceRow)
            End Get
            Set
                ' Setting a parent copies the parent's id into AdjustmentSourceID.
                Me.SetParentRow(value, Me.Table.ParentRelations("AdjustmentSourceAdjustmentFactors"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_StepNull() As Boolean
            ' The name uses _Step to match the row property.
            Return Me.IsNull(Me.tableAdjustmentFactors.StepColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_StepNull()
            ' Clears Step, so the _Step getter throws until a new value is set.
            Me(Me.tableAdjustmentFactors.StepColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensityNull() As Boolean
            ' Check this before reading Density.
            Return Me.IsNull(Me.tableAdjustmentFactors.DensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensityNull()
            ' Clears Density, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactors.DensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRedNull() As Boolean
            ' Check this before reading Red.
            Return Me.IsNull(Me.tableAdjustmentFactors.RedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRedNull()
            ' Clears Red, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactors.RedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGreenNull() As Boolean
            ' Check this before reading Green.
            Return Me.IsNull(Me.tableAdjustmentFactors.GreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGreenNull()
            ' Clears Green, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactors.GreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlueNull() As Boolean
            ' Check this before reading Blue.
            Return Me.IsNull(Me.tableAdjustmentFactors.BlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlueNull()
            ' Clears Blue, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactors.BlueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjustmentSourceIDNull() As Boolean
            ' Returns True for a factor row that has no parent.
            Return Me.IsNull(Me.tableAdjustmentFactors.AdjustmentSourceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjustmentSourceIDNull()
            ' Detaches the row from any parent, so AdjustmentSourceRow then returns Nothing.
            Me(Me.tableAdjustmentFactors.AdjustmentSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdjustmentSourceRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' AdjustmentSourceRow exposes its child factor rows through GetAdjustmentFactorsRows.
        ''' </summary>
        Private tableAdjustmentSource As AdjustmentSourceDataTable
        
        ''' <summary>
        ''' The builder comes from AdjustmentSourceDataTable.NewRowFromBuilder, so Me.Table casts to
        ''' that class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The table is cached once per row, and every property reaches its column through it.
            Me.tableAdjustmentSource = CType(Me.Table,AdjustmentSourceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                ' There is no Try block, because id always holds a value.
                Return CType(Me(Me.tableAdjustmentSource.idColumn),Integer)
            End Get
            Set
                ' The relation has no constraint, so changing a source's id does not update the
                ' AdjustmentSourceID of its factor rows. Those rows then no longer appear in
                ' GetAdjustmentFactorsRows.
                Me(Me.tableAdjustmentSource.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Try 
                    ' A DBNull DateTime makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentSource.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'AdjustmentSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a Date stores it. Use SetDateTimeNull to clear the value.
                Me(Me.tableAdjustmentSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Try 
                    ' A DBNull ControlStripID makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentSource.ControlStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripID' in table 'AdjustmentSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Any Integer is accepted, because the column has no range or key rule.
                Me(Me.tableAdjustmentSource.ControlStripIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' AdjustName is read without DBNull handling, because the column never allows DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustName() As String
            Get
                Return CType(Me(Me.tableAdjustmentSource.AdjustNameColumn),String)
            End Get
            Set
                ' Assigning Nothing stores DBNull, which this column rejects, as does a name over
                ' 50 characters.
                Me(Me.tableAdjustmentSource.AdjustNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    ' The String cast throws on DBNull, so an unset Description cannot be read
                    ' back as an empty string.
                    Return CType(Me(Me.tableAdjustmentSource.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'AdjustmentSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' A Description over 100 characters is rejected here.
                Me(Me.tableAdjustmentSource.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeNull() As Boolean
            ' Check this before reading DateTime.
            Return Me.IsNull(Me.tableAdjustmentSource.DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeNull()
            ' Clears DateTime, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentSource.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripIDNull() As Boolean
            ' Check this before reading ControlStripID.
            Return Me.IsNull(Me.tableAdjustmentSource.ControlStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripIDNull()
            ' Clears ControlStripID, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentSource.ControlStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            ' Check this before reading Description.
            Return Me.IsNull(Me.tableAdjustmentSource.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            ' Clears Description. AdjustName has no such method, because it cannot be DBNull.
            Me(Me.tableAdjustmentSource.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This returns the factor rows whose AdjustmentSourceID equals this id. Factor rows with a
        ''' DBNull AdjustmentSourceID never appear here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAdjustmentFactorsRows() As AdjustmentFactorsRow()
            ' A table that has no relation of this name takes the first branch.
            If (Me.Table.ChildRelations("AdjustmentSourceAdjustmentFactors") Is Nothing) Then
                ' An upper bound of -1 gives an empty array, so callers never receive Nothing when
                ' the relation is absent.
                Return New AdjustmentFactorsRow(-1) {}
            Else
                ' GetChildRows returns the factor rows whose AdjustmentSourceID equals this row's
                ' id. For example, for a source with id 2, rows holding 2 are returned, and rows
                ' holding 3 or DBNull are not.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AdjustmentSourceAdjustmentFactors")),AdjustmentFactorsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdjustmentFactorsTableRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' These rows have no ID property, because the table has no key column.
        ''' </summary>
        Private tableAdjustmentFactorsTable As AdjustmentFactorsTableDataTable
        
        ''' <summary>
        ''' The builder comes from AdjustmentFactorsTableDataTable.NewRowFromBuilder, so Me.Table
        ''' casts to that class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The table is cached once per row, and every property reaches its column through it.
            Me.tableAdjustmentFactorsTable = CType(Me.Table,AdjustmentFactorsTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Density() As Short
            Get
                Try 
                    ' A DBNull Density makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactorsTable.DensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'AdjustmentFactorsTable' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactorsTable.DensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Red() As Short
            Get
                Try 
                    ' A DBNull Red makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactorsTable.RedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Red' in table 'AdjustmentFactorsTable' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactorsTable.RedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Green() As Short
            Get
                Try 
                    ' A DBNull Green makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactorsTable.GreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Green' in table 'AdjustmentFactorsTable' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactorsTable.GreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Blue() As Short
            Get
                Try 
                    ' A DBNull Blue makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableAdjustmentFactorsTable.BlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Blue' in table 'AdjustmentFactorsTable' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value must fit a Short, from -32768 to 32767.
                Me(Me.tableAdjustmentFactorsTable.BlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensityNull() As Boolean
            ' Check this before reading Density.
            Return Me.IsNull(Me.tableAdjustmentFactorsTable.DensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensityNull()
            ' Clears Density, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactorsTable.DensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRedNull() As Boolean
            ' Check this before reading Red.
            Return Me.IsNull(Me.tableAdjustmentFactorsTable.RedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRedNull()
            ' Clears Red, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactorsTable.RedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGreenNull() As Boolean
            ' Check this before reading Green.
            Return Me.IsNull(Me.tableAdjustmentFactorsTable.GreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGreenNull()
            ' Clears Green, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactorsTable.GreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlueNull() As Boolean
            ' Check this before reading Blue.
            Return Me.IsNull(Me.tableAdjustmentFactorsTable.BlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlueNull()
            ' Clears Blue, so its getter throws until a new value is set.
            Me(Me.tableAdjustmentFactorsTable.BlueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RefStripsSourceRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The IDs of these rows are negative from the first row on.
        ''' </summary>
        Private tableRefStripsSource As RefStripsSourceDataTable
        
        ''' <summary>
        ''' The builder comes from RefStripsSourceDataTable.NewRowFromBuilder, so Me.Table casts to
        ''' that class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The table is cached once per row, and every property reaches its column through it.
            Me.tableRefStripsSource = CType(Me.Table,RefStripsSourceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' There is no Try block, because ID always holds a value, and that value is
                ' negative when the counter assigned it.
                Return CType(Me(Me.tableRefStripsSource.IDColumn),Integer)
            End Get
            Set
                ' Once the row is in the table, setting an ID that another row already holds fails
                ' against the primary key.
                Me(Me.tableRefStripsSource.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Try 
                    ' A DBNull DateTime makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableRefStripsSource.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'RefStripsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a Date stores it. Use SetDateTimeNull to clear the value.
                Me(Me.tableRefStripsSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    ' The String cast throws on DBNull, so an unset Code cannot be read back as an
                    ' empty string.
                    Return CType(Me(Me.tableRefStripsSource.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'RefStripsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' A Code longer than 15 characters is rejected here.
                Me(Me.tableRefStripsSource.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Try 
                    ' A DBNull ControlStripID makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableRefStripsSource.ControlStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripID' in table 'RefStripsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Any Integer is accepted, because the column has no range or key rule.
                Me(Me.tableRefStripsSource.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DensitometerID() As Integer
            Get
                Try 
                    ' A DBNull DensitometerID makes this cast throw, and the Catch turns it into a
                    ' StrongTypingException.
                    Return CType(Me(Me.tableRefStripsSource.DensitometerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DensitometerID' in table 'RefStripsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' Any Integer is accepted, because the column has no range or key rule.
                Me(Me.tableRefStripsSource.DensitometerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Average() As Boolean
            Get
                Try 
                    ' A DBNull Average makes this cast throw rather than reading as False.
                    Return CType(Me(Me.tableRefStripsSource.AverageColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Average' in table 'RefStripsSource' is DBNull.", e)
                End Try
            End Get
            Set
                ' True and False are both stored as given. Only SetAverageNull clears the value.
                Me(Me.tableRefStripsSource.AverageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeNull() As Boolean
            ' Check this before reading DateTime.
            Return Me.IsNull(Me.tableRefStripsSource.DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeNull()
            ' Clears DateTime, so its getter throws until a new value is set.
            Me(Me.tableRefStripsSource.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            ' Check this before reading Code.
            Return Me.IsNull(Me.tableRefStripsSource.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            ' Clears Code, which is different from setting it to an empty string.
            Me(Me.tableRefStripsSource.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripIDNull() As Boolean
            ' Check this before reading ControlStripID.
            Return Me.IsNull(Me.tableRefStripsSource.ControlStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripIDNull()
            ' Clears ControlStripID, so its getter throws until a new value is set.
            Me(Me.tableRefStripsSource.ControlStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitometerIDNull() As Boolean
            ' Check this before reading DensitometerID.
            Return Me.IsNull(Me.tableRefStripsSource.DensitometerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitometerIDNull()
            ' Clears DensitometerID, so its getter throws until a new value is set.
            Me(Me.tableRefStripsSource.DensitometerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAverageNull() As Boolean
            ' Check this before reading Average.
            Return Me.IsNull(Me.tableRefStripsSource.AverageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAverageNull()
            ' Clears Average, so its getter throws until a new value is set.
            Me(Me.tableRefStripsSource.AverageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RefOffsetsSourceRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Each event argument carries the row and the action exactly as the table passed them, and
        ''' neither can be changed afterwards.
        ''' </summary>
        Private eventRow As RefOffsetsSourceRow
        
        ''' <summary>
        ''' The action tells handlers what happened to the row, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The table's On overrides construct this with the cast row and the base event's action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RefOffsetsSourceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' This is the same row object the table holds, not a copy, so handlers see its live
        ''' values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RefOffsetsSourceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' This is the action of the base event, passed through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdjustmentFactorsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The AdjustmentFactorsRow the event is about, as passed by the table.
        ''' </summary>
        Private eventRow As AdjustmentFactorsRow
        
        ''' <summary>
        ''' The action the table reported for the change.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built in AdjustmentFactorsDataTable's On overrides from the base event's row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AdjustmentFactorsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' This is the live row, so handlers can follow it to its parent through
        ''' AdjustmentSourceRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AdjustmentFactorsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' This is the action of the base event, passed through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdjustmentSourceRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The AdjustmentSourceRow the event is about, as passed by the table.
        ''' </summary>
        Private eventRow As AdjustmentSourceRow
        
        ''' <summary>
        ''' The action the table reported for the change.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built in AdjustmentSourceDataTable's On overrides from the base event's row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AdjustmentSourceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' This is the live row, so handlers can reach its factor rows through
        ''' GetAdjustmentFactorsRows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AdjustmentSourceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' This is the action of the base event, passed through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AdjustmentFactorsTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The AdjustmentFactorsTableRow the event is about, as passed by the table.
        ''' </summary>
        Private eventRow As AdjustmentFactorsTableRow
        
        ''' <summary>
        ''' The action the table reported for the change.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built in AdjustmentFactorsTableDataTable's On overrides from the base event's row and
        ''' action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AdjustmentFactorsTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' This is the live row, not a copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AdjustmentFactorsTableRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' This is the action of the base event, passed through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RefStripsSourceRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The RefStripsSourceRow the event is about, as passed by the table.
        ''' </summary>
        Private eventRow As RefStripsSourceRow
        
        ''' <summary>
        ''' The action the table reported for the change.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built in RefStripsSourceDataTable's On overrides from the base event's row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RefStripsSourceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' This is the live row, not a copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RefStripsSourceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' This is the action of the base event, passed through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
