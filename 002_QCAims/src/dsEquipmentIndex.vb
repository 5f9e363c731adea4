' Defines a typed DataSet holding two in-memory tables, EquipmentIndex and EquipmentAims, with
' typed row classes, row-change events and typed column accessors built on the standard
' System.Data classes. Every way of getting an instance ends by binding cached fields: the public
' constructor, the serialization constructor, XML reading through ReadXmlSerializable, and Clone.
' The dataset caches its two table objects, and each table caches its DataColumn objects. Typed
' rows read and write only through those cached columns, so InitVars must run after any change to
' the tables or columns and before rows are used. GetTypedDataSetSchema and the two
' GetTypedTableSchema functions give the XML serializer a schema type and add the dataset schema
' to the caller's schema set unless a byte-identical copy is already there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsEquipmentIndex"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsEquipmentIndex
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the table registered under the name EquipmentIndex. InitClass sets it
    ''' when it builds the schema, and InitVars looks it up again by name. It becomes Nothing when
    ''' no table of that name exists after reading a schema, and the EquipmentIndex property then
    ''' returns Nothing.
    ''' </summary>
    Private tableEquipmentIndex As EquipmentIndexDataTable
    
    ''' <summary>
    ''' Cached reference to the table registered under the name EquipmentAims. It follows the same
    ''' rules as tableEquipmentIndex: InitClass sets it, InitVars looks it up again by name, and it
    ''' becomes Nothing if the current schema has no such table.
    ''' </summary>
    Private tableEquipmentAims As EquipmentAimsDataTable
    
    ''' <summary>
    ''' Backing store for the SchemaSerializationMode override. IncludeSchema, the default, makes
    ''' the base DataSet write the schema along with the data when it serializes. The value lives
    ''' only in this field and not in the schema, so Clone copies it across explicitly.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass, so the two tables and the primary-key
        ' constraint are added as one initialization batch. The SchemaChanged handlers are
        ' attached only after the tables exist, so building the schema never runs the handler.
        Me.BeginInit
        Me.InitClass
        ' One delegate serves both collections. Whenever a table or relation is removed,
        ' SchemaChanged reruns InitVars, so the cached table fields stop pointing at a table that
        ' has left the dataset.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing False tells the base constructor not to build the schema from the serialized
        ' data. This constructor decides below how to rebuild the schema, depending on the
        ' serialization format and mode.
        MyBase.New(info, context, false)
        ' Binary format: the base has already restored the tables. Each typed table's own
        ' serialization constructor has called its InitVars, so InitVars(False) only rebinds the
        ' dataset-level table fields and leaves the column fields alone.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips the XML-schema path below, which only applies when the payload
            ' carries the schema as XML text. The removal handlers have still been attached at
            ' this point.
            Return
        End If
        ' In the non-binary format the schema arrives as a string stored under the key XmlSchema.
        ' The data itself is read later by GetSerializationData.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' IncludeSchema: the incoming schema is read into a plain DataSet and rebuilt into typed
        ' tables, so the columns come from the payload rather than from InitClass. ExcludeSchema:
        ' the schema text is read straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The typed table's copy constructor copies only table-level settings (name, case,
            ' locale, namespace, prefix, capacity), not columns. An absent table is simply
            ' skipped, and the cached field for it then ends up Nothing after InitVars.
            If (Not (ds.Tables("EquipmentIndex")) Is Nothing) Then
                MyBase.Tables.Add(New EquipmentIndexDataTable(ds.Tables("EquipmentIndex")))
            End If
            If (Not (ds.Tables("EquipmentAims")) Is Nothing) Then
                MyBase.Tables.Add(New EquipmentAimsDataTable(ds.Tables("EquipmentAims")))
            End If
            ' The dataset name, prefix, namespace, locale, case rule and constraint flag are taken
            ' from the read schema before the merge. The typed dataset then carries the same
            ' settings as the payload that described it.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' With preserveChanges False and MissingSchemaAction.Add, Merge adds the columns from
            ' ds into the typed tables already registered under the same names. It also adds any
            ' extra tables or relations from ds as they are.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars() means InitVars(True). The typed tables only gain their columns during the
            ' merge, so the column fields can be bound only now, not when the tables were added.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' GetSerializationData reads the row data out of info into the tables now defined. It must
        ' come after the schema has been rebuilt in one of the branches above.
        Me.GetSerializationData(info, context)
        ' These handlers are attached after the schema work, and SchemaChanged reacts only to
        ' removals. Me.Tables and MyBase.Tables return the same collection.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EquipmentIndex() As EquipmentIndexDataTable
        Get
            ' Returns the cached field without looking the table up. The result is current only if
            ' InitVars has run since the last change to the Tables collection.
            Return Me.tableEquipmentIndex
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EquipmentAims() As EquipmentAimsDataTable
        Get
            ' Returns the cached EquipmentAims table. It is Nothing whenever the last InitVars
            ' found no table by that name, for example after reading a schema that lacked it.
            Return Me.tableEquipmentAims
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' The base DataSet reads this property when it serializes, to decide whether to
            ' include the schema. The Clone override copies it explicitly.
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
            ' Shadows the base property only to hide it from designer serialization. It returns
            ' the same underlying collection, so adding or removing through it still raises the
            ' CollectionChanged events handled by SchemaChanged.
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
        ' Runs the same BeginInit, InitClass and EndInit sequence as the public constructor. A
        ' dataset that the base class initializes through this override therefore gets both typed
        ' tables, but no SchemaChanged handlers are attached here.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The cast relies on the base clone being of this runtime type. InitVars then binds the
        ' clone's cached table and column fields to the clone's own tables, so they never refer to
        ' this instance's objects.
        Dim cln As dsEquipmentIndex = CType(MyBase.Clone,dsEquipmentIndex)
        cln.InitVars
        ' The mode is kept in a field of this class rather than in the schema, so the base clone
        ' does not carry it and it is copied across here.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps designer code serialization from emitting the raw Tables
        ' collection. The typed table properties, marked Content, carry what gets serialized
        ' instead.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Returning False keeps designer code serialization from emitting the Relations
        ' collection. This schema defines no relations of its own.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Used when the dataset is read back as XML. With IncludeSchema, Reset empties the dataset
        ' first, so only the tables described by the incoming XML remain. The same
        ' rebuild-and-merge steps as the serialization constructor follow, except that ReadXml
        ' loads schema and data together.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("EquipmentIndex")) Is Nothing) Then
                MyBase.Tables.Add(New EquipmentIndexDataTable(ds.Tables("EquipmentIndex")))
            End If
            If (Not (ds.Tables("EquipmentAims")) Is Nothing) Then
                MyBase.Tables.Add(New EquipmentAimsDataTable(ds.Tables("EquipmentAims")))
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
            ' ExcludeSchema: the XML is read into the typed tables that InitClass already defined.
            ' InitVars then rebinds the fields in case reading changed the tables or columns.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory, and the position is reset to 0 before it is parsed
        ' again. Without the rewind the reader would start at the end of the stream and see no
        ' schema. Passing Nothing as the encoding uses the writer's default.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' Shorthand for InitVars(True), which rebinds both the dataset's table fields and each
        ' table's column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The lookup by name returns Nothing when no such table exists, and the field is then left
        ' Nothing. If a table with that name exists but is not an EquipmentIndexDataTable, the
        ' CType conversion throws InvalidCastException.
        Me.tableEquipmentIndex = CType(MyBase.Tables("EquipmentIndex"),EquipmentIndexDataTable)
        ' With initTable True, each table found also rebinds its column fields. The binary
        ' deserialization path passes False because the tables have already done this themselves.
        If (initTable = true) Then
            If (Not (Me.tableEquipmentIndex) Is Nothing) Then
                Me.tableEquipmentIndex.InitVars
            End If
        End If
        ' The same by-name rebinding for EquipmentAims. A missing table leaves the field Nothing,
        ' and no table-level InitVars runs for it.
        Me.tableEquipmentAims = CType(MyBase.Tables("EquipmentAims"),EquipmentAimsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEquipmentAims) Is Nothing) Then
                Me.tableEquipmentAims.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' The name and namespace set here are what WriteXmlSchema emits, so GetSchemaSerializable
        ' and all three GetTyped functions depend on them. Each typed table's constructor builds
        ' its own columns before the table is added.
        Me.DataSetName = "dsEquipmentIndex"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsEquipmentIndex.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEquipmentIndex = New EquipmentIndexDataTable()
        MyBase.Tables.Add(Me.tableEquipmentIndex)
        Me.tableEquipmentAims = New EquipmentAimsDataTable()
        MyBase.Tables.Add(Me.tableEquipmentAims)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEquipmentIndex() As Boolean
        ' The ShouldSerialize-plus-property-name convention tells designer serialization whether
        ' to emit a property. Returning False leaves the EquipmentIndex property out of generated
        ' designer code.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEquipmentAims() As Boolean
        ' Same convention as ShouldSerializeEquipmentIndex, here excluding the EquipmentAims
        ' property from designer code serialization.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a rebind. Adding a table under one of the two names updates the
        ' cached fields only when InitVars runs through some other path, such as Clone or a later
        ' removal.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A full instance is built so that its namespace and written schema match exactly what a
        ' live dataset would produce.
        Dim ds As dsEquipmentIndex = New dsEquipmentIndex()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' If xs already holds schemas for this target namespace, each one is compared byte for
        ' byte with this dataset's schema. An identical match returns early, so the same schema is
        ' never added twice.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This dataset's schema is written to s1 only once. s2 is reused for every
                ' candidate, and SetLength(0) discards the previous candidate's bytes before the
                ' next one is written.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different lengths cannot match, so the byte loop only runs for
                    ' equal lengths. Example: both are 1200 bytes and differ at index 37. ReadByte
                    ' leaves s1.Position at 38, which is not 1200, so this candidate is rejected.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Each test reads one byte from both streams, keeping them in step.
                        ' AndAlso stops before reading past the end of s1, and s2 has the same
                        ' length, so neither stream is read beyond its data.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 means every byte matched. The schema is already
                        ' present, so the type is returned without adding a duplicate.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both streams whether the loop finds a match, runs out
                ' of candidates, or a write throws.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace was absent or no candidate matched byte for byte. The dataset
        ' schema is then added so that the any element above resolves against it.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the four typed EquipmentIndex row events. Its argument carries the row
    ''' already cast to EquipmentIndexRow together with the DataRowAction.
    ''' </summary>
    Public Delegate Sub EquipmentIndexRowChangeEventHandler(ByVal sender As Object, ByVal e As EquipmentIndexRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the four typed EquipmentAims row events, carrying an EquipmentAimsRow
    ''' and its DataRowAction.
    ''' </summary>
    Public Delegate Sub EquipmentAimsRowChangeEventHandler(ByVal sender As Object, ByVal e As EquipmentAimsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class EquipmentIndexDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The column fields cache the DataColumn objects: InitClass sets them while building the
        ''' columns, and InitVars looks them up by name. Every typed row property goes through these
        ''' fields, so they must match the table's current Columns collection.
        ''' </summary>
        Private columnid As Global.System.Data.DataColumn
        
        Private columnEquipmentID As Global.System.Data.DataColumn
        
        Private columnControlStripID As Global.System.Data.DataColumn
        
        Private columnControlStripName As Global.System.Data.DataColumn
        
        Private columnVariantID As Global.System.Data.DataColumn
        
        Private columnAimsSourceID As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnScore As Global.System.Data.DataColumn
        
        Private columnMonitors As Global.System.Data.DataColumn
        
        Private columnLastMonDate As Global.System.Data.DataColumn
        
        Private columnHidden As Global.System.Data.DataColumn
        
        Private columnNPR As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass, so the table already carries its schema name
            ' when the dataset registers it under the name EquipmentIndex.
            Me.TableName = "EquipmentIndex"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copies only table-level settings, not columns or rows, so the columns come from a
            ' later Merge. The source table must belong to a DataSet because its DataSet settings
            ' are read below.
            MyBase.New
            Me.TableName = table.TableName
            ' Case, locale and namespace are set explicitly only when the source table overrode
            ' its dataset. Otherwise the new table keeps following whatever dataset it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString names, so two culture objects with the
            ' same name count as equal.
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
            ' The base constructor restores the columns and rows. InitVars then binds the column
            ' fields, which is why the dataset's binary path can call InitVars(False) without
            ' leaving these fields unset.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached id column. It is Nothing until InitClass or InitVars has
                ' bound it, and EquipmentIndexRow.id depends on it.
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EquipmentIDColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached EquipmentID column that the EquipmentID, IsEquipmentIDNull
                ' and SetEquipmentIDNull row members read and write through.
                Return Me.columnEquipmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlStripID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripNameColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached ControlStripName column, whose MaxLength is 50 when InitClass
                ' built it.
                Return Me.columnControlStripName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VariantIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVariantID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AimsSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAimsSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonitorsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonitors
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastMonDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastMonDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HiddenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHidden
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NPRColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached NPR column, whose MaxLength is 1 when InitClass built it.
                Return Me.columnNPR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in Rows, including rows marked Deleted that have not been
                ' accepted yet.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EquipmentIndexRow
            Get
                ' The index is a position in Rows, not an id value. An out-of-range index throws
                ' from Rows. The cast always succeeds because NewRowFromBuilder makes every row of
                ' this table an EquipmentIndexRow.
                Return CType(Me.Rows(index),EquipmentIndexRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the On overrides below, after the base table's own
        ''' handlers have run.
        ''' </summary>
        Public Event EquipmentIndexRowChanging As EquipmentIndexRowChangeEventHandler
        
        Public Event EquipmentIndexRowChanged As EquipmentIndexRowChangeEventHandler
        
        Public Event EquipmentIndexRowDeleting As EquipmentIndexRowChangeEventHandler
        
        Public Event EquipmentIndexRowDeleted As EquipmentIndexRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEquipmentIndexRow(ByVal row As EquipmentIndexRow)
            ' The row should come from NewEquipmentIndexRow on this table. Rows.Add rejects a row
            ' that belongs to another table, and it enforces the primary-key constraint on id.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEquipmentIndexRow( _
                    ByVal EquipmentID As Integer,  _
                    ByVal ControlStripID As Integer,  _
                    ByVal ControlStripName As String,  _
                    ByVal VariantID As Integer,  _
                    ByVal AimsSourceID As Integer,  _
                    ByVal Status As Short,  _
                    ByVal Score As Short,  _
                    ByVal Monitors As Integer,  _
                    ByVal LastMonDate As Date,  _
                    ByVal Hidden As Boolean,  _
                    ByVal NPR As String) As EquipmentIndexRow
            ' The values are listed in the column order that InitClass defines. Reordering the
            ' columns there without changing this array would shift every value into the wrong
            ' column.
            Dim rowEquipmentIndexRow As EquipmentIndexRow = CType(Me.NewRow,EquipmentIndexRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, EquipmentID, ControlStripID, ControlStripName, VariantID, AimsSourceID, Status, Score, Monitors, LastMonDate, Hidden, NPR}
            ' Assigning ItemArray checks every value against its column type and MaxLength before
            ' the row is added. A ControlStripName longer than 50 characters or an NPR longer than
            ' 1 character is rejected here.
            rowEquipmentIndexRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEquipmentIndexRow)
            Return rowEquipmentIndexRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Integer) As EquipmentIndexRow
            ' Rows.Find searches the primary key, which is the id constraint created in InitClass.
            ' It returns Nothing when no row has that id.
            Return CType(Me.Rows.Find(New Object() {id}),EquipmentIndexRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' For Each over the table yields the rows of Rows. Each one is an EquipmentIndexRow at
            ' run time, so it can be cast without a check.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema into a new table of this type. InitVars then binds
            ' the clone's column fields to its own Columns collection by name.
            Dim cln As EquipmentIndexDataTable = CType(MyBase.Clone,EquipmentIndexDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base DataTable calls this when it needs a fresh empty table of the same class.
            ' The new table comes with the full InitClass schema.
            Return New EquipmentIndexDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Each by-name lookup returns Nothing when the column is absent from the current
            ' schema, for example one read from XML, and the matching field is then left Nothing.
            Me.columnid = MyBase.Columns("id")
            Me.columnEquipmentID = MyBase.Columns("EquipmentID")
            Me.columnControlStripID = MyBase.Columns("ControlStripID")
            Me.columnControlStripName = MyBase.Columns("ControlStripName")
            Me.columnVariantID = MyBase.Columns("VariantID")
            Me.columnAimsSourceID = MyBase.Columns("AimsSourceID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnScore = MyBase.Columns("Score")
            Me.columnMonitors = MyBase.Columns("Monitors")
            Me.columnLastMonDate = MyBase.Columns("LastMonDate")
            Me.columnHidden = MyBase.Columns("Hidden")
            Me.columnNPR = MyBase.Columns("NPR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' This order defines the column positions that AddEquipmentIndexRow relies on.
            ' MappingType.Element makes each column an XML child element of the row.
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnEquipmentID = New Global.System.Data.DataColumn("EquipmentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquipmentID)
            Me.columnControlStripID = New Global.System.Data.DataColumn("ControlStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripID)
            Me.columnControlStripName = New Global.System.Data.DataColumn("ControlStripName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripName)
            Me.columnVariantID = New Global.System.Data.DataColumn("VariantID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVariantID)
            Me.columnAimsSourceID = New Global.System.Data.DataColumn("AimsSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAimsSourceID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnScore = New Global.System.Data.DataColumn("Score", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScore)
            Me.columnMonitors = New Global.System.Data.DataColumn("Monitors", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonitors)
            Me.columnLastMonDate = New Global.System.Data.DataColumn("LastMonDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastMonDate)
            Me.columnHidden = New Global.System.Data.DataColumn("Hidden", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHidden)
            Me.columnNPR = New Global.System.Data.DataColumn("NPR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPR)
            ' The final True marks the constraint as the primary key. FindByid and Rows.Find
            ' depend on this, and a second row with an existing id is rejected.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            ' id is filled automatically and may not be null, so every row has a key without the
            ' caller supplying one. With the default seed 0 and step 1, values run 0, 1, 2 and so
            ' on.
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            ' These MaxLength limits are 50 characters for ControlStripName and 1 for NPR. Longer
            ' string values are rejected when they are assigned.
            Me.columnControlStripName.MaxLength = 50
            Me.columnNPR.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEquipmentIndexRow() As EquipmentIndexRow
            ' Returns a detached row with this table's schema. It joins the table only when it is
            ' passed to AddEquipmentIndexRow.
            Return CType(Me.NewRow,EquipmentIndexRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base NewRow calls this factory, so every row the table creates is an
            ' EquipmentIndexRow. All the CType casts to that class in this table depend on it.
            Return New EquipmentIndexRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row class it uses, so the row arrays the base table
            ' creates are typed as EquipmentIndexRow.
            Return GetType(EquipmentIndexRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base RowChanged subscribers run first, then the typed event. The backing
            ' delegate field is checked so the event argument is built only when a typed handler
            ' is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.EquipmentIndexRowChangedEvent) Is Nothing) Then
                RaiseEvent EquipmentIndexRowChanged(Me, New EquipmentIndexRowChangeEvent(CType(e.Row,EquipmentIndexRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The typed changing event fires after the base RowChanging handlers and before the
            ' change is committed to the row.
            MyBase.OnRowChanging(e)
            If (Not (Me.EquipmentIndexRowChangingEvent) Is Nothing) Then
                RaiseEvent EquipmentIndexRowChanging(Me, New EquipmentIndexRowChangeEvent(CType(e.Row,EquipmentIndexRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after a delete. The event carries the row with its action, even though the
            ' row's current values can no longer be read.
            MyBase.OnRowDeleted(e)
            If (Not (Me.EquipmentIndexRowDeletedEvent) Is Nothing) Then
                RaiseEvent EquipmentIndexRowDeleted(Me, New EquipmentIndexRowChangeEvent(CType(e.Row,EquipmentIndexRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before a row is deleted, after the base RowDeleting handlers have run.
            MyBase.OnRowDeleting(e)
            If (Not (Me.EquipmentIndexRowDeletingEvent) Is Nothing) Then
                RaiseEvent EquipmentIndexRowDeleting(Me, New EquipmentIndexRowChangeEvent(CType(e.Row,EquipmentIndexRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEquipmentIndexRow(ByVal row As EquipmentIndexRow)
            ' Rows.Remove discards the row at once instead of marking it Deleted. It therefore
            ' does not appear as a deletion in later change tracking.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsEquipmentIndex = New dsEquipmentIndex()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue means zero or more schema elements. Lax
            ' processing validates them only where a matching declaration is known.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one diffgram element
            ' after the schema elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "EquipmentIndexDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Like GetTypedDataSetSchema, the dataset schema is added to xs only when no
            ' byte-identical schema with the same target namespace is already there.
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
                            ' The whole of s1 was consumed with every byte equal, so an identical
                            ' schema is present and nothing is added.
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
            ' No identical schema was found, so the schema of the whole dataset is added. The
            ' table type refers into it.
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
    Public Class EquipmentAimsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields for EquipmentAims. InitClass sets them and InitVars rebinds them by name,
        ''' and every EquipmentAimsRow property reads and writes through them.
        ''' </summary>
        Private columnName As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columneqID As Global.System.Data.DataColumn
        
        Private columnAimsSourceID As Global.System.Data.DataColumn
        
        Private columnControlStripID As Global.System.Data.DataColumn
        
        Private columnControlStripName As Global.System.Data.DataColumn
        
        Private columnVariantName As Global.System.Data.DataColumn
        
        Private columnControlVariantID As Global.System.Data.DataColumn
        
        Private columnAim As Global.System.Data.DataColumn
        
        Private columnHidden As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass, so the dataset registers this table under
            ' the name EquipmentAims.
            Me.TableName = "EquipmentAims"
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
            ' The base constructor restores the columns and rows, and InitVars binds the cached
            ' column fields to them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eqIDColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached eqID column. This column is auto-numbered, but InitClass
                ' gives it no unique constraint and no primary key.
                Return Me.columneqID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AimsSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAimsSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlStripID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlStripName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VariantNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVariantName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlVariantIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlVariantID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HiddenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHidden
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Returns the number of rows in Rows, including rows marked Deleted that have not
                ' been accepted yet.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EquipmentAimsRow
            Get
                ' A positional index into Rows, not a key lookup. The table defines no primary
                ' key, so there is no FindBy method to look rows up by key.
                Return CType(Me.Rows(index),EquipmentAimsRow)
            End Get
        End Property
        
        Public Event EquipmentAimsRowChanging As EquipmentAimsRowChangeEventHandler
        
        Public Event EquipmentAimsRowChanged As EquipmentAimsRowChangeEventHandler
        
        Public Event EquipmentAimsRowDeleting As EquipmentAimsRowChangeEventHandler
        
        Public Event EquipmentAimsRowDeleted As EquipmentAimsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEquipmentAimsRow(ByVal row As EquipmentAimsRow)
            ' Adds a row made by NewEquipmentAimsRow. Rows.Add rejects a row that already belongs
            ' to another table.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEquipmentAimsRow( _
                    ByVal Name As String,  _
                    ByVal Type As String,  _
                    ByVal Code As String,  _
                    ByVal AimsSourceID As Integer,  _
                    ByVal ControlStripID As Integer,  _
                    ByVal ControlStripName As String,  _
                    ByVal VariantName As String,  _
                    ByVal ControlVariantID As Integer,  _
                    ByVal Aim As String,  _
                    ByVal Hidden As Boolean) As EquipmentAimsRow
            ' The values follow the column order in InitClass: Name, Type, Code, eqID,
            ' AimsSourceID, ControlStripID, ControlStripName, VariantName, ControlVariantID, Aim,
            ' Hidden.
            Dim rowEquipmentAimsRow As EquipmentAimsRow = CType(Me.NewRow,EquipmentAimsRow)
            Dim columnValuesArray() As Object = New Object() {Name, Type, Code, Nothing, AimsSourceID, ControlStripID, ControlStripName, VariantName, ControlVariantID, Aim, Hidden}
            ' String values are checked against MaxLength when they are assigned here. A Code
            ' longer than 15 characters or a Type longer than 1 character is rejected, and the row
            ' is never added.
            rowEquipmentAimsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEquipmentAimsRow)
            Return rowEquipmentAimsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' After the base Clone copies the schema, InitVars binds the clone's column fields to
            ' its own Columns collection.
            Dim cln As EquipmentAimsDataTable = CType(MyBase.Clone,EquipmentAimsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Supplies an empty EquipmentAimsDataTable with the full InitClass schema whenever the
            ' base class needs a new instance.
            Return New EquipmentAimsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Each by-name lookup gives Nothing for a column missing from the current schema, and
            ' the matching field is then left Nothing.
            Me.columnName = MyBase.Columns("Name")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCode = MyBase.Columns("Code")
            Me.columneqID = MyBase.Columns("eqID")
            Me.columnAimsSourceID = MyBase.Columns("AimsSourceID")
            Me.columnControlStripID = MyBase.Columns("ControlStripID")
            Me.columnControlStripName = MyBase.Columns("ControlStripName")
            Me.columnVariantName = MyBase.Columns("VariantName")
            Me.columnControlVariantID = MyBase.Columns("ControlVariantID")
            Me.columnAim = MyBase.Columns("Aim")
            Me.columnHidden = MyBase.Columns("Hidden")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' This order fixes the column positions that AddEquipmentAimsRow relies on. Every
            ' column maps to an XML child element.
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columneqID = New Global.System.Data.DataColumn("eqID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneqID)
            Me.columnAimsSourceID = New Global.System.Data.DataColumn("AimsSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAimsSourceID)
            Me.columnControlStripID = New Global.System.Data.DataColumn("ControlStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripID)
            Me.columnControlStripName = New Global.System.Data.DataColumn("ControlStripName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripName)
            Me.columnVariantName = New Global.System.Data.DataColumn("VariantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVariantName)
            Me.columnControlVariantID = New Global.System.Data.DataColumn("ControlVariantID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlVariantID)
            Me.columnAim = New Global.System.Data.DataColumn("Aim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAim)
            Me.columnHidden = New Global.System.Data.DataColumn("Hidden", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHidden)
            ' MaxLength limits for the string columns: Name 50, Type 1, Code 15, ControlStripName
            ' 25, VariantName 20 and Aim 20 characters.
            Me.columnName.MaxLength = 50
            Me.columnType.MaxLength = 1
            Me.columnCode.MaxLength = 15
            ' eqID is numbered automatically, but it allows null and has no unique constraint. The
            ' table therefore does not itself reject duplicate eqID values.
            Me.columneqID.AutoIncrement = true
            Me.columnControlStripName.MaxLength = 25
            Me.columnVariantName.MaxLength = 20
            Me.columnAim.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEquipmentAimsRow() As EquipmentAimsRow
            ' Returns a detached EquipmentAimsRow. It becomes part of the table only after
            ' AddEquipmentAimsRow.
            Return CType(Me.NewRow,EquipmentAimsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes the base NewRow produce EquipmentAimsRow objects, which every cast in this
            ' table assumes.
            Return New EquipmentAimsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Lets the base table type its row arrays as EquipmentAimsRow.
            Return GetType(EquipmentAimsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run first. The typed event argument is built only when a handler
            ' is attached to EquipmentAimsRowChanged.
            MyBase.OnRowChanged(e)
            If (Not (Me.EquipmentAimsRowChangedEvent) Is Nothing) Then
                RaiseEvent EquipmentAimsRowChanged(Me, New EquipmentAimsRowChangeEvent(CType(e.Row,EquipmentAimsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The typed changing event is raised after the base RowChanging processing, before the
            ' change is committed.
            MyBase.OnRowChanging(e)
            If (Not (Me.EquipmentAimsRowChangingEvent) Is Nothing) Then
                RaiseEvent EquipmentAimsRowChanging(Me, New EquipmentAimsRowChangeEvent(CType(e.Row,EquipmentAimsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after a row has been deleted, carrying the row and its action.
            MyBase.OnRowDeleted(e)
            If (Not (Me.EquipmentAimsRowDeletedEvent) Is Nothing) Then
                RaiseEvent EquipmentAimsRowDeleted(Me, New EquipmentAimsRowChangeEvent(CType(e.Row,EquipmentAimsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before a row is deleted, after the base RowDeleting handlers.
            MyBase.OnRowDeleting(e)
            If (Not (Me.EquipmentAimsRowDeletingEvent) Is Nothing) Then
                RaiseEvent EquipmentAimsRowDeleting(Me, New EquipmentAimsRowChangeEvent(CType(e.Row,EquipmentAimsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEquipmentAimsRow(ByVal row As EquipmentAimsRow)
            ' Discards the row immediately rather than marking it Deleted, so later change
            ' tracking will not show it as a deletion.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsEquipmentIndex = New dsEquipmentIndex()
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
            attribute2.FixedValue = "EquipmentAimsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The dataset schema is added to xs only when no byte-identical schema is already
            ' registered for its target namespace.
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
            ' No identical schema was found, so the dataset schema is added before the table type
            ' is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EquipmentIndexRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table is cached once, when the row is built. Every property reaches its
        ''' column through this table's cached column fields, so those fields must be current.
        ''' </summary>
        Private tableEquipmentIndex As EquipmentIndexDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because this constructor is reached only through
            ' EquipmentIndexDataTable.NewRowFromBuilder.
            Me.tableEquipmentIndex = CType(Me.Table,EquipmentIndexDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                ' Unlike the other getters there is no DBNull wrapper here, because the id column
                ' disallows nulls and is filled automatically.
                Return CType(Me(Me.tableEquipmentIndex.idColumn),Integer)
            End Get
            Set
                Me(Me.tableEquipmentIndex.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EquipmentID() As Integer
            Get
                ' A DBNull value cannot be cast to Integer, so the InvalidCastException is turned
                ' into a StrongTypingException that names the column. Callers should check
                ' IsEquipmentIDNull first.
                Try 
                    Return CType(Me(Me.tableEquipmentIndex.EquipmentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EquipmentID' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning through the row indexer checks the column type and raises the table's
                ' changing and changed events, including the typed ones.
                Me(Me.tableEquipmentIndex.EquipmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentIndex.ControlStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripID' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripName() As String
            Get
                Try 
                    ' Converting DBNull to String throws here too, so a null name surfaces as a
                    ' StrongTypingException rather than an empty string.
                    Return CType(Me(Me.tableEquipmentIndex.ControlStripNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripName' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.ControlStripNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VariantID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentIndex.VariantIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VariantID' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.VariantIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AimsSourceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentIndex.AimsSourceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AimsSourceID' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.AimsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Short
            Get
                Try 
                    ' Status is stored as a Short. A DBNull value makes the getter throw
                    ' StrongTypingException, and IsStatusNull reports that case first.
                    Return CType(Me(Me.tableEquipmentIndex.StatusColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Score() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentIndex.ScoreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Score' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.ScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Monitors() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentIndex.MonitorsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Monitors' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.MonitorsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastMonDate() As Date
            Get
                Try 
                    ' A null LastMonDate cannot become a Date, so the getter throws. Check
                    ' IsLastMonDateNull before reading it.
                    Return CType(Me(Me.tableEquipmentIndex.LastMonDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastMonDate' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.LastMonDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hidden() As Boolean
            Get
                Try 
                    ' Hidden has no default value, so a row never assigned one holds DBNull and
                    ' this getter throws until it is set.
                    Return CType(Me(Me.tableEquipmentIndex.HiddenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hidden' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentIndex.HiddenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NPR() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentIndex.NPRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPR' in table 'EquipmentIndex' is DBNull.", e)
                End Try
            End Get
            Set
                ' The assigned value must be at most 1 character long, the MaxLength of the NPR
                ' column.
                Me(Me.tableEquipmentIndex.NPRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEquipmentIDNull() As Boolean
            ' Returns True when the column holds DBNull. Reading EquipmentID in that state would
            ' throw StrongTypingException.
            Return Me.IsNull(Me.tableEquipmentIndex.EquipmentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEquipmentIDNull()
            ' Writes DBNull. Only id disallows nulls, so this is accepted for every other column.
            ' Example: after SetScoreNull, IsScoreNull returns True and reading Score throws.
            Me(Me.tableEquipmentIndex.EquipmentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripIDNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.ControlStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripIDNull()
            Me(Me.tableEquipmentIndex.ControlStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripNameNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.ControlStripNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripNameNull()
            Me(Me.tableEquipmentIndex.ControlStripNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVariantIDNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.VariantIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVariantIDNull()
            Me(Me.tableEquipmentIndex.VariantIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAimsSourceIDNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.AimsSourceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAimsSourceIDNull()
            Me(Me.tableEquipmentIndex.AimsSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableEquipmentIndex.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScoreNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.ScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScoreNull()
            Me(Me.tableEquipmentIndex.ScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonitorsNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.MonitorsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonitorsNull()
            Me(Me.tableEquipmentIndex.MonitorsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastMonDateNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.LastMonDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastMonDateNull()
            Me(Me.tableEquipmentIndex.LastMonDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHiddenNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentIndex.HiddenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHiddenNull()
            Me(Me.tableEquipmentIndex.HiddenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNPRNull() As Boolean
            ' Returns True when NPR holds DBNull, which is the case the NPR getter turns into
            ' StrongTypingException.
            Return Me.IsNull(Me.tableEquipmentIndex.NPRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNPRNull()
            Me(Me.tableEquipmentIndex.NPRColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EquipmentAimsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning EquipmentAims table, cached at construction. Properties reach their columns
        ''' through its column fields.
        ''' </summary>
        Private tableEquipmentAims As EquipmentAimsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because rows are created only through
            ' EquipmentAimsDataTable.NewRowFromBuilder.
            Me.tableEquipmentAims = CType(Me.Table,EquipmentAimsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    ' DBNull cannot be converted to String, so a null Name surfaces as
                    ' StrongTypingException. IsNameNull tests for that first.
                    Return CType(Me(Me.tableEquipmentAims.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eqID() As Integer
            Get
                Try 
                    ' Unlike EquipmentIndexRow.id, eqID allows nulls, so this getter uses the
                    ' DBNull wrapper and can throw StrongTypingException.
                    Return CType(Me(Me.tableEquipmentAims.eqIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eqID' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.eqIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AimsSourceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.AimsSourceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AimsSourceID' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.AimsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.ControlStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripID' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.ControlStripNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripName' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.ControlStripNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VariantName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.VariantNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VariantName' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.VariantNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlVariantID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.ControlVariantIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlVariantID' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.ControlVariantIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aim() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.AimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aim' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                ' Aim values longer than 20 characters exceed the column's MaxLength and are
                ' rejected on assignment.
                Me(Me.tableEquipmentAims.AimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hidden() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentAims.HiddenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hidden' in table 'EquipmentAims' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentAims.HiddenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            ' Returns True when Name holds DBNull, the state in which the Name getter throws.
            Return Me.IsNull(Me.tableEquipmentAims.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableEquipmentAims.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableEquipmentAims.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableEquipmentAims.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseqIDNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.eqIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteqIDNull()
            ' Puts DBNull into eqID. The column allows nulls, so this succeeds even though the
            ' column is auto-numbered.
            Me(Me.tableEquipmentAims.eqIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAimsSourceIDNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.AimsSourceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAimsSourceIDNull()
            Me(Me.tableEquipmentAims.AimsSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripIDNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.ControlStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripIDNull()
            Me(Me.tableEquipmentAims.ControlStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripNameNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.ControlStripNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripNameNull()
            Me(Me.tableEquipmentAims.ControlStripNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVariantNameNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.VariantNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVariantNameNull()
            Me(Me.tableEquipmentAims.VariantNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlVariantIDNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.ControlVariantIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlVariantIDNull()
            Me(Me.tableEquipmentAims.ControlVariantIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAimNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.AimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAimNull()
            Me(Me.tableEquipmentAims.AimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHiddenNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentAims.HiddenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHiddenNull()
            ' Writes DBNull into Hidden. Afterwards IsHiddenNull returns True and reading Hidden
            ' throws StrongTypingException.
            Me(Me.tableEquipmentAims.HiddenColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EquipmentIndexRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row already cast to EquipmentIndexRow, so typed event handlers need no cast of
        ''' their own.
        ''' </summary>
        Private eventRow As EquipmentIndexRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EquipmentIndexRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stores the row and the action passed in by the table's On overrides. They are
            ' exposed unchanged through Row and Action.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EquipmentIndexRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the DataRowAction reported by the base table event, for example Add,
                ' Change or Delete.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EquipmentAimsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row already cast to EquipmentAimsRow for handlers of the four typed
        ''' EquipmentAims events.
        ''' </summary>
        Private eventRow As EquipmentAimsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EquipmentAimsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Keeps the row and the action passed in by the EquipmentAimsDataTable On overrides,
            ' exposed unchanged through Row and Action.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EquipmentAimsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the DataRowAction that the base table event reported for this row.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
