'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSetY55"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DataSetY55
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the single typed table, kept in step with Tables by InitVars. It is
    ''' Nothing whenever no table named DataTableY55 is in the collection, so users of the
    ''' DataTableY55 property must allow for that after a Remove, or after loading a schema that
    ''' lacks the table.
    ''' </summary>
    Private tableDataTableY55 As DataTableY55DataTable
    
    ''' <summary>
    ''' Backing field for the SchemaSerializationMode override. It starts at IncludeSchema,
    ''' InitClass sets it again, and Clone copies it to the new instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds an empty instance. InitClass creates the typed table inside BeginInit/EndInit. The
    ''' SchemaChanged handler is then hooked to the table and relation collections, so the cached
    ''' table reference is looked up again whenever a table or relation is removed later.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' The same delegate is attached to both Tables and Relations. SchemaChanged reacts only to
        ' Remove, so the table just added by InitClass does not trigger it.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. The base is told not to build the schema itself (false), so
    ''' this code restores it. Binary data is restored by the base and only needs the field rebound.
    ''' XML data carries the schema as a string under "XmlSchema", which is read here before
    ''' GetSerializationData loads the rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary branch: only the dataset field is rebound. InitVars(false) skips the table's own
        ' InitVars, which the table's serialization constructor already calls. Handlers are
        ' attached and the method returns before the XML path.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema arrives as XML text and is parsed through a StringReader wrapped in an
        ' XmlTextReader.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the schema goes into a throwaway plain DataSet first. That lets the
        ' typed table be put in place by name before Merge copies the columns across.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The table is wrapped only if the schema defines one named DataTableY55. Otherwise
            ' this instance ends with no typed table and the cached field is Nothing.
            If (Not (ds.Tables("DataTableY55")) Is Nothing) Then
                ' The wrapping constructor copies only table-level settings, not columns. The
                ' Merge below fills this empty typed table because Merge matches tables by name,
                ' and MissingSchemaAction.Add lets it add the missing columns.
                MyBase.Tables.Add(New DataTableY55DataTable(ds.Tables("DataTableY55")))
            End If
            ' Dataset-level settings are copied before the Merge, so the merged schema takes the
            ' source's name, prefix, namespace, locale, case rule and constraint setting.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The source DataSet here holds only schema, so the Merge brings columns and
            ' constraints; rows come later from GetSerializationData.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the cached table and, through it, the column fields, now that the Merge has
            ' created the columns.
            Me.InitVars
        Else
            ' Non-IncludeSchema path: the schema is read straight into this instance instead of
            ' through a plain DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads row data from the serialization info. It must follow the schema setup above,
        ' because rows need their columns to exist.
        Me.GetSerializationData(info, context)
        ' Handlers are attached only after all schema work, in the same way as the binary branch.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the table. It returns the cached field, which is Nothing if the table was
    ''' removed or was never loaded.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTableY55() As DataTableY55DataTable
        Get
            Return Me.tableDataTableY55
        End Get
    End Property
    
    ''' <summary>
    ''' Exposes the per-instance field rather than the base value. The deserialization paths here
    ''' take the mode from the incoming data via DetermineSchemaSerializationMode, not from this
    ''' property.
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
    ''' Shadowed only to attach the Hidden designer attribute; the value is the base collection
    ''' unchanged.
    ''' </summary>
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
    
    ''' <summary>
    ''' Base DataSet hook for setting up a derived instance. It runs the same InitClass as the
    ''' public constructor, inside BeginInit/EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base copy is cast back to this type. InitVars then makes the copy's cached field point
    ''' at the copy's own table. The mode is copied explicitly because it lives in a field of this
    ''' class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSetY55 = CType(MyBase.Clone,DataSetY55)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False here and in ShouldSerializeRelations keeps designers from writing out the
    ''' Tables and Relations collections, in line with the Hidden attributes on the shadowed
    ''' properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Called by XML serialization to load this instance from a reader. For IncludeSchema data, the
    ''' current content is cleared and the XML is read into a plain DataSet, then merged as in the
    ''' deserialization constructor. Other data is read straight into this instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset empties the existing tables and relations, so the XML replaces the current
            ' schema rather than adding to it.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml on the plain DataSet takes both schema and rows, so the Merge below brings
            ' in the data as well as the columns.
            ds.ReadXml(reader)
            If (Not (ds.Tables("DataTableY55")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableY55DataTable(ds.Tables("DataTableY55")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Same order as the deserialization constructor: the typed table is added by name,
            ' properties are copied, then Merge with MissingSchemaAction.Add fills the columns and
            ' rows.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' The InitVars that follows rebinds the cached table and its columns to whatever
            ' ReadXml left in the collection.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Turns this instance's schema into an XmlSchema object by writing it to memory and parsing it
    ''' back. GetTypedDataSetSchema and GetTypedTableSchema both rely on it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end. Rewinding to 0 lets XmlSchema.Read
        ' start from the first byte.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shortcut that rebinds both the dataset field and the table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks the table up again by name. The cast requires that a table named DataTableY55, if
    ''' present, is the typed class; a plain DataTable of that name throws InvalidCastException.
    ''' With initTable False only the dataset field is set, which is how the binary deserialization
    ''' path calls it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDataTableY55 = CType(MyBase.Tables("DataTableY55"),DataTableY55DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTableY55) Is Nothing) Then
                Me.tableDataTableY55.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets dataset-level identity (name, empty prefix, namespace, constraint enforcement,
    ''' serialization mode) and creates the one typed table. Both the public constructor and
    ''' InitializeDerivedDataSet call it inside BeginInit/EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSetY55"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetY55.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDataTableY55 = New DataTableY55DataTable()
        ' The table's own constructor has already run its InitClass, so its columns exist before
        ' it joins the collection.
        MyBase.Tables.Add(Me.tableDataTableY55)
    End Sub
    
    ''' <summary>
    ''' Follows the ShouldSerialize-plus-property-name pattern, so designers skip persisting the
    ''' DataTableY55 property; it always returns False.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataTableY55() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only Remove matters here. After a table or relation is removed, InitVars looks the table up
    ''' again. The field becomes Nothing if DataTableY55 itself was removed and stays valid
    ''' otherwise; Add and Refresh actions are ignored.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named by XmlSchemaProviderAttribute on the class. It returns a complex type
    ''' whose sequence holds one xs:any in this dataset's namespace. It also puts the full dataset
    ''' schema, produced by a fresh instance, into xs, unless a schema already there under the same
    ''' target namespace passes the byte comparison below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A new instance is created only to obtain its namespace and schema; nothing else from it
        ' is used.
        Dim ds As DataSetY55 = New DataSetY55()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Only schemas under the same target namespace are candidates. If there are none, the
        ' comparison is skipped and the schema is added directly.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' s1 holds the candidate once, while s2 is truncated and rewritten for each
                ' existing schema.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Serialized forms of different byte length skip the byte walk, e.g. 4000
                    ' bytes against 3998 bytes.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Walks both streams together, one byte from each per test, stopping at
                        ' the first unequal pair or at the end of s1.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 counts as a match. The type is returned without
                        ' adding another copy of the schema to xs.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Both memory streams are closed whether the loop returns early or runs out of
                ' candidates.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when no candidate counted as a match, or when xs had no schema for this
        ' namespace.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler shape for the four typed row events; the arguments carry the typed row and its
    ''' DataRowAction.
    ''' </summary>
    Public Delegate Sub DataTableY55RowChangeEventHandler(ByVal sender As Object, ByVal e As DataTableY55RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTableY55DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields: set by InitClass when the table is built from scratch, and rebound by
        ''' name in InitVars after clone, merge or deserialization. Each is Nothing if no column of
        ''' that name exists.
        ''' </summary>
        Private columnSDate As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnDiagnostic As Global.System.Data.DataColumn
        
        Private columnDPoint As Global.System.Data.DataColumn
        
        Private columnRPoint As Global.System.Data.DataColumn
        
        Private columnGPoint As Global.System.Data.DataColumn
        
        Private columnBPoint As Global.System.Data.DataColumn
        
        Private columnDateTime As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates the table under the name DataTableY55 and adds its nine columns through
        ''' InitClass inside BeginInit/EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTableY55"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wrapping constructor used when a table from a schema-only DataSet is brought in. It
        ''' copies the name, prefix and minimum capacity. CaseSensitive, Locale and Namespace are
        ''' copied only where the source table differs from its DataSet, so otherwise the values
        ''' come from the DataSet this table joins. No columns are created here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' The source table must belong to a DataSet, because that DataSet's settings are read
            ' for each comparison.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name; e.g. en-US against en-US counts as equal and nothing
            ' is copied.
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
        ''' Binary deserialization constructor. The base restores the columns, and InitVars then
        ''' binds the fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' These column accessors return the cached fields. The row properties index values with
        ''' them, so InitClass or InitVars must have bound them first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiagnosticColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiagnostic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted that have not yet been
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes Rows by position and casts the result. An index outside 0 to Count-1 throws from
        ''' the underlying collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTableY55Row
            Get
                Return CType(Me.Rows(index),DataTableY55Row)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the On* overrides below, after the base class has
        ''' handled the change.
        ''' </summary>
        Public Event DataTableY55RowChanging As DataTableY55RowChangeEventHandler
        
        Public Event DataTableY55RowChanged As DataTableY55RowChangeEventHandler
        
        Public Event DataTableY55RowDeleting As DataTableY55RowChangeEventHandler
        
        Public Event DataTableY55RowDeleted As DataTableY55RowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that has already been built, normally one from NewDataTableY55Row. The row
        ''' must come from this table and not already be in Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataTableY55Row(ByVal row As DataTableY55Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call. Values go into ItemArray by position, so
        ''' argument order must match InitClass: SDate 0, Code 1, Comment 2, Diagnostic 3, DPoint 4,
        ''' RPoint 5, GPoint 6, BPoint 7, DateTime 8. For example, arguments
        ''' ("a","b","","",1,2,3,4,d) store 1 in DPoint and 4 in BPoint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataTableY55Row(ByVal SDate As String, ByVal Code As String, ByVal Comment As String, ByVal Diagnostic As String, ByVal DPoint As Short, ByVal RPoint As Short, ByVal GPoint As Short, ByVal BPoint As Short, ByVal DateTime As Date) As DataTableY55Row
            Dim rowDataTableY55Row As DataTableY55Row = CType(Me.NewRow,DataTableY55Row)
            Dim columnValuesArray() As Object = New Object() {SDate, Code, Comment, Diagnostic, DPoint, RPoint, GPoint, BPoint, DateTime}
            rowDataTableY55Row.ItemArray = columnValuesArray
            ' Adding fires the table's RowChanging and RowChanged with action Add, which reach the
            ' typed events through the overrides below.
            Me.Rows.Add(rowDataTableY55Row)
            Return rowDataTableY55Row
        End Function
        
        ''' <summary>
        ''' Enumerates Rows directly. Every item is a DataTableY55Row, because all rows are created
        ''' through NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base copy is created through CreateInstance and so has this type. InitVars then
        ''' points its column fields at the columns the copy holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTableY55DataTable = CType(MyBase.Clone,DataTableY55DataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base operations such as Clone create a table of this type; the new instance builds
        ''' its columns in its own InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTableY55DataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds every column field by name. A missing or renamed column leaves its field
        ''' Nothing, and the matching row property fails when it indexes with it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSDate = MyBase.Columns("SDate")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnDiagnostic = MyBase.Columns("Diagnostic")
            Me.columnDPoint = MyBase.Columns("DPoint")
            Me.columnRPoint = MyBase.Columns("RPoint")
            Me.columnGPoint = MyBase.Columns("GPoint")
            Me.columnBPoint = MyBase.Columns("BPoint")
            Me.columnDateTime = MyBase.Columns("DateTime")
        End Sub
        
        ''' <summary>
        ''' Defines the schema: four String columns, four Short columns and one Date column, none
        ''' with an expression, all mapped as XML elements. The order of these Add calls sets the
        ''' ItemArray positions used by AddDataTableY55Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSDate = New Global.System.Data.DataColumn("SDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSDate)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnDiagnostic = New Global.System.Data.DataColumn("Diagnostic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiagnostic)
            Me.columnDPoint = New Global.System.Data.DataColumn("DPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPoint)
            Me.columnRPoint = New Global.System.Data.DataColumn("RPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRPoint)
            Me.columnGPoint = New Global.System.Data.DataColumn("GPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGPoint)
            Me.columnBPoint = New Global.System.Data.DataColumn("BPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPoint)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
        End Sub
        
        ''' <summary>
        ''' Returns a new detached row with this schema. It is not in Rows until it is passed to
        ''' AddDataTableY55Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataTableY55Row() As DataTableY55Row
            Return CType(Me.NewRow,DataTableY55Row)
        End Function
        
        ''' <summary>
        ''' Every row the table creates passes through here, so the casts to DataTableY55Row in
        ''' Item, NewDataTableY55Row and the event overrides succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataTableY55Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataTableY55Row)
        End Function
        
        ''' <summary>
        ''' Pattern for all four overrides: the base method runs first, so subscribers to the
        ''' standard DataTable event hear of the change. The typed event is then raised with the row
        ''' cast to the typed class, but only when its backing delegate, DataTableY55RowChangedEvent
        ''' here, has a handler attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataTableY55RowChangedEvent) Is Nothing) Then
                RaiseEvent DataTableY55RowChanged(Me, New DataTableY55RowChangeEvent(CType(e.Row,DataTableY55Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataTableY55RowChangingEvent) Is Nothing) Then
                RaiseEvent DataTableY55RowChanging(Me, New DataTableY55RowChangeEvent(CType(e.Row,DataTableY55Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataTableY55RowDeletedEvent) Is Nothing) Then
                RaiseEvent DataTableY55RowDeleted(Me, New DataTableY55RowChangeEvent(CType(e.Row,DataTableY55Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataTableY55RowDeletingEvent) Is Nothing) Then
                RaiseEvent DataTableY55RowDeleting(Me, New DataTableY55RowChangeEvent(CType(e.Row,DataTableY55Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely rather than only marking it
        ''' Deleted, so nothing is left to accept or reject later.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataTableY55Row(ByVal row As DataTableY55Row)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table type. The complex type holds an optional, unbounded, lax
        ''' xs:any in the XML Schema namespace followed by a required lax xs:any in the diffgram
        ''' namespace. It also carries fixed namespace and tableTypeName attributes. The dataset
        ''' schema is put into xs under the same byte comparison as GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset supplies the namespace for the fixed attribute and the schema added
            ' to xs.
            Dim ds As DataSetY55 = New DataSetY55()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaParticle expresses an unbounded maximum.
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
            attribute2.FixedValue = "DataTableY55DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same check as in GetTypedDataSetSchema: an existing schema under this target
            ' namespace whose serialized bytes pass the walk below stops a second copy from being
            ' added.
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
    Public Class DataTableY55Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owner table, cached at construction so each property reaches its column field
        ''' without casting Table again.
        ''' </summary>
        Private tableDataTableY55 As DataTableY55DataTable
        
        ''' <summary>
        ''' Reached through NewRowFromBuilder of the typed table, so Table is already a
        ''' DataTableY55DataTable and the cast holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTableY55 = CType(Me.Table,DataTableY55DataTable)
        End Sub
        
        ''' <summary>
        ''' Getter without null handling. A DBNull value fails the cast with InvalidCastException,
        ''' which is rethrown as StrongTypingException with the cast error as inner exception. Call
        ''' IsSDateNull first when the column may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableY55.SDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SDate' in table 'DataTableY55' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableY55.SDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same rule as SDate: a DBNull value raises StrongTypingException, and IsCodeNull guards
        ''' the read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableY55.CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'DataTableY55' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableY55.CodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike SDate and Code, a DBNull Comment reads as String.Empty. The getter therefore
        ''' cannot tell an empty string from a null, and IsCommentNull is needed for that.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                If Me.IsCommentNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDataTableY55.CommentColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDataTableY55.CommentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same rule as Comment: a DBNull value reads as String.Empty, and IsDiagnosticNull tells
        ''' it apart from a stored empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Diagnostic() As String
            Get
                If Me.IsDiagnosticNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDataTableY55.DiagnosticColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDataTableY55.DiagnosticColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short getters throw StrongTypingException on DBNull. New rows start with DBNull in every
        ''' column, so a row from NewDataTableY55Row throws here until a value is stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DPoint() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDataTableY55.DPointColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DPoint' in table 'DataTableY55' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableY55.DPointColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same null rule as DPoint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RPoint() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDataTableY55.RPointColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RPoint' in table 'DataTableY55' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableY55.RPointColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same null rule as DPoint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GPoint() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDataTableY55.GPointColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GPoint' in table 'DataTableY55' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableY55.GPointColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same null rule as DPoint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BPoint() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDataTableY55.BPointColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPoint' in table 'DataTableY55' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableY55.BPointColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Date column follows the same rule: DBNull raises StrongTypingException, so test
        ''' IsDateTimeNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDataTableY55.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'DataTableY55' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableY55.DateTimeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Null tests use DataRow.IsNull on the cached column. After a matching Set...Null call,
        ''' the throwing getters fail, while Comment and Diagnostic read as empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSDateNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.SDateColumn)
        End Function
        
        ''' <summary>
        ''' The Short and Date setters take non-nullable values, so these methods are how such
        ''' columns are set back to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSDateNull()
            Me(Me.tableDataTableY55.SDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableDataTableY55.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.CommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            Me(Me.tableDataTableY55.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiagnosticNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.DiagnosticColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiagnosticNull()
            Me(Me.tableDataTableY55.DiagnosticColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDPointNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.DPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDPointNull()
            Me(Me.tableDataTableY55.DPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRPointNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.RPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRPointNull()
            Me(Me.tableDataTableY55.RPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGPointNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.GPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGPointNull()
            Me(Me.tableDataTableY55.GPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBPointNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.BPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBPointNull()
            Me(Me.tableDataTableY55.BPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableDataTableY55.DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeNull()
            Me(Me.tableDataTableY55.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTableY55RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action are fixed when the arguments are built for an event and exposed read-only
        ''' through the properties below.
        ''' </summary>
        Private eventRow As DataTableY55Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DataTableY55Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DataTableY55Row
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
