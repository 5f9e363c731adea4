' Defines a strongly typed DataSet that holds one table of diagnostic entries with five columns:
' Title and Description as String, Score and Diff as Double, and DiagnosticID as Integer. The
' outer DataSet creates or rebuilds that table and keeps its cached table reference current
' through InitVars, which runs after construction, deserialization, XML reading and cloning, and
' whenever a table or relation is removed. The nested table caches its column objects in the same
' way. The nested row class reads and writes values through those cached columns, and a failed
' cast becomes a StrongTypingException. The table re-raises the base row events as typed events
' that carry a typed row and its action, and both shared schema methods add the DataSet schema to
' an XmlSchemaSet only when no byte-identical copy is already in it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhostDiagnostic
    
    ''' <summary>
    ''' XmlSchemaProviderAttribute names GetTypedDataSetSchema, so XML serialization asks that
    ''' shared method for this type's schema instead of inferring one from the public members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("DiagnosticsDataSet"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
    Public Class DiagnosticsDataSet
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Cached reference to the single typed table. InitVars refreshes it from Tables by name,
        ''' so it becomes Nothing when no table called DiagnosticsDataTable is present, for example
        ''' after that table is removed or after loading a schema that lacks it.
        ''' </summary>
        Private tableDiagnosticsDataTable As DiagnosticsDataTableDataTable
        
        ''' <summary>
        ''' Backing store for the overridden SchemaSerializationMode property. It defaults to
        ''' IncludeSchema, and InitClass sets that value again, so a new instance always starts out
        ''' writing its schema with its data.
        ''' </summary>
        Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        
        ''' <summary>
        ''' Public constructor. It builds the typed schema inside a BeginInit/EndInit pair and then
        ''' subscribes SchemaChanged to the table and relation collections. Because the handler is
        ''' attached after InitClass, adding the table never reaches it, and SchemaChanged reacts
        ''' only to removals in any case.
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
        ''' Deserialization constructor. Passing False to the base constructor stops the base from
        ''' building a schema, so this method restores the schema itself through one of three paths:
        ''' binary payload, schema included in the payload, or schema excluded from it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context, false)
            ' A binary payload has already restored the tables in the base constructor. Only the
            ' cached table reference is re-read; InitVars(False) skips the column refresh because
            ' the table's own deserialization constructor already ran InitVars.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            ' The payload stores the schema as an XML string under the key XmlSchema. Both of the
            ' following branches parse that string.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
            ' With an included schema, the schema is parsed into a temporary untyped DataSet
            ' first. The typed table is created from the parsed table's settings, the
            ' DataSet-level settings are copied across, and Merge then brings in the columns and
            ' any other tables.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                ' The typed table is created only when the parsed schema contains a table with
                ' that exact name; otherwise Merge adds whatever tables are present as plain
                ' DataTables.
                If (Not (ds.Tables("DiagnosticsDataTable")) Is Nothing) Then
                    ' The copying constructor creates no columns itself, so until the Merge below
                    ' runs this typed table is empty and its cached column fields are Nothing.
                    MyBase.Tables.Add(New DiagnosticsDataTableDataTable(ds.Tables("DiagnosticsDataTable")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' Merge with preserveChanges False and MissingSchemaAction.Add adds every column
                ' and table that this instance lacks. That is how the typed table receives its
                ' five columns.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' Rebinds the cached table and column fields only now, after Merge has created the
                ' columns. Calling it before Merge would leave every column field Nothing.
                Me.InitVars
            Else
                ' With the schema excluded, the schema string is read straight into this instance
                ' instead of going through the temporary-DataSet rebuild.
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Row data is loaded only after the schema exists, because GetSerializationData fills
            ' the existing tables.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        ''' <summary>
        ''' Typed accessor for the cached table. It returns Nothing whenever the cached field does,
        ''' so callers that may run after a schema reload or a table removal should check for that.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property DiagnosticsDataTable() As DiagnosticsDataTableDataTable
            Get
                Return Me.tableDiagnosticsDataTable
            End Get
        End Property
        
        ''' <summary>
        ''' Overrides the base property with the private field, so the mode survives Clone only
        ''' because Clone copies it explicitly.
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
        ''' Shadows the base Tables property only to hide it from designer serialization; it returns
        ''' the same collection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        ''' <summary>
        ''' Shadows Relations for the same reason as Tables: same collection, hidden from designer
        ''' serialization.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        ''' <summary>
        ''' Rebuilds the typed schema with the same BeginInit, InitClass, EndInit sequence as the
        ''' public constructor when the base DataSet calls this override. It does not attach the
        ''' SchemaChanged handlers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The base Clone copies the schema into a new instance of this type. InitVars then points
        ''' the clone's cached fields at its own table and columns rather than leaving them on this
        ''' instance, and the serialization mode is copied because it lives in a private field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataSet
            Dim cln As DiagnosticsDataSet = CType(MyBase.Clone,DiagnosticsDataSet)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning False keeps the designer from writing the Tables collection as code; the
        ''' schema comes from InitClass instead.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Returning False does the same for Relations; this schema defines no relations.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Reads this DataSet from XML during XML serialization. With an included schema, Reset
        ''' clears the current contents and the whole document, schema and data, is read into a
        ''' temporary DataSet. The typed table is then rebuilt by the same steps as the
        ''' deserialization constructor. Otherwise the XML is read directly into the existing typed
        ''' schema and the cached fields are refreshed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Me.Reset
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ds.ReadXml(reader)
                If (Not (ds.Tables("DiagnosticsDataTable")) Is Nothing) Then
                    MyBase.Tables.Add(New DiagnosticsDataTableDataTable(ds.Tables("DiagnosticsDataTable")))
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
        ''' Writes the current schema to a memory stream and parses it back as an XmlSchema object.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            ' The writer leaves the stream position at its end, so the position must return to 0
            ' or XmlSchema.Read would find no content.
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        ''' <summary>
        ''' Parameterless overload that also refreshes the table's cached columns. Clone,
        ''' ReadXmlSerializable, SchemaChanged and the schema-included deserialization path use it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        ''' <summary>
        ''' Looks the table up by name and casts it to the typed class. When initTable is True and
        ''' the table exists, the table also rebinds its column fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            Me.tableDiagnosticsDataTable = CType(MyBase.Tables("DiagnosticsDataTable"),DiagnosticsDataTableDataTable)
            If (initTable = true) Then
                If (Not (Me.tableDiagnosticsDataTable) Is Nothing) Then
                    Me.tableDiagnosticsDataTable.InitVars
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Sets the DataSet identity and adds one new typed table. That table's own constructor
        ''' creates its columns, so after this call both cached references are set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.DataSetName = "DiagnosticsDataSet"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/DiagnosticsDataSet.xsd"
            Me.EnforceConstraints = true
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            Me.tableDiagnosticsDataTable = New DiagnosticsDataTableDataTable()
            MyBase.Tables.Add(Me.tableDiagnosticsDataTable)
        End Sub
        
        ''' <summary>
        ''' Returning False keeps the typed table property from being serialized separately from the
        ''' schema.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeDiagnosticsDataTable() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Runs on any change to the table or relation collections, but only removals matter.
        ''' Removing the typed table, for example, makes InitVars set the cached field to Nothing so
        ''' that it no longer refers to a detached table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Supplies the schema type for XML serialization: a complex type whose sequence accepts
        ''' any element in this DataSet's namespace. As a side effect the full DataSet schema is
        ''' added to xs unless an identical schema is already registered under the same target
        ''' namespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim ds As DiagnosticsDataSet = New DiagnosticsDataSet()
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Duplicate check. This schema and each schema already in the set for the namespace
            ' are written out as bytes and compared, and the method returns early on the first
            ' exact match so the same schema is not added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' s2 is reused for each candidate, so it is truncated before every write
                        ' to keep bytes of an earlier, longer schema out of the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths cannot match, so the byte loop runs only
                        ' for equal lengths.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances while bytes agree. ReadByte moves both positions before
                            ' comparing, so with two 120-byte streams that differ at the 41st byte
                            ' the loop stops at position 41, not 120, and the check below rejects
                            ' that candidate.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' s1 reaches its end only when every byte matched, which means the
                            ' schema is already in the set.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed in the Finally block, including on the early Return
                    ' from inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent from the set or no registered schema matched
            ' byte for byte; the schema is then added.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Handler signature for the four typed row events raised by the table class.
        ''' </summary>
        Public Delegate Sub DiagnosticsDataTableRowChangeEventHandler(ByVal sender As Object, ByVal e As DiagnosticsDataTableRowChangeEvent)
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class DiagnosticsDataTableDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached column references used by the typed row properties. InitClass sets them for a
            ''' new table, and InitVars sets them by name after Clone or deserialization; a column
            ''' missing by name leaves its field Nothing.
            ''' </summary>
            Private columnTitle As System.Data.DataColumn
            
            Private columnDescription As System.Data.DataColumn
            
            Private columnScore As System.Data.DataColumn
            
            Private columnDiff As System.Data.DataColumn
            
            Private columnDiagnosticID As System.Data.DataColumn
            
            ''' <summary>
            ''' The table name is assigned before InitClass, so InitVars and the DataSet's lookup by
            ''' name find the table under that name.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "DiagnosticsDataTable"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Copies a parsed table's settings without creating any columns; the caller supplies
            ''' the columns later with Merge. CaseSensitive, Locale and Namespace are copied only
            ''' when they differ from the owning DataSet, so matching values keep inheriting from
            ''' the DataSet. The source table must belong to a DataSet, because table.DataSet is
            ''' read without a check.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their culture names through ToString, not by object
                ' identity.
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
            ''' The base constructor restores columns and rows from the payload, and InitVars then
            ''' binds the column fields to the restored columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property TitleColumn() As System.Data.DataColumn
                Get
                    Return Me.columnTitle
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DescriptionColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ScoreColumn() As System.Data.DataColumn
                Get
                    Return Me.columnScore
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DiffColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDiff
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DiagnosticIDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDiagnosticID
                End Get
            End Property
            
            ''' <summary>
            ''' Row count, including rows marked Deleted, because it reads Rows.Count directly.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Returns the row at a zero-based position cast to the typed row; an index outside the
            ''' row range fails in the underlying Rows indexer.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As DiagnosticsDataTableRow
                Get
                    Return CType(Me.Rows(index),DiagnosticsDataTableRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed counterparts of the base row events, raised from the On... overrides below
            ''' after the base events.
            ''' </summary>
            Public Event DiagnosticsDataTableRowChanging As DiagnosticsDataTableRowChangeEventHandler
            
            Public Event DiagnosticsDataTableRowChanged As DiagnosticsDataTableRowChangeEventHandler
            
            Public Event DiagnosticsDataTableRowDeleting As DiagnosticsDataTableRowChangeEventHandler
            
            Public Event DiagnosticsDataTableRowDeleted As DiagnosticsDataTableRowChangeEventHandler
            
            ''' <summary>
            ''' Adds a row created earlier, for example by NewDiagnosticsDataTableRow, to this
            ''' table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddDiagnosticsDataTableRow(ByVal row As DiagnosticsDataTableRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Creates, fills and adds a row in one call. The array order must match the column
            ''' order in InitClass: for example, (t, d, 0.5, -0.1, 3) sets Title=t, Description=d,
            ''' Score=0.5, Diff=-0.1 and DiagnosticID=3. Adding the row raises the Changing and
            ''' Changed events, and a constraint failure leaves the row out of the table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddDiagnosticsDataTableRow(ByVal Title As String, ByVal Description As String, ByVal Score As Double, ByVal Diff As Double, ByVal DiagnosticID As Integer) As DiagnosticsDataTableRow
                Dim rowDiagnosticsDataTableRow As DiagnosticsDataTableRow = CType(Me.NewRow,DiagnosticsDataTableRow)
                Dim columnValuesArray() As Object = New Object() {Title, Description, Score, Diff, DiagnosticID}
                rowDiagnosticsDataTableRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowDiagnosticsDataTableRow)
                Return rowDiagnosticsDataTableRow
            End Function
            
            ''' <summary>
            ''' Enumerates the DataRow collection, so For Each over the table yields
            ''' DiagnosticsDataTableRow objects as plain Object values.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' The base Clone builds the copy through CreateInstance, and InitVars then points the
            ''' copy's column fields at its own columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                Dim cln As DiagnosticsDataTableDataTable = CType(MyBase.Clone,DiagnosticsDataTableDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Makes the base class build copies of this table as the typed class rather than a
            ''' plain DataTable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                Return New DiagnosticsDataTableDataTable()
            End Function
            
            ''' <summary>
            ''' Rebinds the column fields by name. Any column not found by name leaves its field
            ''' Nothing, and later row property calls that use that column then fail.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnTitle = MyBase.Columns("Title")
                Me.columnDescription = MyBase.Columns("Description")
                Me.columnScore = MyBase.Columns("Score")
                Me.columnDiff = MyBase.Columns("Diff")
                Me.columnDiagnosticID = MyBase.Columns("DiagnosticID")
            End Sub
            
            ''' <summary>
            ''' Creates the five columns in a fixed order, and that order is the ItemArray order
            ''' used by AddDiagnosticsDataTableRow. No defaults or constraints are set, so every
            ''' column accepts DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnTitle = New System.Data.DataColumn("Title", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTitle)
                Me.columnDescription = New System.Data.DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDescription)
                Me.columnScore = New System.Data.DataColumn("Score", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnScore)
                Me.columnDiff = New System.Data.DataColumn("Diff", GetType(Double), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDiff)
                Me.columnDiagnosticID = New System.Data.DataColumn("DiagnosticID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDiagnosticID)
            End Sub
            
            ''' <summary>
            ''' Returns a typed row bound to this table's schema but not yet in Rows; it joins the
            ''' table only through AddDiagnosticsDataTableRow or Rows.Add.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewDiagnosticsDataTableRow() As DiagnosticsDataTableRow
                Return CType(Me.NewRow,DiagnosticsDataTableRow)
            End Function
            
            ''' <summary>
            ''' The base NewRow calls this override, which is why NewRow and
            ''' NewDiagnosticsDataTableRow return the typed row class.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                Return New DiagnosticsDataTableRow(builder)
            End Function
            
            ''' <summary>
            ''' Tells the base class which row type this table creates.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(DiagnosticsDataTableRow)
            End Function
            
            ''' <summary>
            ''' Base handlers run first; the typed event is then raised only when it has
            ''' subscribers, so no event argument object is built otherwise.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.DiagnosticsDataTableRowChangedEvent) Is Nothing) Then
                    RaiseEvent DiagnosticsDataTableRowChanged(Me, New DiagnosticsDataTableRowChangeEvent(CType(e.Row,DiagnosticsDataTableRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Same order for Changing: the base event first, then the typed event only when
            ''' subscribers exist.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.DiagnosticsDataTableRowChangingEvent) Is Nothing) Then
                    RaiseEvent DiagnosticsDataTableRowChanging(Me, New DiagnosticsDataTableRowChangeEvent(CType(e.Row,DiagnosticsDataTableRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Same pattern for Deleted. The typed argument carries the row and the action reported
            ''' by the base event.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.DiagnosticsDataTableRowDeletedEvent) Is Nothing) Then
                    RaiseEvent DiagnosticsDataTableRowDeleted(Me, New DiagnosticsDataTableRowChangeEvent(CType(e.Row,DiagnosticsDataTableRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Same pattern for Deleting; the typed event runs after the base handlers.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.DiagnosticsDataTableRowDeletingEvent) Is Nothing) Then
                    RaiseEvent DiagnosticsDataTableRowDeleting(Me, New DiagnosticsDataTableRowChangeEvent(CType(e.Row,DiagnosticsDataTableRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Removes the row from the collection outright rather than marking it Deleted, so no
            ''' deleted version of it remains.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveDiagnosticsDataTableRow(ByVal row As DiagnosticsDataTableRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Supplies the schema type used when this table is serialized on its own. The sequence
            ''' accepts zero or more lax elements from the XML Schema namespace followed by at least
            ''' one lax element from the diffgram namespace. Fixed attributes carry the DataSet
            ''' namespace and the table type name, and the same duplicate check as
            ''' GetTypedDataSetSchema decides whether the DataSet schema is added to xs.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                Dim ds As DiagnosticsDataSet = New DiagnosticsDataSet()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue as MaxOccurs is how XmlSchemaAny represents an unbounded count.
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
                attribute2.FixedValue = "DiagnosticsDataTableDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Same byte-for-byte duplicate check as at the DataSet level, with an early return
                ' on the first identical schema.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Truncates s2 before each candidate, for the same reason as in
                            ' GetTypedDataSetSchema.
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Stops at the first mismatched byte; only a full pass leaves s1
                                ' at its end.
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
                ' Reached when the namespace is absent from the set or no registered schema
                ' matched exactly.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class DiagnosticsDataTableRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' The owning typed table, cached once at construction so that each property reaches
            ''' its column without a lookup by name.
            ''' </summary>
            Private tableDiagnosticsDataTable As DiagnosticsDataTableDataTable
            
            ''' <summary>
            ''' Created only by the table's NewRowFromBuilder, which is why the cast of Me.Table to
            ''' the typed table succeeds.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableDiagnosticsDataTable = CType(Me.Table,DiagnosticsDataTableDataTable)
            End Sub
            
            ''' <summary>
            ''' Reading a DBNull value makes the cast throw InvalidCastException, which is rethrown
            ''' as StrongTypingException with the original as inner exception; call IsTitleNull
            ''' first when the column may be empty.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Title() As String
                Get
                    Try 
                        Return CType(Me(Me.tableDiagnosticsDataTable.TitleColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Title' in table 'DiagnosticsDataTable' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDiagnosticsDataTable.TitleColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same DBNull handling as Title; check IsDescriptionNull before reading.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Description() As String
                Get
                    Try 
                        Return CType(Me(Me.tableDiagnosticsDataTable.DescriptionColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Description' in table 'DiagnosticsDataTable' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDiagnosticsDataTable.DescriptionColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A DBNull Score makes the Double cast fail, so this getter throws
            ''' StrongTypingException instead of returning 0; check IsScoreNull first.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Score() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableDiagnosticsDataTable.ScoreColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Score' in table 'DiagnosticsDataTable' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDiagnosticsDataTable.ScoreColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Same DBNull rule as Score; IsDiffNull guards the read.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Diff() As Double
                Get
                    Try 
                        Return CType(Me(Me.tableDiagnosticsDataTable.DiffColumn),Double)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Diff' in table 'DiagnosticsDataTable' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDiagnosticsDataTable.DiffColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A DBNull DiagnosticID throws StrongTypingException rather than returning 0;
            ''' IsDiagnosticIDNull guards the read.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DiagnosticID() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableDiagnosticsDataTable.DiagnosticIDColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'DiagnosticID' in table 'DiagnosticsDataTable' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDiagnosticsDataTable.DiagnosticIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Safe test before reading Title, which throws on DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsTitleNull() As Boolean
                Return Me.IsNull(Me.tableDiagnosticsDataTable.TitleColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull rather than an empty string, so IsTitleNull reports True afterwards
            ''' and the Title getter throws.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetTitleNull()
                Me(Me.tableDiagnosticsDataTable.TitleColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Test to use before reading Description.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDescriptionNull() As Boolean
                Return Me.IsNull(Me.tableDiagnosticsDataTable.DescriptionColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull; the Description getter throws until a value is set again.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDescriptionNull()
                Me(Me.tableDiagnosticsDataTable.DescriptionColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Test to use before reading Score.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsScoreNull() As Boolean
                Return Me.IsNull(Me.tableDiagnosticsDataTable.ScoreColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull; the Score getter throws until a value is set again.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetScoreNull()
                Me(Me.tableDiagnosticsDataTable.ScoreColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Test to use before reading Diff.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDiffNull() As Boolean
                Return Me.IsNull(Me.tableDiagnosticsDataTable.DiffColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull; the Diff getter throws until a value is set again.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDiffNull()
                Me(Me.tableDiagnosticsDataTable.DiffColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Test to use before reading DiagnosticID.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDiagnosticIDNull() As Boolean
                Return Me.IsNull(Me.tableDiagnosticsDataTable.DiagnosticIDColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull; the DiagnosticID getter throws until a value is set again.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDiagnosticIDNull()
                Me(Me.tableDiagnosticsDataTable.DiagnosticIDColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class DiagnosticsDataTableRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' The typed row the event refers to, taken from the base event's Row and cast by the
            ''' table's On... overrides.
            ''' </summary>
            Private eventRow As DiagnosticsDataTableRow
            
            ''' <summary>
            ''' The row action copied from the base event, such as Add, Change or Delete.
            ''' </summary>
            Private eventAction As System.Data.DataRowAction
            
            ''' <summary>
            ''' Stores both values as given; the read-only properties then expose them unchanged to
            ''' handlers.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As DiagnosticsDataTableRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As DiagnosticsDataTableRow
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
End Namespace
