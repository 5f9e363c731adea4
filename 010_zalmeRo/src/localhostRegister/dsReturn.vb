' Holds a registration response as a typed DataSet with one table of six fields (keyCode,
' licenseOwner, fileBackupCode, fileEnable, dataService, message), a typed row class and typed
' row-change event arguments. A fresh instance builds its fixed schema in InitClass, and the
' InitVars methods keep the cached table and column fields in step with the base collections by
' looking them up by name after deserialization, cloning or a table removal. Both the
' serialization constructor and ReadXmlSerializable wrap the incoming table in the typed table
' class before data is merged in, so the casts in InitVars and the typed rows keep working. Two
' static schema providers give XML serialization a complex type, and each adds the dataset's own
' schema to the schema set only when no byte-identical copy is already registered.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhostRegister
    
    ''' <summary>
    ''' The dataset exposes its single table through the tableRegData property, and most behaviour
    ''' below exists to keep that property and the table's column fields pointing at the live
    ''' objects in the base Tables collection.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("dsReturn"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
    Public Class dsReturn
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Every typed accessor goes through this cached table reference. InitClass sets it on
        ''' fresh construction, and InitVars resolves it again by name whenever the base Tables
        ''' collection may have changed, for example after Clone, deserialization or a table
        ''' removal.
        ''' </summary>
        Private tabletableRegData As tableRegDataDataTable
        
        ''' <summary>
        ''' The default is IncludeSchema. DetermineSchemaSerializationMode checks the incoming data
        ''' for this mode, and its result picks between the scratch-DataSet path and the direct read
        ''' path. Clone copies this field by hand because it is private to this class.
        ''' </summary>
        Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        
        ''' <summary>
        ''' The schema is built inside BeginInit/EndInit, so adding the table and its columns counts
        ''' as one initialization step. SchemaChanged is attached only after that. It reacts only to
        ''' removals, so it stays quiet here, and any later removal of a table or relation runs
        ''' InitVars again.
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
        ''' This is the deserialization constructor. Passing false to the base constructor leaves
        ''' schema handling to the branches below. Binary payloads take the early exit, and other
        ''' payloads rebuild the schema from the stored "XmlSchema" string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context, false)
            ' A binary payload already holds the typed table, and that table's own serialization
            ' constructor has resolved its columns. So InitVars(False) only refreshes the
            ' dataset's table field and skips the column lookup.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            ' Both branches below parse this stored schema string, so it is read once here.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
            ' With an included schema, the schema is first read into a scratch DataSet. This lets
            ' a typed tableRegDataDataTable be added under the same name before Merge, so Merge
            ' fills the typed table instead of creating a plain DataTable, which the cast in
            ' InitVars would reject.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                ' If the scratch schema has no table with this name, no typed table is added, and
                ' InitVars later leaves the tableRegData property returning Nothing.
                If (Not (ds.Tables("tableRegData")) Is Nothing) Then
                    ' The copy constructor copies only the name and table-level settings and
                    ' brings no columns, so the columns arrive through the Merge below.
                    MyBase.Tables.Add(New tableRegDataDataTable(ds.Tables("tableRegData")))
                End If
                ' Dataset-level settings are copied before Merge, so Merge runs under the same
                ' name, namespace, locale, case rules and constraint setting as the source schema.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' MissingSchemaAction.Add copies the scratch set's columns and constraints into
                ' the empty typed table. preserveChanges False lets incoming values win.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' InitVars with no argument passes True, so the table's six column fields are also
                ' resolved now that Merge has added the columns.
                Me.InitVars
            Else
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Row data is loaded only after the schema above exists, because values need matching
            ' columns to land in.
            Me.GetSerializationData(info, context)
            ' The handler is attached last, as in the parameterless constructor, so only later
            ' removals trigger InitVars.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        ''' <summary>
        ''' Returns the cached field rather than looking the table up, so the value is only as
        ''' current as the last InitVars run. Browsable False keeps it out of property grids.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property tableRegData() As tableRegDataDataTable
            Get
                Return Me.tabletableRegData
            End Get
        End Property
        
        ''' <summary>
        ''' The override stores the mode in this class's own field, which the constructors,
        ''' ReadXmlSerializable's checks and Clone all read.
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
        ''' These properties are shadowed only to mark the collections Hidden for designer
        ''' serialization, and both return the base collections unchanged.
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
        ''' Rebuilds the fixed schema through InitClass inside an init batch. Unlike the
        ''' constructors, it does not attach the SchemaChanged handler.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The base Clone yields an instance of this class. InitVars then points the clone's cached
        ''' table and column fields at the clone's own objects, because otherwise they could still
        ''' refer to this dataset's table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataSet
            Dim cln As dsReturn = CType(MyBase.Clone,dsReturn)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' Both overrides return False so designer serialization does not write out the tables and
        ''' relations; InitClass recreates them.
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
        ''' This is the XML read path. With an included schema, the dataset is cleared and refilled
        ''' through a scratch DataSet, as in the deserialization constructor, so the table is typed
        ''' before rows are merged in. Otherwise ReadXml reads straight into the current schema, and
        ''' InitVars picks up the result.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' Reset empties the dataset first. Adding the typed copy below while an older
                ' table with the same name and namespace still existed would raise a
                ' duplicate-name error.
                Me.Reset
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ' ReadXml on the scratch set reads the inline schema and the data together, so the
                ' Merge below brings in rows as well as columns.
                ds.ReadXml(reader)
                If (Not (ds.Tables("tableRegData")) Is Nothing) Then
                    MyBase.Tables.Add(New tableRegDataDataTable(ds.Tables("tableRegData")))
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
        ''' The schema is produced by writing this dataset's XSD into a memory stream and parsing it
        ''' back. Position must go back to 0 before reading, or the reader would start at the end of
        ''' the stream and find nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        ''' <summary>
        ''' This is the usual entry point. It passes True so the table's column fields are refreshed
        ''' along with the table field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        ''' <summary>
        ''' The table is found by name and cast. If no such table exists, the field becomes Nothing
        ''' and the column refresh is skipped. If a table of that name is a plain DataTable, the
        ''' cast throws InvalidCastException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            Me.tabletableRegData = CType(MyBase.Tables("tableRegData"),tableRegDataDataTable)
            If (initTable = true) Then
                If (Not (Me.tabletableRegData) Is Nothing) Then
                    Me.tabletableRegData.InitVars
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Defines the whole fixed schema: dataset name and namespace, constraints on, the
        ''' IncludeSchema mode, and one typed table whose own constructor adds the six columns. Only
        ''' the parameterless constructor and InitializeDerivedDataSet call it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.DataSetName = "dsReturn"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/dsReturn.xsd"
            Me.EnforceConstraints = true
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            Me.tabletableRegData = New tableRegDataDataTable()
            MyBase.Tables.Add(Me.tabletableRegData)
        End Sub
        
        ''' <summary>
        ''' Returning False keeps the table property from being written by designer serialization,
        ''' like the Tables and Relations overrides above.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializetableRegData() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Only Remove actions matter here. After a table or relation is removed, InitVars looks
        ''' the table up again, so the cached field becomes Nothing instead of pointing at a
        ''' detached table. Add and Refresh actions are ignored.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' This is the schema provider named in the class attribute. It returns a complex type
        ''' whose content is one any element in the dataset's namespace, and it makes sure the
        ''' dataset's full schema is in the set. A throwaway instance supplies the namespace and
        ''' schema.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim ds As dsReturn = New dsReturn()
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When the set already has schemas for this target namespace, each one is serialized
            ' and compared byte for byte with this dataset's schema. A match returns early, so the
            ' same schema is not added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' SetLength(0) drops the previous candidate's bytes so that s2 holds only
                        ' the current schema before the length check.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Different lengths rule out a match without reading any bytes. For
                        ' example, 2,000 bytes against 2,004 goes straight to the next candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty, and all the work happens in the condition.
                            ' Each pass reads one byte from each stream and continues while they
                            ' are equal and s1 has bytes left.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match, and the type is returned
                            ' without adding anything to the set.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The streams are closed in Finally so that the early Return inside the loop
                    ' still releases them.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the namespace had no schemas or no candidate matched, and the
            ' dataset schema is added so the serializer can resolve the returned type.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' All four typed row events share this delegate, and its argument carries the row already
        ''' cast to tableRegDataRow along with the row action.
        ''' </summary>
        Public Delegate Sub tableRegDataRowChangeEventHandler(ByVal sender As Object, ByVal e As tableRegDataRowChangeEvent)
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class tableRegDataDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' The six column fields are set by InitClass on fresh construction and by InitVars
            ''' after clone or deserialization. The typed row accessors reach columns only through
            ''' the properties below, so these fields must be set before any row property is used.
            ''' </summary>
            Private columnkeyCode As System.Data.DataColumn
            
            Private columnlicenseOwner As System.Data.DataColumn
            
            Private columnfileBackupCode As System.Data.DataColumn
            
            Private columnfileEnable As System.Data.DataColumn
            
            Private columndataService As System.Data.DataColumn
            
            Private columnmessage As System.Data.DataColumn
            
            ''' <summary>
            ''' TableName is set before InitClass so the table already has its name when the six
            ''' columns are added in one init batch.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "tableRegData"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' This copy constructor is used when the dataset rebuilds itself from a scratch
            ''' DataSet. It copies only name and table-level settings and adds no columns, and the
            ''' source table must belong to a DataSet because its dataset's settings are read. A
            ''' setting equal to the source dataset's is not copied, so the table follows its new
            ''' dataset for that setting.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their culture names, so two CultureInfo objects for the
                ' same culture count as equal and are not copied.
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
            ''' This is the binary deserialization constructor. The base restores columns and rows,
            ''' and InitVars then looks up the six column fields by name.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property keyCodeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnkeyCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property licenseOwnerColumn() As System.Data.DataColumn
                Get
                    Return Me.columnlicenseOwner
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property fileBackupCodeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnfileBackupCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property fileEnableColumn() As System.Data.DataColumn
                Get
                    Return Me.columnfileEnable
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property dataServiceColumn() As System.Data.DataColumn
                Get
                    Return Me.columndataService
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property messageColumn() As System.Data.DataColumn
                Get
                    Return Me.columnmessage
                End Get
            End Property
            
            ''' <summary>
            ''' Returns Rows.Count. Together with the default indexer, this lets callers treat the
            ''' table like a list of typed rows.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Rows made through NewRow are typed, because NewRowFromBuilder creates
            ''' tableRegDataRow. An out-of-range index throws from the Rows collection.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As tableRegDataRow
                Get
                    Return CType(Me.Rows(index),tableRegDataRow)
                End Get
            End Property
            
            ''' <summary>
            ''' The four typed events are raised by the On... overrides below, each after the
            ''' matching base handler has run.
            ''' </summary>
            Public Event tableRegDataRowChanging As tableRegDataRowChangeEventHandler
            
            Public Event tableRegDataRowChanged As tableRegDataRowChangeEventHandler
            
            Public Event tableRegDataRowDeleting As tableRegDataRowChangeEventHandler
            
            Public Event tableRegDataRowDeleted As tableRegDataRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddtableRegDataRow(ByVal row As tableRegDataRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Values are assigned by position through ItemArray, so the parameter order must match
            ''' the column order in InitClass. For example, AddtableRegDataRow("K1", "owner", "B1",
            ''' True, "svc", "ok") puts True in fileEnable, the fourth and only Boolean column.
            ''' Reordering or adding columns means changing both places.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddtableRegDataRow(ByVal keyCode As String, ByVal licenseOwner As String, ByVal fileBackupCode As String, ByVal fileEnable As Boolean, ByVal dataService As String, ByVal message As String) As tableRegDataRow
                Dim rowtableRegDataRow As tableRegDataRow = CType(Me.NewRow,tableRegDataRow)
                Dim columnValuesArray() As Object = New Object() {keyCode, licenseOwner, fileBackupCode, fileEnable, dataService, message}
                rowtableRegDataRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowtableRegDataRow)
                Return rowtableRegDataRow
            End Function
            
            ''' <summary>
            ''' The enumerator comes from Rows, so each item arrives as Object and must be cast to
            ''' tableRegDataRow before the typed properties can be used.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' As in the dataset's Clone, InitVars points the clone's column fields at the clone's
            ''' own columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                Dim cln As tableRegDataDataTable = CType(MyBase.Clone,tableRegDataDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Returning the typed class means base operations that create a new instance of this
            ''' table create a tableRegDataDataTable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                Return New tableRegDataDataTable()
            End Function
            
            ''' <summary>
            ''' Each column is looked up by name. A missing name leaves its field Nothing, and the
            ''' row property for that column then fails when it is read.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnkeyCode = MyBase.Columns("keyCode")
                Me.columnlicenseOwner = MyBase.Columns("licenseOwner")
                Me.columnfileBackupCode = MyBase.Columns("fileBackupCode")
                Me.columnfileEnable = MyBase.Columns("fileEnable")
                Me.columndataService = MyBase.Columns("dataService")
                Me.columnmessage = MyBase.Columns("message")
            End Sub
            
            ''' <summary>
            ''' The order of the Columns.Add calls sets the positions that AddtableRegDataRow relies
            ''' on through ItemArray. Each column maps to an XML element and has no expression.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnkeyCode = New System.Data.DataColumn("keyCode", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnkeyCode)
                Me.columnlicenseOwner = New System.Data.DataColumn("licenseOwner", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnlicenseOwner)
                Me.columnfileBackupCode = New System.Data.DataColumn("fileBackupCode", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnfileBackupCode)
                Me.columnfileEnable = New System.Data.DataColumn("fileEnable", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnfileEnable)
                Me.columndataService = New System.Data.DataColumn("dataService", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columndataService)
                Me.columnmessage = New System.Data.DataColumn("message", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnmessage)
            End Sub
            
            ''' <summary>
            ''' This is a typed wrapper over NewRow. The returned row is not in the table until it
            ''' is passed to AddtableRegDataRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewtableRegDataRow() As tableRegDataRow
                Return CType(Me.NewRow,tableRegDataRow)
            End Function
            
            ''' <summary>
            ''' Together with GetRowType, this makes the base table build tableRegDataRow objects,
            ''' which the casts in Item, NewtableRegDataRow and the event overrides depend on.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                Return New tableRegDataRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(tableRegDataRow)
            End Function
            
            ''' <summary>
            ''' The base handler runs first, so the standard RowChanged subscribers are notified
            ''' before the typed ones. The backing event field is checked so no argument object is
            ''' built when no typed handler is attached.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.tableRegDataRowChangedEvent) Is Nothing) Then
                    RaiseEvent tableRegDataRowChanged(Me, New tableRegDataRowChangeEvent(CType(e.Row,tableRegDataRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' The base RowChanging runs first, and then the typed event, if it has handlers,
            ''' receives the same row and action.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.tableRegDataRowChangingEvent) Is Nothing) Then
                    RaiseEvent tableRegDataRowChanging(Me, New tableRegDataRowChangeEvent(CType(e.Row,tableRegDataRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' As with the other overrides, the base notification comes first, and the typed event
            ''' is only raised when a handler is attached.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.tableRegDataRowDeletedEvent) Is Nothing) Then
                    RaiseEvent tableRegDataRowDeleted(Me, New tableRegDataRowChangeEvent(CType(e.Row,tableRegDataRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' The base RowDeleting runs first, and then typed handlers, if any, receive the row
            ''' being deleted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.tableRegDataRowDeletingEvent) Is Nothing) Then
                    RaiseEvent tableRegDataRowDeleting(Me, New tableRegDataRowChangeEvent(CType(e.Row,tableRegDataRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Passes the row to Rows.Remove, which takes it out of the table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemovetableRegDataRow(ByVal row As tableRegDataRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' This table-level schema provider describes the table in its diffgram form. It allows
            ''' any number of optional XSD elements, requires at least one diffgram element, and
            ''' adds fixed attributes for the dataset namespace and the table type name. Like the
            ''' dataset provider, it adds the dataset schema to the set only when no byte-identical
            ''' copy exists.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                Dim ds As dsReturn = New dsReturn()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets the schema part appear any
                ' number of times, including not at all.
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                ' MinOccurs 1 makes the diffgram part required exactly once, since MaxOccurs keeps
                ' its default.
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "tableRegDataDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' The duplicate check works exactly as in GetTypedDataSetSchema: serialize,
                ' compare lengths, then compare bytes.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' The buffer is cleared for each candidate so that only the current
                            ' schema's bytes are compared.
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' The loop body is empty, and each pass of the condition reads and
                                ' compares one byte from each stream.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' Closing happens in Finally so that the early Return of a match still
                        ' releases both streams.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' With no matching schema for the namespace, the dataset schema is added before
                ' the type is returned.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class tableRegDataRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' The owning table is cast once at construction, so each property reaches its column
            ''' object directly without a lookup by name.
            ''' </summary>
            Private tabletableRegData As tableRegDataDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletableRegData = CType(Me.Table,tableRegDataDataTable)
            End Sub
            
            ''' <summary>
            ''' DBNull cannot be cast to String, so reading an empty keyCode raises
            ''' InvalidCastException, which is rethrown as StrongTypingException with the column
            ''' named. Call IskeyCodeNull first when the value may be missing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property keyCode() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletableRegData.keyCodeColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'keyCode' in table 'tableRegData' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletableRegData.keyCodeColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' As with keyCode, reading a DBNull licenseOwner throws StrongTypingException, so
            ''' check IslicenseOwnerNull first.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property licenseOwner() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletableRegData.licenseOwnerColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'licenseOwner' in table 'tableRegData' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletableRegData.licenseOwnerColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A DBNull fileBackupCode makes the getter throw StrongTypingException, and
            ''' IsfileBackupCodeNull avoids that.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property fileBackupCode() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletableRegData.fileBackupCodeColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'fileBackupCode' in table 'tableRegData' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletableRegData.fileBackupCodeColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A DBNull fileEnable cannot become False by casting, so the getter throws
            ''' StrongTypingException instead. IsfileEnableNull tells a missing flag apart from a
            ''' false one.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property fileEnable() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletableRegData.fileEnableColumn),Boolean)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'fileEnable' in table 'tableRegData' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletableRegData.fileEnableColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Reading dataService when it holds DBNull throws StrongTypingException, so guard it
            ''' with IsdataServiceNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property dataService() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletableRegData.dataServiceColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'dataService' in table 'tableRegData' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletableRegData.dataServiceColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' A DBNull message throws StrongTypingException on read, so check IsmessageNull before
            ''' reading optional messages.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property message() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletableRegData.messageColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'message' in table 'tableRegData' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletableRegData.messageColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Each Is...Null and Set...Null pair works on one column. Set...Null stores DBNull,
            ''' after which that column's getter throws until a value is assigned again.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IskeyCodeNull() As Boolean
                Return Me.IsNull(Me.tabletableRegData.keyCodeColumn)
            End Function
            
            ''' <summary>
            ''' After this call IskeyCodeNull returns True and reading keyCode throws.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetkeyCodeNull()
                Me(Me.tabletableRegData.keyCodeColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IslicenseOwnerNull() As Boolean
                Return Me.IsNull(Me.tabletableRegData.licenseOwnerColumn)
            End Function
            
            ''' <summary>
            ''' After this call, licenseOwner reads only succeed again once a new value is set.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetlicenseOwnerNull()
                Me(Me.tabletableRegData.licenseOwnerColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsfileBackupCodeNull() As Boolean
                Return Me.IsNull(Me.tabletableRegData.fileBackupCodeColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull, so IsfileBackupCodeNull then returns True.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetfileBackupCodeNull()
                Me(Me.tabletableRegData.fileBackupCodeColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsfileEnableNull() As Boolean
                Return Me.IsNull(Me.tabletableRegData.fileEnableColumn)
            End Function
            
            ''' <summary>
            ''' Clears the flag to DBNull, which is different from False, and reading fileEnable
            ''' then throws.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetfileEnableNull()
                Me(Me.tabletableRegData.fileEnableColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsdataServiceNull() As Boolean
                Return Me.IsNull(Me.tabletableRegData.dataServiceColumn)
            End Function
            
            ''' <summary>
            ''' After this call, IsdataServiceNull returns True.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetdataServiceNull()
                Me(Me.tabletableRegData.dataServiceColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsmessageNull() As Boolean
                Return Me.IsNull(Me.tabletableRegData.messageColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull, so reading message throws until it is set again.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetmessageNull()
                Me(Me.tabletableRegData.messageColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class tableRegDataRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' The row and action are captured once in the constructor and exposed only through
            ''' read-only properties.
            ''' </summary>
            Private eventRow As tableRegDataRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As tableRegDataRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As tableRegDataRow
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
