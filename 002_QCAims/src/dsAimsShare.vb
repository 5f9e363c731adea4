'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAimsShare"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsAimsShare
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed handle on the first table. InitClass sets it when the set is built fresh, and InitVars
    ''' looks it up again by name whenever the table collection is rebuilt. It can therefore be
    ''' Nothing after loading a schema that has no table of that name.
    ''' </summary>
    Private tableDataTableAimsShare As DataTableAimsShareDataTable
    
    ''' <summary>
    ''' Typed handle on the adjustments table. It follows the same rules as the field above:
    ''' InitClass sets it, InitVars refreshes it by name, and it is Nothing when the loaded schema
    ''' has no such table.
    ''' </summary>
    Private tableDataTableAdjustments As DataTableAdjustmentsDataTable
    
    ''' <summary>
    ''' Backing value for the SchemaSerializationMode override. It starts at IncludeSchema, so
    ''' unless a caller changes it, the serialized form carries the full schema, and the
    ''' deserializing constructor takes its IncludeSchema branch.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds an empty set that holds both tables and their columns, then wires removal tracking.
    ''' The handlers are attached after InitClass, so the two table additions made there happen
    ''' before anything listens.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the whole schema setup, so the base DataSet treats the
        ' table additions in InitClass as one initialization step.
        Me.BeginInit
        Me.InitClass
        ' One handler serves both the table and the relation collections. SchemaChanged acts only
        ' on removals, and it re-runs InitVars so the typed fields never keep pointing at a table
        ' that has left the set.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Rebuilds the set from serialized state. The base is told not to build the structure itself
    ''' (the False argument), so this constructor chooses how the schema and the data are restored.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' For a binary stream the base has already restored the tables. InitVars(False) then
        ' re-points only the two table fields and leaves each table's column fields alone.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips both the XML schema handling and GetSerializationData below,
            ' which only the XML path needs.
            Return
        End If
        ' On the XML path the schema arrives as XSD text stored under the "XmlSchema" key. Both
        ' branches below parse it from a string reader.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' IncludeSchema reads the schema into a throwaway DataSet first, so the tables with the
        ' two known names can be re-created as typed tables before any columns exist. The other
        ' mode reads the schema straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' A typed table is created only for a name that appears in the schema. A missing name
            ' leaves the matching field Nothing after InitVars, so callers of the typed properties
            ' must allow for that.
            If (Not (ds.Tables("DataTableAimsShare")) Is Nothing) Then
                ' The table-copy constructor copies only the name and table-level settings, not
                ' columns. The columns arrive later through the Merge with
                ' MissingSchemaAction.Add.
                MyBase.Tables.Add(New DataTableAimsShareDataTable(ds.Tables("DataTableAimsShare")))
            End If
            If (Not (ds.Tables("DataTableAdjustments")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableAdjustmentsDataTable(ds.Tables("DataTableAdjustments")))
            End If
            ' The name, prefix, namespace, locale, case sensitivity and constraint flag are copied
            ' before the Merge. The merge then runs under the serialized settings rather than the
            ' defaults of a fresh instance.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Passing False for preserveChanges and MissingSchemaAction.Add makes the merge add
            ' every column that the empty typed tables lack, and anything else the schema-only
            ' DataSet holds.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Runs only after the Merge. Before it, the typed tables have no columns, so the
            ' column fields would all resolve to Nothing.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data from the serialization info. It must come after the schema steps
        ' above, because the rows need their columns to exist.
        Me.GetSerializationData(info, context)
        ' The removal handlers are attached last, on this path just as on the binary one, so the
        ' table additions made during deserialization never reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached field rather than looking the table up. The result reflects the last
    ''' InitClass or InitVars and is Nothing if the table is absent.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTableAimsShare() As DataTableAimsShareDataTable
        Get
            Return Me.tableDataTableAimsShare
        End Get
    End Property
    
    ''' <summary>
    ''' Cached accessor for the adjustments table. It has the same staleness and Nothing rules as
    ''' the DataTableAimsShare property above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTableAdjustments() As DataTableAdjustmentsDataTable
        Get
            Return Me.tableDataTableAdjustments
        End Get
    End Property
    
    ''' <summary>
    ''' Overrides the base property with a local field. Clone copies the field explicitly, and the
    ''' deserializing constructor reads the mode through DetermineSchemaSerializationMode rather
    ''' than through this property.
    ''' </summary>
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
    
    ''' <summary>
    ''' Shadows the base collection only to hide it from designer serialization. It returns the very
    ''' same collection, so adding or removing through it triggers SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Hides the relation collection from designer serialization. The set defines no relations of
    ''' its own, but removals here still fire SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Rebuilds the standard two-table schema on an instance the base is preparing. It repeats the
    ''' public constructor's steps without attaching the removal handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone copies structure but not data. InitVars then points the copy's typed fields
    ''' at the copy's own tables and columns, and the serialization mode is carried over by hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsAimsShare = CType(MyBase.Clone,dsAimsShare)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps designers from persisting the table collection. The tables always come
    ''' from InitClass, so persisting them would duplicate that work.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same reasoning as ShouldSerializeTables: the set declares no relations to persist.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads XML written by the serializable form. It either rebuilds typed tables from an embedded
    ''' schema or reads into the tables that already exist.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the tables that InitClass created. Without it, adding typed tables with
            ' the same names below would collide with the existing ones.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Reads both the schema and the rows into a plain DataSet. The typed tables are then
            ' created empty and filled by the Merge.
            ds.ReadXml(reader)
            If (Not (ds.Tables("DataTableAimsShare")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableAimsShareDataTable(ds.Tables("DataTableAimsShare")))
            End If
            If (Not (ds.Tables("DataTableAdjustments")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableAdjustmentsDataTable(ds.Tables("DataTableAdjustments")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' As in the deserializing constructor, the merge adds the missing columns and the rows
            ' into the empty typed tables, and InitVars then binds the column fields.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an embedded schema the stream is read into the current tables. InitVars then
            ' refreshes the fields in case reading added or replaced tables.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces the schema as an XmlSchema object. It writes this set's XSD into memory and parses
    ''' it back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream before parsing. Without this the reader would start at the end of
        ' what was just written and find no schema.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Full refresh: re-points both table fields and then each table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks both tables up by name. Passing False refreshes only the table fields, which is what
    ''' the binary deserialization path needs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' A name lookup yields Nothing when the table is absent, and the Nothing checks below then
        ' skip the column refresh for that table.
        Me.tableDataTableAimsShare = CType(MyBase.Tables("DataTableAimsShare"),DataTableAimsShareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTableAimsShare) Is Nothing) Then
                Me.tableDataTableAimsShare.InitVars
            End If
        End If
        Me.tableDataTableAdjustments = CType(MyBase.Tables("DataTableAdjustments"),DataTableAdjustmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTableAdjustments) Is Nothing) Then
                Me.tableDataTableAdjustments.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Defines the fixed schema for this set: its name, its namespace and two empty typed tables.
    ''' Both GetTypedDataSetSchema and GetTypedTableSchema read that namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAimsShare"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAimsShare.xsd"
        ' With constraints enforced, column rules such as MaxLength are checked as values are set,
        ' not deferred.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Each table is created and stored in its field before being added. That way the fields
        ' are valid even though InitVars is never run on a fresh instance.
        Me.tableDataTableAimsShare = New DataTableAimsShareDataTable()
        MyBase.Tables.Add(Me.tableDataTableAimsShare)
        Me.tableDataTableAdjustments = New DataTableAdjustmentsDataTable()
        MyBase.Tables.Add(Me.tableDataTableAdjustments)
    End Sub
    
    ''' <summary>
    ''' Designers find this by naming convention for the DataTableAimsShare property. Returning
    ''' False keeps the table's contents out of persisted designer code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTableAimsShare() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same convention for the DataTableAdjustments property, with the same effect.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTableAdjustments() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handles changes to both the table and the relation collections. Additions are ignored; after
    ''' a removal such as Tables.Remove("DataTableAdjustments"), InitVars sets that field to
    ''' Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' XmlSerializer calls this through the XmlSchemaProvider attribute. It returns a complex type
    ''' whose content is a single any element in this set's namespace, and it makes sure the set's
    ''' full schema is present in xs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and the schema. Both come from InitClass, so
        ' every instance gives the same values.
        Dim ds As dsAimsShare = New dsAimsShare()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' If schemas for this target namespace are already registered, each one is compared with
        ' this set's schema before anything is added.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This set's schema is written once into s1, and each candidate is written into s2
                ' in turn.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' Empties s2 before writing each candidate, so a shorter candidate never
                    ' inherits bytes left over from a longer one.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Only same-length candidates get the byte comparison. Any other length goes
                    ' straight on to the next candidate.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Reads both buffers in step until s1 is exhausted or a pair of bytes
                        ' differs. When s1 has been read to its end, the schema counts as already
                        ' registered and the type is returned without adding anything.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both memory streams on every exit, including the early
                ' Return inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when no registered schema counted as a match, or when the namespace was absent.
        ' The set's schema is added, and the same complex type is returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the four typed row events of the first table. The event argument
    ''' carries the typed row and the DataRowAction.
    ''' </summary>
    Public Delegate Sub DataTableAimsShareRowChangeEventHandler(ByVal sender As Object, ByVal e As DataTableAimsShareRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the typed row events of the adjustments table.
    ''' </summary>
    Public Delegate Sub DataTableAdjustmentsRowChangeEventHandler(ByVal sender As Object, ByVal e As DataTableAdjustmentsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class DataTableAimsShareDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field is created by InitClass and found again by name in InitVars. The row
        ''' properties go through these fields, so they must be refreshed whenever the columns are
        ''' rebuilt.
        ''' </summary>
        Private columnAimSourceID As Global.System.Data.DataColumn
        
        Private columnNPR As Global.System.Data.DataColumn
        
        Private columnAim As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnReferenceStripID As Global.System.Data.DataColumn
        
        Private columnReferenceOffsetID As Global.System.Data.DataColumn
        
        Private columnControlStripID As Global.System.Data.DataColumn
        
        Private columnControlStripName As Global.System.Data.DataColumn
        
        Private columnVariantName As Global.System.Data.DataColumn
        
        Private columnVariantID As Global.System.Data.DataColumn
        
        Private columnCountOfID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the table with all eleven columns. TableName is set first so the table already
        ''' has its final name when InitClass adds columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTableAimsShare"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Used when wrapping a table read from a schema. Case sensitivity, locale and namespace
        ''' are copied only where they differ from the owning DataSet, so settings the source merely
        ''' inherited stay inherited. The source must belong to a DataSet.
        ''' </summary>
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
            ' No columns or rows are copied; the caller's Merge adds them afterwards.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base restores columns and rows from the serialized state, and InitVars then binds
        ''' the column fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached column. Rows use it for every read and write of the auto-numbered
        ''' identity value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AimSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAimSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NPRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferenceStripIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenceStripID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferenceOffsetIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenceOffsetID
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
        Public ReadOnly Property VariantIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVariantID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountOfIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountOfID
            End Get
        End Property
        
        ''' <summary>
        ''' Same as Rows.Count. It is hidden from property browsers so it does not appear beside the
        ''' column properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the indexed row to the typed row. An index outside 0 to Count minus 1 fails inside
        ''' Rows before the cast is reached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTableAimsShareRow
            Get
                Return CType(Me.Rows(index),DataTableAimsShareRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised after the base handling in OnRowChanging, with the typed row and the action.
        ''' </summary>
        Public Event DataTableAimsShareRowChanging As DataTableAimsShareRowChangeEventHandler
        
        Public Event DataTableAimsShareRowChanged As DataTableAimsShareRowChangeEventHandler
        
        Public Event DataTableAimsShareRowDeleting As DataTableAimsShareRowChangeEventHandler
        
        Public Event DataTableAimsShareRowDeleted As DataTableAimsShareRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that the caller made with NewDataTableAimsShareRow. The row must come from
        ''' this table and must not already be attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTableAimsShareRow(ByVal row As DataTableAimsShareRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and attaches a row in one call, and returns it so the caller can read the
        ''' generated AimSourceID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTableAimsShareRow(ByVal NPR As String, ByVal Aim As String, ByVal Code As String, ByVal ReferenceStripID As Integer, ByVal ReferenceOffsetID As Integer, ByVal ControlStripID As Integer, ByVal ControlStripName As String, ByVal VariantName As String, ByVal VariantID As Integer, ByVal CountOfID As Integer) As DataTableAimsShareRow
            Dim rowDataTableAimsShareRow As DataTableAimsShareRow = CType(Me.NewRow,DataTableAimsShareRow)
            ' The values follow the column order from InitClass, so reordering the columns there
            ' means reordering this array too. The leading Nothing leaves AimSourceID at the
            ' auto-increment value NewRow assigned. A Code string longer than 15 characters is
            ' rejected.
            Dim columnValuesArray() As Object = New Object() {Nothing, NPR, Aim, Code, ReferenceStripID, ReferenceOffsetID, ControlStripID, ControlStripName, VariantName, VariantID, CountOfID}
            rowDataTableAimsShareRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTableAimsShareRow)
            Return rowDataTableAimsShareRow
        End Function
        
        ''' <summary>
        ''' Enumerates the rows collection. Every row is built by NewRowFromBuilder, so each item
        ''' can be cast to DataTableAimsShareRow inside For Each.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone returns this typed class because of CreateInstance. InitVars then binds
        ''' the copy's column fields to the copy's own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTableAimsShareDataTable = CType(MyBase.Clone,DataTableAimsShareDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base uses this whenever it needs a new table of the same kind, which keeps clones
        ''' and copies typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTableAimsShareDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds the eleven fields by column name. A column missing from a loaded schema leaves
        ''' its field Nothing, and the row accessor for it then fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAimSourceID = MyBase.Columns("AimSourceID")
            Me.columnNPR = MyBase.Columns("NPR")
            Me.columnAim = MyBase.Columns("Aim")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnReferenceStripID = MyBase.Columns("ReferenceStripID")
            Me.columnReferenceOffsetID = MyBase.Columns("ReferenceOffsetID")
            Me.columnControlStripID = MyBase.Columns("ControlStripID")
            Me.columnControlStripName = MyBase.Columns("ControlStripName")
            Me.columnVariantName = MyBase.Columns("VariantName")
            Me.columnVariantID = MyBase.Columns("VariantID")
            Me.columnCountOfID = MyBase.Columns("CountOfID")
        End Sub
        
        ''' <summary>
        ''' Creates the eleven columns in order, then applies auto-increment and the length limits.
        ''' The column order here is what AddDataTableAimsShareRow's value array depends on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAimSourceID = New Global.System.Data.DataColumn("AimSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAimSourceID)
            Me.columnNPR = New Global.System.Data.DataColumn("NPR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPR)
            Me.columnAim = New Global.System.Data.DataColumn("Aim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAim)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnReferenceStripID = New Global.System.Data.DataColumn("ReferenceStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenceStripID)
            Me.columnReferenceOffsetID = New Global.System.Data.DataColumn("ReferenceOffsetID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenceOffsetID)
            Me.columnControlStripID = New Global.System.Data.DataColumn("ControlStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripID)
            Me.columnControlStripName = New Global.System.Data.DataColumn("ControlStripName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripName)
            Me.columnVariantName = New Global.System.Data.DataColumn("VariantName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVariantName)
            Me.columnVariantID = New Global.System.Data.DataColumn("VariantID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVariantID)
            Me.columnCountOfID = New Global.System.Data.DataColumn("CountOfID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountOfID)
            ' With the default seed of 0 and step of 1, the first row created gets AimSourceID 0,
            ' the next gets 1, and so on.
            Me.columnAimSourceID.AutoIncrement = true
            ' The length limits are enforced as values are set. NPR takes at most one character,
            ' so assigning "AB" is rejected; Aim allows 20, Code 15, ControlStripName 25 and
            ' VariantName 20.
            Me.columnNPR.MaxLength = 1
            Me.columnAim.MaxLength = 20
            Me.columnCode.MaxLength = 15
            Me.columnControlStripName.MaxLength = 25
            Me.columnVariantName.MaxLength = 20
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with the auto-increment value already assigned. It joins
        ''' the table only through AddDataTableAimsShareRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTableAimsShareRow() As DataTableAimsShareRow
            Return CType(Me.NewRow,DataTableAimsShareRow)
        End Function
        
        ''' <summary>
        ''' The base calls this for every row it creates. That is what makes each row here a
        ''' DataTableAimsShareRow and keeps the casts in Item and the events valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTableAimsShareRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base which row type this table holds, consistent with NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTableAimsShareRow)
        End Function
        
        ''' <summary>
        ''' Lets the base finish its own notification first, then raises the typed event for the
        ''' same row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataTableAimsShareRowChanged(Me, New DataTableAimsShareRowChangeEvent(CType(e.Row,DataTableAimsShareRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Typed counterpart to RowChanging. It runs after the base handling, before the change is
        ''' committed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataTableAimsShareRowChanging(Me, New DataTableAimsShareRowChangeEvent(CType(e.Row,DataTableAimsShareRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Typed counterpart to RowDeleted for this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataTableAimsShareRowDeleted(Me, New DataTableAimsShareRowChangeEvent(CType(e.Row,DataTableAimsShareRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Typed counterpart to RowDeleting for this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataTableAimsShareRowDeleting(Me, New DataTableAimsShareRowChangeEvent(CType(e.Row,DataTableAimsShareRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove drops the row outright, the same as Delete followed by AcceptChanges. No
        ''' Deleted-state row remains to be sent on to a data source.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTableAimsShareRow(ByVal row As DataTableAimsShareRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table type. The complex type allows any number of XML Schema
        ''' elements followed by exactly one element from the diffgram namespace, and it has fixed
        ''' attributes naming the set's namespace and this table type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAimsShare = New dsAimsShare()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded occurrence count for the schema elements.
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
            ' The fixed namespace comes from a fresh dsAimsShare, so it always equals the value
            ' InitClass assigns.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DataTableAimsShareDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Registers the whole set's schema in xs unless a registered schema for the same
            ' namespace passes the byte comparison below, as in GetTypedDataSetSchema.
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
                            
                            ' The two buffers are compared in step. Reading s1 to its end counts
                            ' as a match and returns the type without adding a schema.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed however the comparison ends.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No registered schema matched, or none existed, so the set's schema is added before
            ' returning.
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
    Public Class DataTableAdjustmentsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column fields for the five string columns. InitClass creates them and InitVars
        ''' rebinds them by name.
        ''' </summary>
        Private columnAdjustName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnManufacturer As Global.System.Data.DataColumn
        
        Private columnNPR As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the adjustments table. It names the table before adding the five columns inside
        ''' the BeginInit and EndInit bracket.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTableAdjustments"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps a table read from a schema in the same way as the first table's copy constructor.
        ''' Only differing settings are copied, and no columns.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base restores the table from serialized state, and InitVars then binds the five
        ''' fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdjustNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManufacturerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManufacturer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NPRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        ''' <summary>
        ''' Same as Rows.Count, hidden from property browsers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer. An out-of-range index fails in Rows before the cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTableAdjustmentsRow
            Get
                Return CType(Me.Rows(index),DataTableAdjustmentsRow)
            End Get
        End Property
        
        Public Event DataTableAdjustmentsRowChanging As DataTableAdjustmentsRowChangeEventHandler
        
        Public Event DataTableAdjustmentsRowChanged As DataTableAdjustmentsRowChangeEventHandler
        
        Public Event DataTableAdjustmentsRowDeleting As DataTableAdjustmentsRowChangeEventHandler
        
        Public Event DataTableAdjustmentsRowDeleted As DataTableAdjustmentsRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewDataTableAdjustmentsRow on this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTableAdjustmentsRow(ByVal row As DataTableAdjustmentsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and attaches a row. Unlike the first table, there is no auto-numbered
        ''' column, so every column takes a caller value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTableAdjustmentsRow(ByVal AdjustName As String, ByVal Description As String, ByVal Manufacturer As String, ByVal NPR As String, ByVal Name As String) As DataTableAdjustmentsRow
            Dim rowDataTableAdjustmentsRow As DataTableAdjustmentsRow = CType(Me.NewRow,DataTableAdjustmentsRow)
            ' The order must match InitClass: AdjustName, Description, Manufacturer, NPR, Name. An
            ' NPR of more than one character is rejected.
            Dim columnValuesArray() As Object = New Object() {AdjustName, Description, Manufacturer, NPR, Name}
            rowDataTableAdjustmentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTableAdjustmentsRow)
            Return rowDataTableAdjustmentsRow
        End Function
        
        ''' <summary>
        ''' Every item enumerated is a DataTableAdjustmentsRow, because NewRowFromBuilder creates
        ''' them all.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Clones the structure as this typed class through CreateInstance, then binds the copy's
        ''' column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTableAdjustmentsDataTable = CType(MyBase.Clone,DataTableAdjustmentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Keeps copies and clones made by the base typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTableAdjustmentsDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds the five fields by name. A missing column leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAdjustName = MyBase.Columns("AdjustName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnManufacturer = MyBase.Columns("Manufacturer")
            Me.columnNPR = MyBase.Columns("NPR")
            Me.columnName = MyBase.Columns("Name")
        End Sub
        
        ''' <summary>
        ''' Creates the five string columns and their limits. AdjustName allows 50 characters,
        ''' Description 100, Manufacturer 20, NPR 1 and Name 25.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAdjustName = New Global.System.Data.DataColumn("AdjustName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnManufacturer = New Global.System.Data.DataColumn("Manufacturer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturer)
            Me.columnNPR = New Global.System.Data.DataColumn("NPR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPR)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnAdjustName.MaxLength = 50
            Me.columnDescription.MaxLength = 100
            Me.columnManufacturer.MaxLength = 20
            Me.columnNPR.MaxLength = 1
            Me.columnName.MaxLength = 25
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row that still has to be added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTableAdjustmentsRow() As DataTableAdjustmentsRow
            Return CType(Me.NewRow,DataTableAdjustmentsRow)
        End Function
        
        ''' <summary>
        ''' Makes every row created by this table a DataTableAdjustmentsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTableAdjustmentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTableAdjustmentsRow)
        End Function
        
        ''' <summary>
        ''' Raises the typed Changed event after the base handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataTableAdjustmentsRowChanged(Me, New DataTableAdjustmentsRowChangeEvent(CType(e.Row,DataTableAdjustmentsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raises the typed Changing event after the base handling, before the change is committed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataTableAdjustmentsRowChanging(Me, New DataTableAdjustmentsRowChangeEvent(CType(e.Row,DataTableAdjustmentsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Typed Deleted notification for the adjustments table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataTableAdjustmentsRowDeleted(Me, New DataTableAdjustmentsRowChangeEvent(CType(e.Row,DataTableAdjustmentsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Typed Deleting notification for the adjustments table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataTableAdjustmentsRowDeleting(Me, New DataTableAdjustmentsRowChangeEvent(CType(e.Row,DataTableAdjustmentsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row outright rather than marking it Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTableAdjustmentsRow(ByVal row As DataTableAdjustmentsRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Table-level schema provider with the same shape as the first table's. It differs only in
        ''' the fixed tableTypeName value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAimsShare = New dsAimsShare()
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
            attribute2.FixedValue = "DataTableAdjustmentsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Adds the set's schema to xs unless a registered schema for that namespace passes the
            ' byte comparison.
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
                            
                            ' Stepping through both buffers to the end of s1 counts as a match and
                            ' returns without adding.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closes both streams on every exit.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No match, so the set's schema is registered before returning.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTableAimsShareRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once at construction. Every accessor reaches its column through
        ''' this field.
        ''' </summary>
        Private tableDataTableAimsShare As DataTableAimsShareDataTable
        
        ''' <summary>
        ''' Rows are created only by the table's NewRowFromBuilder, so Me.Table is always a
        ''' DataTableAimsShareDataTable here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTableAimsShare = CType(Me.Table,DataTableAimsShareDataTable)
        End Sub
        
        ''' <summary>
        ''' The getter casts the stored value. A DBNull value fails the cast, and the
        ''' InvalidCastException is rethrown as StrongTypingException, so check IsAimSourceIDNull
        ''' first. Values normally come from auto-increment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AimSourceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.AimSourceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AimSourceID' in table 'DataTableAimsShare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.AimSourceIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value makes the getter throw StrongTypingException. The setter is subject to
        ''' the one-character limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NPR() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.NPRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPR' in table 'DataTableAimsShare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.NPRColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads through the cached AimColumn. DBNull throws StrongTypingException, and writes
        ''' longer than 20 characters are rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aim() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.AimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aim' in table 'DataTableAimsShare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.AimColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull reads throw StrongTypingException, and writes are limited to 15 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'DataTableAimsShare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.CodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The integer cast fails on DBNull, which surfaces as StrongTypingException. Call
        ''' IsReferenceStripIDNull before reading when the value may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenceStripID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.ReferenceStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferenceStripID' in table 'DataTableAimsShare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.ReferenceStripIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as ReferenceStripID: an integer cast guarded by the DBNull conversion to
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenceOffsetID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.ReferenceOffsetIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferenceOffsetID' in table 'DataTableAimsShare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.ReferenceOffsetIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An integer column with no default. A new row leaves it DBNull until set, so reading it
        ''' first throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.ControlStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripID' in table 'DataTableAimsShare' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.ControlStripIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull reads throw, and writes longer than 25 characters are rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.ControlStripNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlStripName' in table 'DataTableAimsShare' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.ControlStripNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull reads throw, and writes longer than 20 characters are rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VariantName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.VariantNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VariantName' in table 'DataTableAimsShare' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.VariantNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An integer cast; DBNull becomes StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VariantID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.VariantIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VariantID' in table 'DataTableAimsShare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.VariantIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An integer cast; DBNull becomes StrongTypingException. Only writes go through the
        ''' setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CountOfID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAimsShare.CountOfIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CountOfID' in table 'DataTableAimsShare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAimsShare.CountOfIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests for DBNull directly, without going through the throwing getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAimSourceIDNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.AimSourceIDColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull. After this call the AimSourceID getter throws until a value is set again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAimSourceIDNull()
            Me(Me.tableDataTableAimsShare.AimSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Safe test to call before reading NPR.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNPRNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.NPRColumn)
        End Function
        
        ''' <summary>
        ''' Clears NPR to DBNull, which the column allows because no rule forbids nulls.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNPRNull()
            Me(Me.tableDataTableAimsShare.NPRColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Aim.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAimNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.AimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAimNull()
            Me(Me.tableDataTableAimsShare.AimColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableDataTableAimsShare.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for ReferenceStripID, to be called before the integer getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenceStripIDNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.ReferenceStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenceStripIDNull()
            Me(Me.tableDataTableAimsShare.ReferenceStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for ReferenceOffsetID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenceOffsetIDNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.ReferenceOffsetIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenceOffsetIDNull()
            Me(Me.tableDataTableAimsShare.ReferenceOffsetIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for ControlStripID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripIDNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.ControlStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripIDNull()
            Me(Me.tableDataTableAimsShare.ControlStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for ControlStripName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlStripNameNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.ControlStripNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlStripNameNull()
            Me(Me.tableDataTableAimsShare.ControlStripNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for VariantName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVariantNameNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.VariantNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVariantNameNull()
            Me(Me.tableDataTableAimsShare.VariantNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for VariantID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVariantIDNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.VariantIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVariantIDNull()
            Me(Me.tableDataTableAimsShare.VariantIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for CountOfID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountOfIDNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAimsShare.CountOfIDColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in CountOfID. Reading it through the getter then throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountOfIDNull()
            Me(Me.tableDataTableAimsShare.CountOfIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTableAdjustmentsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning adjustments table, cast once when the row is built.
        ''' </summary>
        Private tableDataTableAdjustments As DataTableAdjustmentsDataTable
        
        ''' <summary>
        ''' Rows come only from the adjustments table's NewRowFromBuilder, so the cast here holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTableAdjustments = CType(Me.Table,DataTableAdjustmentsDataTable)
        End Sub
        
        ''' <summary>
        ''' A string getter that turns DBNull into StrongTypingException. The setter allows up to 50
        ''' characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAdjustments.AdjustNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustName' in table 'DataTableAdjustments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAdjustments.AdjustNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull reads throw, and writes are limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAdjustments.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'DataTableAdjustments' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAdjustments.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull reads throw, and writes are limited to 20 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Manufacturer() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAdjustments.ManufacturerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manufacturer' in table 'DataTableAdjustments' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAdjustments.ManufacturerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull reads throw, and writes are limited to one character.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NPR() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAdjustments.NPRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPR' in table 'DataTableAdjustments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAdjustments.NPRColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull reads throw, and writes are limited to 25 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAdjustments.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'DataTableAdjustments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAdjustments.NameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Null test for AdjustName, to be called before the throwing getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjustNameNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAdjustments.AdjustNameColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in AdjustName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjustNameNull()
            Me(Me.tableDataTableAdjustments.AdjustNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Description.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAdjustments.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableDataTableAdjustments.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Manufacturer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManufacturerNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAdjustments.ManufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManufacturerNull()
            Me(Me.tableDataTableAdjustments.ManufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for NPR in this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNPRNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAdjustments.NPRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNPRNull()
            Me(Me.tableDataTableAdjustments.NPRColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAdjustments.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableDataTableAdjustments.NameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTableAimsShareRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event refers to. It is the same object as the base event's row, not a copy.
        ''' </summary>
        Private eventRow As DataTableAimsShareRow
        
        ''' <summary>
        ''' The base DataRowAction, passed through unchanged, for example Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the table's four On-methods from the base event arguments.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DataTableAimsShareRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DataTableAimsShareRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTableAdjustmentsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event refers to, passed through from the base event.
        ''' </summary>
        Private eventRow As DataTableAdjustmentsRow
        
        ''' <summary>
        ''' The base action, passed through unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the adjustments table's On-methods from the base event arguments.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DataTableAdjustmentsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DataTableAdjustmentsRow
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
