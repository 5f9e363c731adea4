' Defines a typed DataSet that holds one table of process records, plus event-argument classes
' that carry the results of asynchronous web-service calls. The records have an auto-numbered
' integer key, a timestamp, two required strings and an optional description. The dataset builds
' its table in InitClass. Each path that rebuilds or reloads the schema (deserialization, XML
' reading, cloning, table removal) then calls InitVars so the cached table and column fields point
' at the live objects. ProcessRow reads and writes values through those cached columns, row
' changes come back as ProcessRowChangeEvent notifications, and shared schema-provider functions
' let XML serialization describe the dataset and its table.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    ''' <summary>
    ''' Serializable dataset whose only built-in table is Process. The XmlSchemaProvider attribute
    ''' sends XML serialization to GetTypedDataSetSchema for the type's schema, and the XML root
    ''' element is named dsProcess.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("dsProcess"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
    Public Class dsProcess
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Cached reference to the Process table. The Process property returns it directly, so
        ''' InitVars must refresh it whenever the table collection is rebuilt. If the table is
        ''' removed it becomes Nothing.
        ''' </summary>
        Private tableProcess As ProcessDataTable
        
        ''' <summary>
        ''' Defaults to IncludeSchema, so serialized payloads carry the full schema unless a caller
        ''' switches the property to ExcludeSchema.
        ''' </summary>
        Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        
        ''' <summary>
        ''' Builds the fixed schema and then hooks collection changes. The handlers are attached
        ''' after InitClass, so adding the initial Process table does not reach SchemaChanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' BeginInit and EndInit bracket the build so the table, its columns and its constraint
            ' are set up as one initialization.
            Me.BeginInit
            Me.InitClass
            ' One handler serves both collections, so removing either a table or a relation later
            ' re-runs InitVars.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Restores the dataset from runtime serialization. The base call passes false so the base
        ''' does not build the schema itself. This constructor then takes one of three paths, chosen
        ''' by the payload's format and schema mode, and each path ends with the change handlers
        ''' attached.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context, false)
            ' In binary form the base constructor has already read the content, so only the cached
            ' table field is rebound. Passing false skips the table's own InitVars call here.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            ' The schema travels as an XML string under the key XmlSchema.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
            ' With IncludeSchema the schema is first read into a scratch dataset. This lets the
            ' Process table be recreated as the typed ProcessDataTable rather than a plain
            ' DataTable, with its columns arriving through Merge.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                ' A payload without a Process table adds no typed table, and the later InitVars
                ' call then sets the cached field to Nothing.
                If (Not (ds.Tables("Process")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessDataTable(ds.Tables("Process")))
                End If
                ' Dataset-level settings are copied from the scratch dataset before the merge so
                ' this instance matches what was serialized.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' Merge with MissingSchemaAction.Add copies columns and constraints into the empty
                ' typed table added above. The false argument turns preserveChanges off.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' Must run after Merge, because the table's column fields can only be bound once
                ' the columns exist.
                Me.InitVars
            Else
                ' With ExcludeSchema the schema string is read straight into this instance.
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Row data is loaded last, after the schema it has to fit is in place.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        ''' <summary>
        ''' Returns the table cached by InitVars. It is hidden from the property grid, while its
        ''' contents are still written by designer serialization.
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
        ''' Overridden to keep the mode in a field, so InitClass can set it and Clone can copy it.
        ''' It stays visible and browsable in the designer.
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
        ''' Shadowed only to hide the collection from designer serialization; it returns the base
        ''' collection unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        ''' <summary>
        ''' Same treatment as Tables: hidden from designer serialization and returning the base
        ''' collection unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        ''' <summary>
        ''' Base-class hook that rebuilds the fixed Process table with the same InitClass steps the
        ''' public constructor uses, inside the same BeginInit and EndInit pair.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' After the base copy, InitVars binds the clone's cached table and column fields to the
        ''' clone's own objects, not to this instance's table. The schema mode is then copied
        ''' explicitly so both instances serialize the same way.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataSet
            Dim cln As dsProcess = CType(MyBase.Clone,dsProcess)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning false stops designer serialization of the table collection, since InitClass
        ''' recreates it on construction.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Returning false likewise keeps the relation collection out of designer serialization.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Loads the dataset during XML deserialization. For IncludeSchema it clears everything,
        ''' reads the XML into a scratch dataset and rebuilds the typed table the same way the
        ''' serialization constructor does. Otherwise it reads directly into this instance. Both
        ''' branches finish with InitVars so the cached fields match what was read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' Reset drops the table built by the constructor. The Process table added below is
                ' then the only one, and adding it cannot collide with an existing name.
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
                ' Schema and rows come in together through this merge, since ReadXml on the
                ' scratch dataset loaded both.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                Me.InitVars
            Else
                ' Reads into the existing typed schema. The InitVars call that follows rebinds the
                ' fields in case reading changed the collections.
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Writes this dataset's schema into memory and parses it back as an XmlSchema object. Both
        ''' schema-provider functions use it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            ' Rewinds to the start; reading from the end position left by the write would find no
            ' content.
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        ''' <summary>
        ''' Short form that also rebinds the Process table's column fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        ''' <summary>
        ''' Looks up Process by name. If the table is absent, the cast yields Nothing and the null
        ''' check skips the column rebinding. In this file initTable is false only on the
        ''' binary-deserialization path.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            Me.tableProcess = CType(MyBase.Tables("Process"),ProcessDataTable)
            If (initTable = true) Then
                If (Not (Me.tableProcess) Is Nothing) Then
                    Me.tableProcess.InitVars
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Names the dataset, sets its namespace, turns on constraint checking and adds a new
        ''' Process table, whose own constructor builds the columns. The namespace set here is the
        ''' one both schema-provider functions publish.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.DataSetName = "dsProcess"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/dsProcess.xsd"
            Me.EnforceConstraints = true
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            Me.tableProcess = New ProcessDataTable()
            MyBase.Tables.Add(Me.tableProcess)
        End Sub
        
        ''' <summary>
        ''' Returning false keeps the Process table out of designer serialization, matching the
        ''' settings on Tables and Relations.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeProcess() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Only removals matter. After a table or relation is removed, InitVars re-reads Process by
        ''' name, so removing that table leaves the Process property returning Nothing rather than a
        ''' detached table. Adds and refreshes are ignored.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Called through the XmlSchemaProvider attribute. It returns a complex type that accepts
        ''' any element in the dataset's namespace, and it registers the full dataset schema in xs
        ''' so that content can be resolved.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' A throwaway instance supplies the namespace and the schema text.
            Dim ds As dsProcess = New dsProcess()
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for the same target namespace, each one is serialized
            ' and compared with this schema byte by byte. An identical copy makes the function
            ' return without adding, so repeated calls do not register the schema twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' Clears the reused buffer so each candidate schema is written from an
                        ' empty stream.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different byte length cannot be identical, so the byte scan
                        ' runs only when the lengths match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop has no body: its condition reads one byte from each stream
                            ' per pass and stops at the first unequal pair or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 is treated as a match, and the type is
                            ' returned without adding the schema.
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
            ' No identical schema was found for this namespace, so this one is registered.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Signature shared by the four row events of ProcessDataTable.
        ''' </summary>
        Public Delegate Sub ProcessRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessRowChangeEvent)
        
        ''' <summary>
        ''' Typed table of process records. Its five column fields are cached for the typed row
        ''' properties and must be rebound by InitVars whenever the table is cloned, deserialized or
        ''' filled by a merge. Rows it creates come from NewRowFromBuilder, so every row is a
        ''' ProcessRow.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class ProcessDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' The cached column fields are set by InitClass when the table builds its own schema,
            ''' or by InitVars when the columns came from elsewhere.
            ''' </summary>
            Private columnid As System.Data.DataColumn
            
            Private columnDateTime As System.Data.DataColumn
            
            Private columnProcessName As System.Data.DataColumn
            
            Private columnNPR As System.Data.DataColumn
            
            Private columnDescription As System.Data.DataColumn
            
            ''' <summary>
            ''' Builds a complete table named Process with all five columns and their rules.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "Process"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Creates an empty table that copies only the name and table-level settings of the
            ''' given table. Columns arrive later through Merge, and the caller must run InitVars
            ''' afterwards. The source table must belong to a DataSet, because its DataSet is read
            ''' below.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Case sensitivity, locale and namespace are copied only where they differ from
                ' the source's dataset, so otherwise they follow the dataset this table joins.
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
            ''' Deserializing constructor: the base restores columns and rows, then InitVars binds
            ''' the column fields to them.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' These accessors expose the cached column objects, which ProcessRow uses to read and
            ''' write values without looking columns up by name.
            ''' </summary>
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
            
            ''' <summary>
            ''' Counts every entry in Rows, including rows marked Deleted whose deletion has not yet
            ''' been accepted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Positional access into Rows, cast to the typed row. An index outside 0 to Count
            ''' minus 1 throws from the rows collection.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessRow
                Get
                    Return CType(Me.Rows(index),ProcessRow)
                End Get
            End Property
            
            ''' <summary>
            ''' The four typed events are raised by the OnRow overrides below, after the base
            ''' notifications run. Each carries the typed row and the action.
            ''' </summary>
            Public Event ProcessRowChanging As ProcessRowChangeEventHandler
            
            Public Event ProcessRowChanged As ProcessRowChangeEventHandler
            
            Public Event ProcessRowDeleting As ProcessRowChangeEventHandler
            
            Public Event ProcessRowDeleted As ProcessRowChangeEventHandler
            
            ''' <summary>
            ''' Appends a row made by NewProcessRow. The rows collection rejects a row that belongs
            ''' to another table or has already been added.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddProcessRow(ByVal row As ProcessRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Builds and appends a row in one call. The array order must match the column order
            ''' set in InitClass: id, DateTime, ProcessName, NPR, Description. Nothing in the id
            ''' slot leaves the key to AutoIncrement; with the default seed 0 and step 1, the first
            ''' two rows get ids 0 and 1. A ProcessName or NPR of Nothing breaks the AllowDBNull
            ''' rule, and strings over 255 characters are rejected.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddProcessRow(ByVal DateTime As Date, ByVal ProcessName As String, ByVal NPR As String, ByVal Description As String) As ProcessRow
                Dim rowProcessRow As ProcessRow = CType(Me.NewRow,ProcessRow)
                Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, ProcessName, NPR, Description}
                rowProcessRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowProcessRow)
                Return rowProcessRow
            End Function
            
            ''' <summary>
            ''' Finds the row through the primary key created by Constraint1 in InitClass, and
            ''' returns Nothing when no row has that id.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ProcessRow
                Return CType(Me.Rows.Find(New Object() {id}),ProcessRow)
            End Function
            
            ''' <summary>
            ''' Enumerates Rows, so For Each over the table yields its rows in collection order.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' The base clone is created through CreateInstance. InitVars then binds the copy's
            ''' column fields to the copy's own columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                Dim cln As ProcessDataTable = CType(MyBase.Clone,ProcessDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Lets base operations that create a fresh table, such as Clone, produce a
            ''' ProcessDataTable instead of a plain DataTable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                Return New ProcessDataTable()
            End Function
            
            ''' <summary>
            ''' Re-reads the five columns by name. A column missing from the table leaves its field
            ''' Nothing, and the row properties that use it cannot work.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnDateTime = MyBase.Columns("DateTime")
                Me.columnProcessName = MyBase.Columns("ProcessName")
                Me.columnNPR = MyBase.Columns("NPR")
                Me.columnDescription = MyBase.Columns("Description")
            End Sub
            
            ''' <summary>
            ''' Builds the five columns in the order AddProcessRow relies on, then applies the key,
            ''' null and length rules.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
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
                ' The third argument makes this unique constraint the primary key, which Rows.Find
                ' in FindByid depends on.
                Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnid}, true))
                ' The table assigns id itself and refuses duplicates. Once a row belongs to the
                ' table, its id cannot be changed.
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' DateTime, ProcessName and NPR are required. Only Description may hold DBNull,
                ' which is why only Description has null helpers on the row.
                Me.columnDateTime.AllowDBNull = false
                Me.columnProcessName.AllowDBNull = false
                ' String columns reject values longer than 255 characters.
                Me.columnProcessName.MaxLength = 255
                Me.columnNPR.AllowDBNull = false
                Me.columnNPR.MaxLength = 255
                Me.columnDescription.MaxLength = 255
            End Sub
            
            ''' <summary>
            ''' Creates a typed row that belongs to no table yet; it joins only when passed to
            ''' AddProcessRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewProcessRow() As ProcessRow
                Return CType(Me.NewRow,ProcessRow)
            End Function
            
            ''' <summary>
            ''' Hook used by NewRow. It makes every row this table creates a ProcessRow, which the
            ''' casts in NewProcessRow, Item and the events rely on.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                Return New ProcessRow(builder)
            End Function
            
            ''' <summary>
            ''' Tells the base class which row type this table produces.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ProcessRow)
            End Function
            
            ''' <summary>
            ''' Runs the base notification first, then raises the typed event only when a handler is
            ''' attached. The hidden event field is Nothing while no one has subscribed.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.ProcessRowChangedEvent) Is Nothing) Then
                    RaiseEvent ProcessRowChanged(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Changing fires before the change is committed, so a handler that throws here stops
            ''' the change.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ProcessRowChangingEvent) Is Nothing) Then
                    RaiseEvent ProcessRowChanging(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Fires after the row has been marked Deleted, with the same attached-handler check.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ProcessRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ProcessRowDeleted(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Fires before the deletion takes effect; a handler that throws here stops it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ProcessRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ProcessRowDeleting(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Rows.Remove deletes and accepts at once, so the row leaves the table with no Deleted
            ''' state left for change tracking.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveProcessRow(ByVal row As ProcessRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Schema provider for the table on its own. The returned type expects an optional,
            ''' repeatable inline schema followed by one diffgram element, both processed laxly. It
            ''' also carries two fixed attributes that name the dataset namespace and the table
            ''' type.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                Dim ds As dsProcess = New dsProcess()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue is how the schema object model expresses an unbounded maximum.
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                ' At least one diffgram element is required, while the inline schema before it may
                ' be absent.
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
                ' The registration below follows the same compare-then-add steps as
                ' GetTypedDataSetSchema, and it registers the whole dataset schema in which the
                ' Process table is defined.
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
                                ' As in the dataset version, reaching the end of s1 counts as an
                                ' identical schema and skips the Add.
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
        
        ''' <summary>
        ''' Typed row over the Process table. Each property reads or writes through the column
        ''' objects cached on the owning table, so InitVars must have bound them before any property
        ''' is used.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' Owning table, captured when the row is built through the table's NewRowFromBuilder.
            ''' </summary>
            Private tableProcess As ProcessDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableProcess = CType(Me.Table,ProcessDataTable)
            End Sub
            
            ''' <summary>
            ''' Casts the stored Int32. Because the column is read-only, the setter is refused once
            ''' the row is in the table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    Return CType(Me(Me.tableProcess.idColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcess.idColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Required column, so the getter casts without a null check.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DateTime() As Date
                Get
                    Return CType(Me(Me.tableProcess.DateTimeColumn),Date)
                End Get
                Set
                    Me(Me.tableProcess.DateTimeColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Required column; assigned strings longer than 255 characters are rejected by its
            ''' MaxLength.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ProcessName() As String
                Get
                    Return CType(Me(Me.tableProcess.ProcessNameColumn),String)
                End Get
                Set
                    Me(Me.tableProcess.ProcessNameColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Required column with the same 255-character limit as ProcessName.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property NPR() As String
                Get
                    Return CType(Me(Me.tableProcess.NPRColumn),String)
                End Get
                Set
                    Me(Me.tableProcess.NPRColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Optional column. A DBNull value makes the cast fail, and that InvalidCastException
            ''' is rethrown as a StrongTypingException naming the column. Call IsDescriptionNull
            ''' first to avoid it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Description() As String
                Get
                    Try 
                        Return CType(Me(Me.tableProcess.DescriptionColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Description' in table 'Process' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcess.DescriptionColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' True when Description holds DBNull; safe to call before reading the Description
            ''' property.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDescriptionNull() As Boolean
                Return Me.IsNull(Me.tableProcess.DescriptionColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull so that IsDescriptionNull reports true afterwards.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDescriptionNull()
                Me(Me.tableProcess.DescriptionColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        ''' <summary>
        ''' Pair of row and action handed to the four typed row events. Both values are set once in
        ''' the constructor and exposed read-only.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessRowChangeEvent
            Inherits System.EventArgs
            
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
    ''' Outcome of an asynchronous call that holds three values in a result array: a Boolean at slot
    ''' 0, a dsLabReturn at slot 1 and a string at slot 2. Each accessor first calls
    ''' RaiseExceptionIfNecessary, which throws if the call failed or was cancelled, so check Error
    ''' and Cancelled before reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendLabDataCheck8CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Set once by the constructor. The slot order is fixed, and each accessor casts its own
        ''' slot.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before touching results, so a failed or cancelled call surfaces its error
                ' here rather than at the cast.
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
    ''' Single-value outcome: slot 0 cast to dsTransfer, behind the same failure and cancellation
    ''' check.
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
    ''' Same shape as SendResults8CompletedEventArgs, with a dsTransfer result in slot 0.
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
    ''' Returns slot 0 as an untyped DataSet, behind the same failure and cancellation check, so
    ''' callers reach its tables by name.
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
