'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsEquipment"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsEquipment
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the EquipmentMaster table in MyBase.Tables, set by InitClass and
    ''' refreshed by InitVars. It becomes Nothing when that table is removed or missing from a
    ''' loaded stream, so the EquipmentMaster property can then return Nothing.
    ''' </summary>
    Private tableEquipmentMaster As EquipmentMasterDataTable
    
    ''' <summary>
    ''' Cached reference to the Process table, kept in step with MyBase.Tables in the same way as
    ''' tableEquipmentMaster.
    ''' </summary>
    Private tableProcess As ProcessDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema, and Clone copies it by hand because a fresh instance would otherwise keep
    ''' only this default.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass so the tables and constraints are added as one
        ' initialization step rather than one change at a time.
        Me.BeginInit
        Me.InitClass
        ' One handler serves both collections. It is attached only after InitClass has added the
        ' tables, and SchemaChanged ignores adds anyway, so construction itself never triggers
        ' InitVars.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false asks the base not to build the schema itself, because the branches below
        ' decide how the schema is rebuilt.
        MyBase.New(info, context, false)
        ' In the binary case the base has already restored the typed tables, and each table's own
        ' serialization constructor has bound its columns. InitVars(false) therefore only repoints
        ' the two table fields without touching the column fields.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema is stored as a string under the "XmlSchema" key. It is read here, before the
        ' mode check, because both XML branches need it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the stored schema is first loaded into a plain DataSet. Its tables
        ' are then wrapped in the typed table classes, so the rows created later are
        ' EquipmentMasterRow and ProcessRow rather than plain DataRow.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' A table absent from the stored schema is simply skipped. After InitVars its field
            ' and property are then Nothing, so callers must not assume both tables exist after
            ' deserialization.
            If (Not (ds.Tables("EquipmentMaster")) Is Nothing) Then
                ' The copy constructor brings over only table-level settings such as name, locale
                ' and namespace. The columns and constraints arrive later through the Merge call.
                MyBase.Tables.Add(New EquipmentMasterDataTable(ds.Tables("EquipmentMaster")))
            End If
            If (Not (ds.Tables("Process")) Is Nothing) Then
                MyBase.Tables.Add(New ProcessDataTable(ds.Tables("Process")))
            End If
            ' The dataset-level settings are copied from the temporary DataSet so this instance
            ' keeps the name, namespace, locale and constraint settings that were serialized
            ' rather than the defaults.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets Merge create, in the empty typed tables, the columns
            ' and constraints found in the temporary DataSet. With preserveChanges False, incoming
            ' values overwrite existing ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' This call runs after Merge on purpose: only now do the columns exist for each
            ' table's InitVars to bind by name.
            Me.InitVars
        Else
            ' Without an embedded schema the stored schema text is read directly into this
            ' instance instead of going through a temporary DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is restored only after the schema is in place, because the rows need the
        ' columns to load into.
        Me.GetSerializationData(info, context)
        ' The SchemaChanged handlers are attached last, as in the default constructor, so removals
        ' during the rebuild above do not trigger InitVars.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the EquipmentMaster table through the cached field, which can be Nothing if
    ''' the table was removed or never loaded.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EquipmentMaster() As EquipmentMasterDataTable
        Get
            Return Me.tableEquipmentMaster
        End Get
    End Property
    
    ''' <summary>
    ''' Typed access to the Process table, with the same possible Nothing as EquipmentMaster.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Process() As ProcessDataTable
        Get
            Return Me.tableProcess
        End Get
    End Property
    
    ''' <summary>
    ''' The mode is kept in _schemaSerializationMode instead of the base, and it is visible to the
    ''' designer so it can be set at design time.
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
    ''' Shadowed only to hide the raw collection from designer serialization, because the typed
    ''' properties and InitClass already define the tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Hidden from designer serialization for the same reason as Tables; the dataset itself adds no
    ''' relations.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Base hook that rebuilds the fixed schema through InitClass when the base needs a derived
    ''' instance initialized, using the same BeginInit and EndInit bracketing as the public
    ''' constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base clone copies the schema into a new dsEquipment. That copy's cached table and column
    ''' fields still have to be pointed at its own tables, which InitVars does. The mode is then
    ''' copied from the private field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsEquipment = CType(MyBase.Clone,dsEquipment)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps the designer from writing the Tables collection into code, because
    ''' InitClass recreates it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same rule as ShouldSerializeTables, applied to the Relations collection.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads this dataset from XML through the IXmlSerializable path. With IncludeSchema the whole
    ''' schema is rebuilt from the reader; otherwise data is read into the existing typed tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the current tables. Each removal raises SchemaChanged, which runs
            ' InitVars, so the table fields are Nothing until the typed tables are added back
            ' below.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' ReadXml on the temporary DataSet takes both the inline schema and the data from the
            ' reader, so the Merge below copies rows as well as columns.
            ds.ReadXml(reader)
            If (Not (ds.Tables("EquipmentMaster")) Is Nothing) Then
                MyBase.Tables.Add(New EquipmentMasterDataTable(ds.Tables("EquipmentMaster")))
            End If
            If (Not (ds.Tables("Process")) Is Nothing) Then
                MyBase.Tables.Add(New ProcessDataTable(ds.Tables("Process")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' As in the deserialization constructor, Merge with MissingSchemaAction.Add supplies
            ' the columns and then the rows to the empty typed tables.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' In this branch the existing typed tables keep their schema. InitVars only rebinds
            ' the fields in case reading changed the collections.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Returns this dataset's schema as an XmlSchema object by writing it as XML into memory and
    ''' parsing it back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream must be rewound after writing; otherwise XmlSchema.Read would start at the
        ' end and find no schema.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableEquipmentMaster = CType(MyBase.Tables("EquipmentMaster"),EquipmentMasterDataTable)
        ' initTable False skips the column rebinding for callers whose tables have already bound
        ' their own columns, such as the binary deserialization path.
        If (initTable = true) Then
            If (Not (Me.tableEquipmentMaster) Is Nothing) Then
                Me.tableEquipmentMaster.InitVars
            End If
        End If
        Me.tableProcess = CType(MyBase.Tables("Process"),ProcessDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProcess) Is Nothing) Then
                Me.tableProcess.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsEquipment"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsEquipment.xsd"
        ' With EnforceConstraints on, the unique primary-key constraint on each ID column is
        ' checked as rows are added or changed.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEquipmentMaster = New EquipmentMasterDataTable
        MyBase.Tables.Add(Me.tableEquipmentMaster)
        Me.tableProcess = New ProcessDataTable
        MyBase.Tables.Add(Me.tableProcess)
    End Sub
    
    ''' <summary>
    ''' Found by the designer by naming convention. False keeps the EquipmentMaster property out of
    ''' generated designer code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEquipmentMaster() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same designer rule as ShouldSerializeEquipmentMaster, for the Process property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProcess() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance is built only to read the namespace and produce the schema.
        Dim ds As dsEquipment = New dsEquipment
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' The byte comparison runs only when xs already holds schemas for the same target
        ' namespace; otherwise the schema is added straight away.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This dataset's schema is written to s1 once and reused as the reference for
                ' every candidate schema.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is emptied before each candidate is written, so bytes from a previous,
                    ' longer schema cannot remain at its end.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Lengths are compared first as a cheap filter. For example, a 1200-byte
                    ' reference and a 1180-byte candidate are skipped without reading any bytes.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Both streams advance one byte per test, and the loop stops when s1 is
                        ' exhausted or a pair of bytes differs. With equal 1200-byte streams that
                        ' first differ at byte 300, s1 stops well short of 1200 and the candidate
                        ' is rejected.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 is treated as a match, so the existing schema is
                        ' kept and xs is not given a second copy.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both memory streams on every exit, including the early
                ' Return of a match.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when no candidate matched or the namespace was new. A schema with the same
        ' namespace but different bytes is added alongside the existing ones.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the four typed EquipmentMaster row events. The argument carries the
    ''' row already cast to EquipmentMasterRow.
    ''' </summary>
    Public Delegate Sub EquipmentMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As EquipmentMasterRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the four typed Process row events.
    ''' </summary>
    Public Delegate Sub ProcessRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class EquipmentMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column objects for this table. InitClass sets them when the table is built, and
        ''' InitVars sets them again after cloning or deserialization. The row properties read every
        ''' value through them.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnProcess As Global.System.Data.DataColumn
        
        Private columnNPR As Global.System.Data.DataColumn
        
        Private columnVol1 As Global.System.Data.DataColumn
        
        Private columnVol2 As Global.System.Data.DataColumn
        
        Private columnVol3 As Global.System.Data.DataColumn
        
        Private columnVol4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EquipmentMaster"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where they differ from the
            ' source dataset, so matching values are left to come from the parent dataset this
            ' table joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString names rather than by reference, so two
            ' separate CultureInfo objects for the same culture count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without a comparison, unlike the three
            ' settings above.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NPRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Vol1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Vol2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Vol3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Vol4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVol4
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, which includes rows marked Deleted but not yet accepted. It
        ''' can therefore exceed the number of live rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes straight into Rows. The cast holds because NewRowFromBuilder makes every row an
        ''' EquipmentMasterRow, and an index outside 0 to Count-1 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EquipmentMasterRow
            Get
                Return CType(Me.Rows(index),EquipmentMasterRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four events below are raised by the On* overrides after the base events, with the
        ''' row already typed.
        ''' </summary>
        Public Event EquipmentMasterRowChanging As EquipmentMasterRowChangeEventHandler
        
        Public Event EquipmentMasterRowChanged As EquipmentMasterRowChangeEventHandler
        
        Public Event EquipmentMasterRowDeleting As EquipmentMasterRowChangeEventHandler
        
        Public Event EquipmentMasterRowDeleted As EquipmentMasterRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewEquipmentMasterRow. A row that already belongs to a table, or one
        ''' with an ID already in use, is rejected by the base collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEquipmentMasterRow(ByVal row As EquipmentMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEquipmentMasterRow(ByVal Model As String, ByVal Process As String, ByVal NPR As String, ByVal Vol1 As Integer, ByVal Vol2 As Integer, ByVal Vol3 As Integer, ByVal Vol4 As Integer) As EquipmentMasterRow
            Dim rowEquipmentMasterRow As EquipmentMasterRow = CType(Me.NewRow,EquipmentMasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Model, Process, NPR, Vol1, Vol2, Vol3, Vol4}
            ' Setting ItemArray checks each value against its column. A Model longer than 50
            ' characters, or an NPR longer than one character, throws before the row is added.
            rowEquipmentMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEquipmentMasterRow)
            Return rowEquipmentMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As EquipmentMasterRow
            Return CType(Me.Rows.Find(New Object() {ID}),EquipmentMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EquipmentMasterDataTable = CType(MyBase.Clone,EquipmentMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EquipmentMasterDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnProcess = MyBase.Columns("Process")
            Me.columnNPR = MyBase.Columns("NPR")
            Me.columnVol1 = MyBase.Columns("Vol1")
            Me.columnVol2 = MyBase.Columns("Vol2")
            Me.columnVol3 = MyBase.Columns("Vol3")
            Me.columnVol4 = MyBase.Columns("Vol4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnProcess = New Global.System.Data.DataColumn("Process", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcess)
            Me.columnNPR = New Global.System.Data.DataColumn("NPR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPR)
            Me.columnVol1 = New Global.System.Data.DataColumn("Vol1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol1)
            Me.columnVol2 = New Global.System.Data.DataColumn("Vol2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol2)
            Me.columnVol3 = New Global.System.Data.DataColumn("Vol3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol3)
            Me.columnVol4 = New Global.System.Data.DataColumn("Vol4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVol4)
            ' The True argument makes this unique constraint the primary key, which Rows.Find in
            ' FindByID requires.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' Seed -1 and step -1 make new rows take IDs -1, -2, -3 and so on, counting down.
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            ' ID may never be DBNull. That is why the ID row property has no null check and there
            ' is no SetIDNull.
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' These MaxLength limits are enforced when a value is set; a longer string throws
            ' rather than being truncated.
            Me.columnModel.MaxLength = 50
            Me.columnProcess.MaxLength = 20
            Me.columnNPR.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEquipmentMasterRow() As EquipmentMasterRow
            Return CType(Me.NewRow,EquipmentMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EquipmentMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EquipmentMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EquipmentMasterRowChanged(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EquipmentMasterRowChanging(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EquipmentMasterRowDeleted(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EquipmentMasterRowDeleting(Me, New EquipmentMasterRowChangeEvent(CType(e.Row,EquipmentMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEquipmentMasterRow(ByVal row As EquipmentMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsEquipment = New dsEquipment
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded maximum number of occurrences.
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates these wildcard elements only when a matching declaration is
            ' known.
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
            attribute2.FixedValue = "EquipmentMasterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema added to xs is the whole dataset's schema, not only this table's, because
            ' the table is described inside the dataset.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Same reference and candidate byte comparison as in GetTypedDataSetSchema.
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
                            ' Reaching the end of s1 means the candidate is taken as identical, so
                            ' nothing is added.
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
            ' No matching schema was found, so the dataset schema is registered before the type is
            ' returned.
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
    Public Class ProcessDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column objects for the Process table, set by InitClass or InitVars and read by
        ''' every ProcessRow property.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDateTime As Global.System.Data.DataColumn
        
        Private columnProcessName As Global.System.Data.DataColumn
        
        Private columnNPR As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Process"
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
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcessNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcessName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NPRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        ''' <summary>
        ''' Includes rows in the Deleted state, as Rows.Count does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast holds because NewRowFromBuilder creates only ProcessRow objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessRow
            Get
                Return CType(Me.Rows(index),ProcessRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from the On* overrides below, after the base events.
        ''' </summary>
        Public Event ProcessRowChanging As ProcessRowChangeEventHandler
        
        Public Event ProcessRowChanged As ProcessRowChangeEventHandler
        
        Public Event ProcessRowDeleting As ProcessRowChangeEventHandler
        
        Public Event ProcessRowDeleted As ProcessRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProcessRow(ByVal row As ProcessRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProcessRow(ByVal DateTime As Date, ByVal ProcessName As String, ByVal NPR As String, ByVal Description As String) As ProcessRow
            Dim rowProcessRow As ProcessRow = CType(Me.NewRow,ProcessRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, ProcessName, NPR, Description}
            rowProcessRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProcessRow)
            Return rowProcessRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As ProcessRow
            Return CType(Me.Rows.Find(New Object() {ID}),ProcessRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProcessDataTable = CType(MyBase.Clone,ProcessDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProcessDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnProcessName = MyBase.Columns("ProcessName")
            Me.columnNPR = MyBase.Columns("NPR")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            Me.columnProcessName = New Global.System.Data.DataColumn("ProcessName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessName)
            Me.columnNPR = New Global.System.Data.DataColumn("NPR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPR)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            ' Marks ID as the primary key that FindByID needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' IDs are assigned -1, -2, -3 and so on, and ID may never be DBNull.
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' These length limits throw on assignment if a value is too long.
            Me.columnProcessName.MaxLength = 20
            Me.columnNPR.MaxLength = 1
            Me.columnDescription.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProcessRow() As ProcessRow
            Return CType(Me.NewRow,ProcessRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProcessRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProcessRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base handlers first, then the typed ProcessRowChanged event.
            MyBase.OnRowChanged(e)
            RaiseEvent ProcessRowChanged(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the change is applied; a handler can stop it by throwing.
            MyBase.OnRowChanging(e)
            RaiseEvent ProcessRowChanging(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised once the row is marked deleted.
            MyBase.OnRowDeleted(e)
            RaiseEvent ProcessRowDeleted(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before deletion, while the row's values are still readable.
            MyBase.OnRowDeleting(e)
            RaiseEvent ProcessRowDeleting(Me, New ProcessRowChangeEvent(CType(e.Row,ProcessRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProcessRow(ByVal row As ProcessRow)
            ' Removes the row outright, with no Deleted state kept.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsEquipment = New dsEquipment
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
            attribute2.FixedValue = "ProcessDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Same reference and candidate byte comparison as in GetTypedDataSetSchema.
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
            ' Added only when no byte-identical schema is registered for the namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EquipmentMasterRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once in the constructor so every property can reach its column
        ''' objects without casting again.
        ''' </summary>
        Private tableEquipmentMaster As EquipmentMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEquipmentMaster = CType(Me.Table,EquipmentMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableEquipmentMaster.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableEquipmentMaster.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentMaster.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'EquipmentMaster' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assignment goes through the row indexer, so MaxLength and the change events
                ' apply just as for untyped access.
                Me(Me.tableEquipmentMaster.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Process() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentMaster.ProcessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Process' in table 'EquipmentMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentMaster.ProcessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NPR() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentMaster.NPRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPR' in table 'EquipmentMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentMaster.NPRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vol1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentMaster.Vol1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vol1' in table 'EquipmentMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentMaster.Vol1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vol2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentMaster.Vol2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vol2' in table 'EquipmentMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentMaster.Vol2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vol3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentMaster.Vol3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vol3' in table 'EquipmentMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentMaster.Vol3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vol4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipmentMaster.Vol4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vol4' in table 'EquipmentMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipmentMaster.Vol4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentMaster.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableEquipmentMaster.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentMaster.ProcessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessNull()
            Me(Me.tableEquipmentMaster.ProcessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNPRNull() As Boolean
            Return Me.IsNull(Me.tableEquipmentMaster.NPRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNPRNull()
            Me(Me.tableEquipmentMaster.NPRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVol1Null() As Boolean
            Return Me.IsNull(Me.tableEquipmentMaster.Vol1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVol1Null()
            Me(Me.tableEquipmentMaster.Vol1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVol2Null() As Boolean
            Return Me.IsNull(Me.tableEquipmentMaster.Vol2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVol2Null()
            Me(Me.tableEquipmentMaster.Vol2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVol3Null() As Boolean
            Return Me.IsNull(Me.tableEquipmentMaster.Vol3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVol3Null()
            Me(Me.tableEquipmentMaster.Vol3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVol4Null() As Boolean
            Return Me.IsNull(Me.tableEquipmentMaster.Vol4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVol4Null()
            ' The same DBNull rule applies to Vol4; afterwards its getter throws until a value is
            ' set again.
            Me(Me.tableEquipmentMaster.Vol4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProcessRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning Process table, cached at construction so the properties can reach its column
        ''' fields.
        ''' </summary>
        Private tableProcess As ProcessDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because ProcessDataTable.NewRowFromBuilder is the only caller.
            Me.tableProcess = CType(Me.Table,ProcessDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' ID cannot be DBNull, so this getter reads it without a guard.
                Return CType(Me(Me.tableProcess.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableProcess.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProcess.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'Process' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProcess.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessName() As String
            Get
                Try 
                    Return CType(Me(Me.tableProcess.ProcessNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessName' in table 'Process' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProcess.ProcessNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NPR() As String
            Get
                Try 
                    Return CType(Me(Me.tableProcess.NPRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NPR' in table 'Process' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProcess.NPRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableProcess.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'Process' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProcess.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableProcess.DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeNull()
            Me(Me.tableProcess.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessNameNull() As Boolean
            Return Me.IsNull(Me.tableProcess.ProcessNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessNameNull()
            Me(Me.tableProcess.ProcessNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNPRNull() As Boolean
            Return Me.IsNull(Me.tableProcess.NPRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNPRNull()
            Me(Me.tableProcess.NPRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableProcess.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            ' Clears Description to DBNull through the indexer, so row-change events still fire.
            Me(Me.tableProcess.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EquipmentMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row that raised the event, already typed, so handlers need no cast.
        ''' </summary>
        Private eventRow As EquipmentMasterRow
        
        ''' <summary>
        ''' What happened to the row, taken directly from the base event arguments.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EquipmentMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EquipmentMasterRow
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
    Public Class ProcessRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The typed Process row the event refers to.
        ''' </summary>
        Private eventRow As ProcessRow
        
        ''' <summary>
        ''' The DataRowAction passed on unchanged from the base event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProcessRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProcessRow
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
