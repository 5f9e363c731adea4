' Defines a typed DataSet holding one table named Process, its typed row and row-event classes,
' and four result holders for asynchronous web service calls. Construction and every
' deserialization path first build or restore the schema, then call InitVars so the cached table
' and column fields point at the live objects in the Tables and Columns collections. ProcessRow
' reads and writes its values through those cached column fields on its owning table, so the
' fields must be rebound whenever the schema is rebuilt or the table is removed. Each
' completed-event class keeps the call's result array, and its getters cast fixed slots of that
' array after RaiseExceptionIfNecessary has rethrown any error or cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace zalmeroData
    
    ''' <summary>
    ''' The XmlSchemaProvider attribute points XML serialization at GetTypedDataSetSchema, so this
    ''' type can appear in web service contracts with its own schema.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("dsProcess"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
    Public Class dsProcess
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Cached reference to the Process table. It is set by InitClass or InitVars, becomes
        ''' Nothing once no table named Process is left in Tables, and is what the Process property
        ''' returns.
        ''' </summary>
        Private tableProcess As ProcessDataTable
        
        ''' <summary>
        ''' Backing store for the overridden SchemaSerializationMode. It starts as IncludeSchema,
        ''' and Clone copies it to the new instance.
        ''' </summary>
        Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' BeginInit and EndInit bracket InitClass as an ISupportInitialize block while the
            ' fixed schema is built.
            Me.BeginInit
            Me.InitClass
            ' The handler is attached only after InitClass has added the table. SchemaChanged
            ' reacts only to removals, calling InitVars so tableProcess never keeps pointing at a
            ' table that has left the collection.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The false argument stops the base constructor from building the schema itself,
            ' because the branches below rebuild it in a way that keeps the typed table class.
            MyBase.New(info, context, false)
            ' For binary payloads the base has already restored the tables. InitVars(false) only
            ' rebinds tableProcess, because the table's own deserialization constructor already
            ' rebinds its column fields.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            ' XML-style payloads carry the schema as a string under the "XmlSchema" key, and that
            ' string is parsed in both branches below.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
            ' With IncludeSchema the schema is read into a scratch DataSet, and the typed Process
            ' table is added here before merging. Otherwise the schema is read straight into this
            ' instance.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                If (Not (ds.Tables("Process")) Is Nothing) Then
                    ' The copy constructor takes only the name and table-level settings. The
                    ' columns and constraints arrive through the Merge below, which fills this
                    ' already-typed table because it has the same name.
                    MyBase.Tables.Add(New ProcessDataTable(ds.Tables("Process")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' With preserveChanges False and MissingSchemaAction.Add, the merge copies the
                ' scratch set's columns, constraints and any extra tables into this instance.
                ' InitVars then binds the cached fields to the merged columns.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                Me.InitVars
            Else
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Row data is loaded only after the schema is in place. The removal handlers are
            ' attached last, as in the public constructor.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        ''' <summary>
        ''' Returns the cached table and is not looked up on each call. It is Nothing if the Process
        ''' table was removed, and it is refreshed only through InitVars.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property Process() As ProcessDataTable
            Get
                Return Me.tableProcess
            End Get
        End Property
        
        ''' <summary>
        ''' Overridden so the mode lives in this class's own field. Clone copies it, and the setter
        ''' applies no checks.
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
        ''' Shadowed only to hide the collection from designer serialization. It returns the same
        ''' base collection, so changes made through it still raise the CollectionChanged events
        ''' that SchemaChanged listens to.
        ''' </summary>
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
        
        ''' <summary>
        ''' Base-class hook that rebuilds the fixed schema through InitClass, like the public
        ''' constructor, but it does not attach the SchemaChanged handlers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' InitVars makes the clone's tableProcess and column fields refer to the Process table in
        ''' the clone's own Tables collection. The serialization mode is copied explicitly because
        ''' it lives in a private field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataSet
            Dim cln As dsProcess = CType(MyBase.Clone,dsProcess)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' The tables and relations are fixed by InitClass, so this hook and the next report that
        ''' they need no separate serialization.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Reads an XML payload into this instance. With an inline schema, Reset first drops the
        ''' current tables and data, then the same scratch-set rebuild as the deserialization
        ''' constructor runs. Otherwise the XML is read into the existing schema and the fields are
        ''' rebound.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Me.Reset
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ds.ReadXml(reader)
                If (Not (ds.Tables("Process")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessDataTable(ds.Tables("Process")))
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
        
        ''' <summary>
        ''' Writes this instance's schema into memory and parses it back as an XmlSchema object.
        ''' GetTypedDataSetSchema and GetTypedTableSchema use the result.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            ' The stream must be rewound after writing, because the reader starts at the current
            ' position and would otherwise find no content.
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            ' Looks the table up by name, so the result is Nothing when no table named Process
            ' exists. If a table with that name is not a ProcessDataTable, the cast throws
            ' InvalidCastException.
            Me.tableProcess = CType(MyBase.Tables("Process"),ProcessDataTable)
            If (initTable = true) Then
                If (Not (Me.tableProcess) Is Nothing) Then
                    Me.tableProcess.InitVars
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Builds the fixed schema. EnforceConstraints True means the primary-key constraint on id
        ''' is checked as rows are added or changed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.DataSetName = "dsProcess"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/dsProcess.xsd"
            Me.EnforceConstraints = true
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            ' The table's own constructor creates its columns and constraint before the table is
            ' added to the set.
            Me.tableProcess = New ProcessDataTable()
            MyBase.Tables.Add(Me.tableProcess)
        End Sub
        
        ''' <summary>
        ''' Reports that the Process property needs no separate serialization, since the table is
        ''' rebuilt by InitClass.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeProcess() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Only Remove actions trigger a rebind, and Add and Refresh are ignored. For example,
        ''' Tables.Remove("Process") leads to InitVars setting tableProcess to Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a complex type made of a sequence holding one wildcard limited to the dataset's
        ''' namespace. The dataset's full schema is added to the schema set unless a byte-identical
        ''' schema for the same target namespace is already there.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim ds As dsProcess = New dsProcess()
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Deduplication runs only when the set already holds some schema for this target
            ' namespace. Otherwise the schema is added directly below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Schemas are compared by their serialized bytes, not by object identity, so an
                ' equal schema built by another call still counts as present.
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' SetLength(0) clears s2 so it can be reused for each candidate schema
                        ' without leftover bytes from the previous one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length cannot match, so the byte-by-byte
                        ' comparison runs only when the lengths are equal.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop stops at the first differing byte. If lengths are 500 and
                            ' byte 37 differs, Position ends at 38, not 500, and the next
                            ' candidate is tried.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the type is
                            ' returned without adding a duplicate schema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' return from inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched byte for byte. In the
            ' second case a further schema with the same target namespace is added.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Signature shared by the four typed row events that ProcessDataTable raises.
        ''' </summary>
        Public Delegate Sub ProcessRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessRowChangeEvent)
        
        ''' <summary>
        ''' Typed table with columns id, DateTime, ProcessName, NPR and Description. It caches its
        ''' column objects in fields and wraps the base row events in typed ones.
        ''' </summary>
        <System.Serializable(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class ProcessDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' The column fields are set by InitClass when the table is built, and by InitVars
            ''' after cloning or deserialization. The typed row properties depend on them.
            ''' </summary>
            Private columnid As System.Data.DataColumn
            
            Private columnDateTime As System.Data.DataColumn
            
            Private columnProcessName As System.Data.DataColumn
            
            Private columnNPR As System.Data.DataColumn
            
            Private columnDescription As System.Data.DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                ' The name must be set to "Process", because dsProcess.InitVars finds the table by
                ' that name.
                Me.TableName = "Process"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As System.Data.DataTable)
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
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                ' The base restores the columns, and InitVars then points the cached fields at
                ' them.
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As System.Data.DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DateTimeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDateTime
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ProcessNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnProcessName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property NPRColumn() As System.Data.DataColumn
                Get
                    Return Me.columnNPR
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DescriptionColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Same value as Rows.Count, including rows whose state is Deleted but not yet
                    ' accepted.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessRow
                Get
                    ' Indexes Rows by position and casts the row to ProcessRow. An index out of
                    ' range throws from the Rows collection.
                    Return CType(Me.Rows(index),ProcessRow)
                End Get
            End Property
            
            ''' <summary>
            ''' The four typed events are raised from the OnRow overrides below, and only when at
            ''' least one handler is attached.
            ''' </summary>
            Public Event ProcessRowChanging As ProcessRowChangeEventHandler
            
            Public Event ProcessRowChanged As ProcessRowChangeEventHandler
            
            Public Event ProcessRowDeleting As ProcessRowChangeEventHandler
            
            Public Event ProcessRowDeleted As ProcessRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddProcessRow(ByVal row As ProcessRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddProcessRow(ByVal DateTime As Date, ByVal ProcessName As String, ByVal NPR As String, ByVal Description As String) As ProcessRow
                ' NewRow returns a ProcessRow because NewRowFromBuilder creates one, and it
                ' already holds the next auto-increment id.
                Dim rowProcessRow As ProcessRow = CType(Me.NewRow,ProcessRow)
                Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, ProcessName, NPR, Description}
                rowProcessRow.ItemArray = columnValuesArray
                ' Rows.Add enforces AllowDBNull, MaxLength and the id constraint. Nothing for
                ' ProcessName or NPR leaves them null and the add throws, and a 256-character NPR
                ' is rejected.
                Me.Rows.Add(rowProcessRow)
                Return rowProcessRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ProcessRow
                ' Rows.Find works through the primary key that InitClass sets on id, and returns
                ' Nothing when no row has the given id.
                Return CType(Me.Rows.Find(New Object() {id}),ProcessRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' Enumerates the untyped Rows collection, so a For Each loop typed as ProcessRow
                ' relies on every row being a ProcessRow.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                ' The base clone is created through CreateInstance, so it is a ProcessDataTable.
                ' InitVars binds its fields to the clone's own columns.
                Dim cln As ProcessDataTable = CType(MyBase.Clone,ProcessDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                ' The base calls this when it needs a new instance, for example in Clone, so
                ' copies keep the typed class.
                Return New ProcessDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' Columns are looked up by name, so a column missing after a schema change leaves
                ' its field Nothing, and the matching row property then fails.
                Me.columnid = MyBase.Columns("id")
                Me.columnDateTime = MyBase.Columns("DateTime")
                Me.columnProcessName = MyBase.Columns("ProcessName")
                Me.columnNPR = MyBase.Columns("NPR")
                Me.columnDescription = MyBase.Columns("Description")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' The column order here fixes the ItemArray order that AddProcessRow relies on:
                ' id, DateTime, ProcessName, NPR, Description.
                Me.columnid = New System.Data.DataColumn("id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnDateTime = New System.Data.DataColumn("DateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDateTime)
                Me.columnProcessName = New System.Data.DataColumn("ProcessName", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProcessName)
                Me.columnNPR = New System.Data.DataColumn("NPR", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnNPR)
                Me.columnDescription = New System.Data.DataColumn("Description", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDescription)
                ' The True argument makes this unique constraint the table's primary key, which
                ' FindByid depends on.
                Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnid}, true))
                ' With AutoIncrement and ReadOnly, id values are assigned by the table and cannot
                ' be set by callers once a row is in the table.
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' DateTime, ProcessName and NPR are required, while Description is the only
                ' nullable string. Each string column is limited to 255 characters.
                Me.columnDateTime.AllowDBNull = false
                Me.columnProcessName.AllowDBNull = false
                Me.columnProcessName.MaxLength = 255
                Me.columnNPR.AllowDBNull = false
                Me.columnNPR.MaxLength = 255
                Me.columnDescription.MaxLength = 255
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewProcessRow() As ProcessRow
                ' Creates a detached row with defaults and the next auto-increment id. It joins
                ' the table only when passed to AddProcessRow or Rows.Add.
                Return CType(Me.NewRow,ProcessRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                ' Makes every row this table creates a ProcessRow, which the casts in Item,
                ' NewProcessRow and the event overrides rely on.
                Return New ProcessRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ProcessRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                ' The base is called first so untyped RowChanged handlers run before the typed
                ' event. The same order holds in the three overrides below.
                MyBase.OnRowChanged(e)
                If (Not (Me.ProcessRowChangedEvent) Is Nothing) Then
                    RaiseEvent ProcessRowChanged(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ProcessRowChangingEvent) Is Nothing) Then
                    RaiseEvent ProcessRowChanging(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ProcessRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ProcessRowDeleted(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ProcessRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ProcessRowDeleting(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveProcessRow(ByVal row As ProcessRow)
                ' Rows.Remove deletes the row and accepts the deletion at once, so no Deleted row
                ' is left pending for a later update.
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                ' A throwaway dsProcess provides the namespace and the schema, so each call builds
                ' a full dataset.
                Dim ds As dsProcess = New dsProcess()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "ProcessDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Same byte-for-byte check as in GetTypedDataSetSchema: a schema already in the
                ' set with identical serialized bytes stops a second copy from being added.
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
                                
                                ' Stops at the first differing byte. Only a full pass to the end
                                ' of s1 counts as a match.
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
                ' Reached when no identical schema was found for this namespace.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' The owning table, captured at construction. Every typed property reaches its column
            ''' object through it.
            ''' </summary>
            Private tableProcess As ProcessDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                ' The row builder ties the row to its table, so Me.Table is already the
                ' ProcessDataTable that created it.
                Me.tableProcess = CType(Me.Table,ProcessDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' A DBNull here makes the conversion to Integer throw InvalidCastException.
                    ' Rows in the table always hold an id because the column disallows nulls.
                    Return CType(Me(Me.tableProcess.idColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcess.idColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DateTime() As Date
                Get
                    ' The required columns DateTime, ProcessName and NPR are cast without a null
                    ' check, so reading them from a row that holds DBNull throws
                    ' InvalidCastException.
                    Return CType(Me(Me.tableProcess.DateTimeColumn),Date)
                End Get
                Set
                    Me(Me.tableProcess.DateTimeColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ProcessName() As String
                Get
                    Return CType(Me(Me.tableProcess.ProcessNameColumn),String)
                End Get
                Set
                    Me(Me.tableProcess.ProcessNameColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property NPR() As String
                Get
                    Return CType(Me(Me.tableProcess.NPRColumn),String)
                End Get
                Set
                    Me(Me.tableProcess.NPRColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Description() As String
                Get
                    ' Description is the only nullable column, so a DBNull value is reported as a
                    ' StrongTypingException. Callers should test IsDescriptionNull before reading.
                    Try 
                        Return CType(Me(Me.tableProcess.DescriptionColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Description' in table 'Process' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Assigning a string longer than 255 characters is rejected by the column's
                    ' MaxLength.
                    Me(Me.tableProcess.DescriptionColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDescriptionNull() As Boolean
                Return Me.IsNull(Me.tableProcess.DescriptionColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDescriptionNull()
                ' Stores DBNull, after which IsDescriptionNull returns True and the getter throws.
                Me(Me.tableProcess.DescriptionColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' Row and action are fixed at construction and exposed read-only.
            ''' </summary>
            Private eventRow As ProcessRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ProcessRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ProcessRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
    End Class
    
    ''' <summary>
    ''' Wraps the result of a completed asynchronous call. Slot 0 holds the Boolean Result, slot 1
    ''' the myReturn value and slot 2 the message text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendLabDataCheck8CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Filled by the caller that raises the completion event. Each getter reads one fixed
        ''' index.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' RaiseExceptionIfNecessary throws when the call ended with an error or was
                ' cancelled, so no result slot is read in those cases. The other two getters check
                ' the same way.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        Public ReadOnly Property myReturn() As dsLabReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),dsLabReturn)
            End Get
        End Property
        
        Public ReadOnly Property message() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single-result form: slot 0 of the array is cast to dsTransfer after the error and
    ''' cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendResults8CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsTransfer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsTransfer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as SendResults8CompletedEventArgs: one dsTransfer in slot 0, read only after the
    ''' error and cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendResults8tCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsTransfer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsTransfer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single-result form whose slot 0 holds an untyped DataSet. The getter throws instead if the
    ''' call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ChartResultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
End Namespace
