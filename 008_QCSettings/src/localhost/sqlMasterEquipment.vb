' A strongly typed ADO.NET DataSet holding one EquipmentMaster table. The table has an
' auto-increment integer key, the text columns Model, Process and NPR, five decimal columns and an
' integer ProductCode. The outer class builds the table in InitClass and caches a reference to it.
' It re-binds that reference, and the table's cached column fields, through InitVars whenever the
' table set is rebuilt: after deserialization, XML reading, cloning or removal of a table. The
' nested table class turns base DataTable notifications into typed events carrying
' EquipmentMasterRowChangeEvent. The row class exposes typed properties that report DBNull reads
' as StrongTypingException. Shared schema-provider methods publish the dataset schema to XML
' serialization and add it to a schema set only when no byte-identical copy is already there.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("sqlMasterEquipment"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
     System.Serializable()>  _
    Public Class sqlMasterEquipment
        Inherits DataSet
        
        ''' <summary>
        ''' Cached typed reference to the table held in Tables. InitClass sets it and InitVars
        ''' refreshes it. It must be re-synced whenever the table collection is rebuilt, or
        ''' EquipmentMaster returns a stale table or Nothing.
        ''' </summary>
        Private tableEquipmentMaster As EquipmentMasterDataTable
        
        ''' <summary>
        ''' Backing value for the overridden SchemaSerializationMode. It starts as IncludeSchema, so
        ''' the schema travels with the data unless a caller switches to ExcludeSchema.
        ''' </summary>
        Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        
        ''' <summary>
        ''' Fresh construction. InitClass runs inside BeginInit/EndInit so the table and its
        ''' constraints are set up as one initialization. The handler is attached afterwards, so
        ''' adding the table in InitClass raises no SchemaChanged call.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.BeginInit
            Me.InitClass
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor. Passing false to the base stops it from building the
        ''' schema, because this constructor decides how the schema is rebuilt, based on the payload
        ''' format.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context, false)
            ' Binary payload: the base has already restored the typed tables. InitVars(false) only
            ' re-binds the dataset field, because the table's own deserialization constructor
            ' already ran its InitVars.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            ' XML-style payload: the schema arrives as a string stored under the key "XmlSchema".
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
            ' When the schema was included, it is first read into a plain DataSet. The
            ' EquipmentMaster table is then re-created as the typed class, so later casts to
            ' EquipmentMasterDataTable succeed.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As DataSet = New DataSet()
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                ' If the incoming schema has no EquipmentMaster table, no typed table is added,
                ' and after InitVars the EquipmentMaster property returns Nothing.
                If (Not (ds.Tables("EquipmentMaster")) Is Nothing) Then
                    MyBase.Tables.Add(New EquipmentMasterDataTable(ds.Tables("EquipmentMaster")))
                End If
                ' Dataset-level settings are copied before Merge, so the merged columns and data
                ' follow the incoming locale, case rule and constraint setting.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' Merge with MissingSchemaAction.Add fills the column-less typed table with the
                ' incoming columns and adds any other tables. Passing false as preserveChanges
                ' lets incoming values win.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' Full InitVars is needed here because the typed table's column fields are still
                ' empty after its copy constructor; Merge has only just created those columns.
                Me.InitVars
            Else
                ' Schema excluded: the schema string is read straight into this instance's
                ' existing structure.
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Row data is loaded only after the schema exists, since the data is mapped onto those
            ' tables and columns.
            Me.GetSerializationData(info, context)
            ' Handlers are attached last, so the table additions made while rebuilding the schema
            ' do not trigger SchemaChanged.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        ''' <summary>
        ''' Typed access to the single table. The value is whatever InitVars last cached, so it can
        ''' be Nothing after a deserialization whose schema lacked the table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property EquipmentMaster() As EquipmentMasterDataTable
            Get
                Return Me.tableEquipmentMaster
            End Get
        End Property
        
        ''' <summary>
        ''' Overridden so the mode is kept in this class's own field, which Clone and InitClass set
        ''' explicitly.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.BrowsableAttribute(true),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
        Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
            Get
                Return Me._schemaSerializationMode
            End Get
            Set
                Me._schemaSerializationMode = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to hide it from designer serialization. It returns the
        ''' same collection as the base.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Tables() As DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        ''' <summary>
        ''' Same pattern as Tables: it returns the base relations unchanged and is hidden from
        ''' designer serialization.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Relations() As DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        ''' <summary>
        ''' Base DataSet hook for building the derived schema. It repeats the fresh-construction
        ''' steps but does not attach the SchemaChanged handler.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The base clone copies the structure. The clone's cached fields are then re-bound to its
        ''' own table and columns, so they do not point at this instance's objects. The
        ''' serialization mode is copied explicitly so the clone behaves like the source.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As DataSet
            Dim cln As sqlMasterEquipment = CType(MyBase.Clone,sqlMasterEquipment)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning false keeps designer serialization from writing the table collection, since
        ''' the typed class rebuilds its tables itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Same reason as ShouldSerializeTables, applied to relations.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' XML read entry point. In IncludeSchema mode, Reset drops the table built by InitClass.
        ''' The schema and data are then rebuilt from the reader through the same wrap-copy-merge
        ''' sequence as the deserialization constructor. Otherwise data is read into the existing
        ''' schema and the cached fields are refreshed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Me.Reset
                Dim ds As DataSet = New DataSet()
                ds.ReadXml(reader)
                If (Not (ds.Tables("EquipmentMaster")) Is Nothing) Then
                    MyBase.Tables.Add(New EquipmentMasterDataTable(ds.Tables("EquipmentMaster")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                Me.InitVars
            Else
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            ' Writes the schema into memory, then rewinds to position 0 so XmlSchema.Read parses
            ' from the start instead of hitting the end of the stream.
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        ''' <summary>
        ''' Convenience overload that also re-binds the table's column fields. It is used after
        ''' Merge, Clone, XML reads and table removal.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        ''' <summary>
        ''' Looks the table up by name. A missing table leaves the field Nothing. A table with that
        ''' name that is not the typed class makes the cast throw InvalidCastException. The column
        ''' re-bind is skipped when initTable is false or no table exists.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            Me.tableEquipmentMaster = CType(MyBase.Tables("EquipmentMaster"),EquipmentMasterDataTable)
            If (initTable = true) Then
                If (Not (Me.tableEquipmentMaster) Is Nothing) Then
                    Me.tableEquipmentMaster.InitVars
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Fixed identity of the dataset. Namespace becomes the XML namespace and the target
        ''' namespace that the schema-provider methods compare. EnforceConstraints makes the primary
        ''' key on id apply to every added row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.DataSetName = "sqlMasterEquipment"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/sqlMasterEquipment.xsd"
            Me.EnforceConstraints = true
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            Me.tableEquipmentMaster = New EquipmentMasterDataTable()
            MyBase.Tables.Add(Me.tableEquipmentMaster)
        End Sub
        
        ''' <summary>
        ''' Keeps the designer from persisting the table property, matching ShouldSerializeTables.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeEquipmentMaster() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Reacts only to removals. For example, Tables.Remove("EquipmentMaster") fires a Remove
        ''' action, and InitVars then sets the cached field to Nothing instead of leaving it
        ''' pointing at a detached table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Schema provider named by the XmlSchemaProvider attribute. It describes the dataset
        ''' element as a sequence holding one xs:any from the dataset namespace, and registers the
        ''' full dataset schema in xs. A temporary instance is created only to read its namespace
        ''' and schema.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim ds As sqlMasterEquipment = New sqlMasterEquipment()
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If xs already has schemas for this target namespace, the new schema is compared byte
            ' by byte with each of them to avoid adding a duplicate.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' s1 holds the serialized new schema once. s2 is refilled for every candidate.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' Truncating s2 clears the previous candidate's bytes before writing the
                        ' next one, so lengths compare correctly.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Different lengths mean the schemas differ, so the byte scan is skipped.
                        ' Example: 1200 bytes against 1180 moves straight to the next candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams in step until the end or the first differing
                            ' byte. Each ReadByte advances the position, so a mismatch at byte 300
                            ' of 1200 stops with s1.Position at 301.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. The existing schema
                            ' is reused and nothing is added.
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
            ' Reached when the namespace is absent or no candidate matched byte for byte, so the
            ' dataset schema is registered.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Signature shared by the four typed row events. The argument carries the typed row and
        ''' the DataRowAction.
        ''' </summary>
        Public Delegate Sub EquipmentMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As EquipmentMasterRowChangeEvent)
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class EquipmentMasterDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached column references, filled by InitClass for new tables or by InitVars when
            ''' columns come from elsewhere. The row properties reach every column through these
            ''' fields.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnModel As DataColumn
            
            Private columnProcess As DataColumn
            
            Private columnNPR As DataColumn
            
            Private columnVolT1 As DataColumn
            
            Private columnVolT2 As DataColumn
            
            Private columnVolT3 As DataColumn
            
            Private columnVolT4 As DataColumn
            
            Private columnVolT5 As DataColumn
            
            Private columnProductCode As DataColumn
            
            ''' <summary>
            ''' New empty table. TableName is set before InitClass so the columns and constraint are
            ''' created on the correctly named table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "EquipmentMaster"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Copy constructor used when rebuilding from a plain DataSet. It copies table-level
            ''' settings only; its columns come later from Merge. The source table must belong to a
            ''' DataSet, because its settings are read. CaseSensitive, Locale and Namespace are
            ''' copied only when they differ from the source dataset's values. Otherwise they stay
            ''' inherited from whichever dataset this table joins. Locales are compared by culture
            ''' name.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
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
            
            ''' <summary>
            ''' Deserialization constructor. The base restores the columns, and InitVars then binds
            ''' the cached column fields to them by name.
            ''' </summary>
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
            Public ReadOnly Property ModelColumn() As DataColumn
                Get
                    Return Me.columnModel
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ProcessColumn() As DataColumn
                Get
                    Return Me.columnProcess
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property NPRColumn() As DataColumn
                Get
                    Return Me.columnNPR
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VolT1Column() As DataColumn
                Get
                    Return Me.columnVolT1
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VolT2Column() As DataColumn
                Get
                    Return Me.columnVolT2
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VolT3Column() As DataColumn
                Get
                    Return Me.columnVolT3
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VolT4Column() As DataColumn
                Get
                    Return Me.columnVolT4
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VolT5Column() As DataColumn
                Get
                    Return Me.columnVolT5
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ProductCodeColumn() As DataColumn
                Get
                    Return Me.columnProductCode
                End Get
            End Property
            
            ''' <summary>
            ''' Typed shortcut for Rows.Count, hidden from property browsers.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Positional typed access. An index outside 0 to Count-1 fails in Rows before the
            ''' cast.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As EquipmentMasterRow
                Get
                    Return CType(Me.Rows(index),EquipmentMasterRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Raised after base RowChanging handlers, from OnRowChanging. The other three events
            ''' follow the same pattern.
            ''' </summary>
            Public Event EquipmentMasterRowChanging As EquipmentMasterRowChangeEventHandler
            
            Public Event EquipmentMasterRowChanged As EquipmentMasterRowChangeEventHandler
            
            Public Event EquipmentMasterRowDeleting As EquipmentMasterRowChangeEventHandler
            
            Public Event EquipmentMasterRowDeleted As EquipmentMasterRowChangeEventHandler
            
            ''' <summary>
            ''' Adds a row built by NewEquipmentMasterRow. A row belonging to another table, or
            ''' already added, is rejected by Rows.Add.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddEquipmentMasterRow(ByVal row As EquipmentMasterRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Builds and adds a row in one call. The values are positional and must follow the
            ''' column order set in InitClass. The leading Nothing leaves id untouched, so it keeps
            ''' its auto-increment value: with the default seed 0 and step 1, the third row added to
            ''' an empty table gets id 2. A Nothing Model leaves DBNull, which the non-null rule
            ''' rejects on add. A Model longer than 50 characters is rejected when assigned.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddEquipmentMasterRow(ByVal Model As String, ByVal Process As String, ByVal NPR As String, ByVal VolT1 As Decimal, ByVal VolT2 As Decimal, ByVal VolT3 As Decimal, ByVal VolT4 As Decimal, ByVal VolT5 As Decimal, ByVal ProductCode As Integer) As EquipmentMasterRow
                Dim rowEquipmentMasterRow As EquipmentMasterRow = CType(Me.NewRow,EquipmentMasterRow)
                Dim columnValuesArray() As Object = New Object() {Nothing, Model, Process, NPR, VolT1, VolT2, VolT3, VolT4, VolT5, ProductCode}
                rowEquipmentMasterRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowEquipmentMasterRow)
                Return rowEquipmentMasterRow
            End Function
            
            ''' <summary>
            ''' Looks up by primary key, which the UniqueConstraint in InitClass sets to id. It
            ''' returns Nothing when no row has that id.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As EquipmentMasterRow
                Return CType(Me.Rows.Find(New Object() {id}),EquipmentMasterRow)
            End Function
            
            ''' <summary>
            ''' Enumerates the rows. Items are EquipmentMasterRow instances typed as Object, so a
            ''' For Each needs the typed loop variable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' Re-binds the column fields to the clone's own columns, so the clone's row properties
            ''' do not read this table's column objects.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As EquipmentMasterDataTable = CType(MyBase.Clone,EquipmentMasterDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Lets the base create copies of the correct typed class when it clones or copies this
            ''' table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New EquipmentMasterDataTable()
            End Function
            
            ''' <summary>
            ''' Binds fields by column name. A column missing from the current schema leaves its
            ''' field Nothing, and the matching row property then fails.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnModel = MyBase.Columns("Model")
                Me.columnProcess = MyBase.Columns("Process")
                Me.columnNPR = MyBase.Columns("NPR")
                Me.columnVolT1 = MyBase.Columns("VolT1")
                Me.columnVolT2 = MyBase.Columns("VolT2")
                Me.columnVolT3 = MyBase.Columns("VolT3")
                Me.columnVolT4 = MyBase.Columns("VolT4")
                Me.columnVolT5 = MyBase.Columns("VolT5")
                Me.columnProductCode = MyBase.Columns("ProductCode")
            End Sub
            
            ''' <summary>
            ''' Creates the ten columns in the order that AddEquipmentMasterRow's value array relies
            ''' on. The constraint with isPrimaryKey true makes id the primary key that FindByid
            ''' needs. Because id is ReadOnly, a row's id cannot be changed once the row is in the
            ''' table. Only id and Model refuse DBNull. MaxLength makes over-long Model, Process or
            ''' NPR values throw on assignment.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnModel = New DataColumn("Model", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnModel)
                Me.columnProcess = New DataColumn("Process", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProcess)
                Me.columnNPR = New DataColumn("NPR", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnNPR)
                Me.columnVolT1 = New DataColumn("VolT1", GetType(Decimal), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVolT1)
                Me.columnVolT2 = New DataColumn("VolT2", GetType(Decimal), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVolT2)
                Me.columnVolT3 = New DataColumn("VolT3", GetType(Decimal), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVolT3)
                Me.columnVolT4 = New DataColumn("VolT4", GetType(Decimal), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVolT4)
                Me.columnVolT5 = New DataColumn("VolT5", GetType(Decimal), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVolT5)
                Me.columnProductCode = New DataColumn("ProductCode", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProductCode)
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                Me.columnModel.AllowDBNull = false
                Me.columnModel.MaxLength = 50
                Me.columnProcess.MaxLength = 20
                Me.columnNPR.MaxLength = 255
            End Sub
            
            ''' <summary>
            ''' Returns a detached row carrying this table's schema. It does not appear in Rows
            ''' until passed to AddEquipmentMasterRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewEquipmentMasterRow() As EquipmentMasterRow
                Return CType(Me.NewRow,EquipmentMasterRow)
            End Function
            
            ''' <summary>
            ''' Makes NewRow produce EquipmentMasterRow instances. Without this override, the casts
            ''' in NewEquipmentMasterRow and Item would fail.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New EquipmentMasterRow(builder)
            End Function
            
            ''' <summary>
            ''' Tells the base which row class this table creates.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(EquipmentMasterRow)
            End Function
            
            ''' <summary>
            ''' Base handlers run first. The typed event's backing delegate is checked so the
            ''' wrapper argument is allocated only when someone has subscribed.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.EquipmentMasterRowChangedEvent) Is Nothing) Then
                    RaiseEvent EquipmentMasterRowChanged(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Same pattern as OnRowChanged, raised before the change is applied.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.EquipmentMasterRowChangingEvent) Is Nothing) Then
                    RaiseEvent EquipmentMasterRowChanging(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Same pattern for completed deletions. Wrapping the argument only reads e.Row and
            ''' e.Action.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.EquipmentMasterRowDeletedEvent) Is Nothing) Then
                    RaiseEvent EquipmentMasterRowDeleted(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Same pattern, raised before a row is deleted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.EquipmentMasterRowDeletingEvent) Is Nothing) Then
                    RaiseEvent EquipmentMasterRowDeleting(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Removes the row from the collection outright, unlike Delete. A removed row is no
            ''' longer tracked as a pending deletion.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveEquipmentMasterRow(ByVal row As EquipmentMasterRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Schema provider for the table on its own. It allows any number of XML Schema
            ''' elements, followed by exactly one diffgram element, both validated laxly. The two
            ''' fixed attributes record the dataset namespace and the typed table name. The dataset
            ''' schema is then added to xs with the same byte-compare duplicate check as
            ''' GetTypedDataSetSchema.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                Dim ds As sqlMasterEquipment = New sqlMasterEquipment()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                ' MinOccurs 0 with MaxOccurs Decimal.MaxValue means the schema part may be absent
                ' or repeated without limit.
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                ' MinOccurs 1 with the default MaxOccurs makes the diffgram element required
                ' exactly once.
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "EquipmentMasterDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Same duplicate check as the dataset method: a byte-identical schema already in
                ' xs means the type is returned without adding anything.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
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
        Public Class EquipmentMasterRow
            Inherits DataRow
            
            ''' <summary>
            ''' Owning typed table, captured once when the row is built. It is used to reach the
            ''' cached column objects.
            ''' </summary>
            Private tableEquipmentMaster As EquipmentMasterDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                Me.tableEquipmentMaster = CType(Me.Table,EquipmentMasterDataTable)
            End Sub
            
            ''' <summary>
            ''' Plain cast without a DBNull guard, since id disallows nulls. Setting it on a row
            ''' already in the table fails because the column is ReadOnly.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    Return CType(Me(Me.tableEquipmentMaster.idColumn),Integer)
                End Get
                Set
                    Me(Me.tableEquipmentMaster.idColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' No StrongTypingException wrapper here. A detached row whose Model was never set
            ''' still holds DBNull, so reading it throws a plain InvalidCastException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Model() As String
                Get
                    Return CType(Me(Me.tableEquipmentMaster.ModelColumn),String)
                End Get
                Set
                    Me(Me.tableEquipmentMaster.ModelColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Reading DBNull fails the cast. That failure is rethrown as StrongTypingException
            ''' with the original as inner exception, so call IsProcessNull first. Values over 20
            ''' characters are rejected on set.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Process() As String
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.ProcessColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Process' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.ProcessColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same DBNull handling as Process. The setter rejects values over 255 characters.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property NPR() As String
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.NPRColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'NPR' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.NPRColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Nullable decimal column. Reading DBNull raises StrongTypingException, and clearing
            ''' the value takes SetVolT1Null because the setter takes a non-nullable Decimal.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property VolT1() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.VolT1Column),Decimal)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'VolT1' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.VolT1Column) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same pattern as VolT1 for the second decimal column.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property VolT2() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.VolT2Column),Decimal)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'VolT2' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.VolT2Column) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same pattern as VolT1 for the third decimal column.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property VolT3() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.VolT3Column),Decimal)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'VolT3' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.VolT3Column) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same pattern as VolT1 for the fourth decimal column.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property VolT4() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.VolT4Column),Decimal)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'VolT4' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.VolT4Column) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same pattern as VolT1 for the fifth decimal column.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property VolT5() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.VolT5Column),Decimal)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'VolT5' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.VolT5Column) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Nullable integer column. Check IsProductCodeNull before reading, since DBNull
            ''' becomes StrongTypingException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ProductCode() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableEquipmentMaster.ProductCodeColumn),Integer)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'ProductCode' in table 'EquipmentMaster' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableEquipmentMaster.ProductCodeColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Guard for the Process getter, which throws on DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsProcessNull() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.ProcessColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull directly, bypassing the typed setter.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetProcessNull()
                Me(Me.tableEquipmentMaster.ProcessColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Guard for the NPR getter.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsNPRNull() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.NPRColumn)
            End Function
            
            ''' <summary>
            ''' Clears NPR to DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetNPRNull()
                Me(Me.tableEquipmentMaster.NPRColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Guard for VolT1; a Decimal cannot hold DBNull, so this is the only null test.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsVolT1Null() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.VolT1Column)
            End Function
            
            ''' <summary>
            ''' Only way to clear VolT1, since its setter accepts only Decimal values.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetVolT1Null()
                Me(Me.tableEquipmentMaster.VolT1Column) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Guard for VolT2.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsVolT2Null() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.VolT2Column)
            End Function
            
            ''' <summary>
            ''' Clears VolT2 to DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetVolT2Null()
                Me(Me.tableEquipmentMaster.VolT2Column) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Guard for VolT3.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsVolT3Null() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.VolT3Column)
            End Function
            
            ''' <summary>
            ''' Clears VolT3 to DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetVolT3Null()
                Me(Me.tableEquipmentMaster.VolT3Column) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Guard for VolT4.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsVolT4Null() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.VolT4Column)
            End Function
            
            ''' <summary>
            ''' Clears VolT4 to DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetVolT4Null()
                Me(Me.tableEquipmentMaster.VolT4Column) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Guard for VolT5.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsVolT5Null() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.VolT5Column)
            End Function
            
            ''' <summary>
            ''' Clears VolT5 to DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetVolT5Null()
                Me(Me.tableEquipmentMaster.VolT5Column) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Guard for ProductCode, whose getter throws on DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsProductCodeNull() As Boolean
                Return Me.IsNull(Me.tableEquipmentMaster.ProductCodeColumn)
            End Function
            
            ''' <summary>
            ''' Only way to clear ProductCode, since its setter takes an Integer.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetProductCodeNull()
                Me(Me.tableEquipmentMaster.ProductCodeColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class EquipmentMasterRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' Row and action captured at construction. They are exposed read-only, so handlers
            ''' cannot swap them.
            ''' </summary>
            Private eventRow As EquipmentMasterRow
            
            Private eventAction As DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As EquipmentMasterRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As EquipmentMasterRow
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
