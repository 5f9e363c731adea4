' Keeps process results in memory as a typed DataSet with one fixed table, whose nested table and
' row classes put named, typed members over the untyped DataTable and DataRow APIs. The dataset
' builds its schema in InitClass when it is created directly, or rebuilds it from a serialized
' schema string or from XML when it is loaded; on the load paths InitVars has to run afterwards so
' that the cached table and column fields point at the objects now in the collections. New rows go
' through NewRow, which the table routes through NewRowFromBuilder to the typed row, and each row
' reads its values through the column references cached on its table. Row change notifications are
' raised again as typed events that carry the typed row. The two shared schema methods give XML
' schema to serializers and add the dataset schema to a schema set only when no byte-identical
' copy is already there.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhostDiagnostic
    
    ''' <summary>
    ''' The attributes tie XML serialization to GetTypedDataSetSchema and name the root element, so
    ''' the XML shape of this dataset comes from its own schema and not from reflection over its
    ''' public members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("ProcessResultsDataset"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
    Public Class ProcessResultsDataset
        Inherits DataSet
        
        ''' <summary>
        ''' Cached reference to the single table. InitVars must keep it in step with MyBase.Tables,
        ''' because the ProcessResults property returns this field and does not look the table up
        ''' again.
        ''' </summary>
        Private tableProcessResults As ProcessResultsDataTable
        
        ''' <summary>
        ''' Backing field for the overridden SchemaSerializationMode. It starts at IncludeSchema, so
        ''' unless a caller changes it, binary serialization also writes the schema string that the
        ''' deserializing constructor reads back.
        ''' </summary>
        Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' Construction order matters: InitClass creates and adds the table inside
            ' BeginInit/EndInit, and the SchemaChanged handlers are attached only afterwards, so
            ' adding the table here does not trigger them.
            MyBase.New
            Me.BeginInit
            Me.InitClass
            ' One handler serves both collections. It re-binds the cached table field whenever a
            ' table or relation is removed, so the field never keeps pointing at a table that has
            ' left the dataset.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The third argument false tells the base constructor not to build the schema itself,
            ' because this constructor decides below how the schema is rebuilt.
            MyBase.New(info, context, false)
            ' In binary form the base constructor has already restored the tables, so only the
            ' cached fields need binding. InitVars(false) skips the table's own InitVars, and the
            ' handlers are attached before returning early.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            ' In the other path the schema comes in as an XSD string stored under the key
            ' XmlSchema, and it is parsed whichever branch is taken below.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
            ' With IncludeSchema the schema is first read into a plain DataSet so that the known
            ' table can be wrapped in the typed class. Otherwise, in the else branch, the schema
            ' is read straight into this instance.
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As DataSet = New DataSet
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                ' If the incoming schema has no ProcessResults table, no typed table is added, and
                ' the following InitVars leaves the cached field as Nothing.
                If (Not (ds.Tables("ProcessResults")) Is Nothing) Then
                    ' This constructor copies only table-level settings such as name, locale,
                    ' namespace and capacity. The columns reach the typed table in the Merge
                    ' below.
                    MyBase.Tables.Add(New ProcessResultsDataTable(ds.Tables("ProcessResults")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' Merge with MissingSchemaAction.Add fills in the columns and any other tables or
                ' relations missing from this dataset. preserveChanges is false, so incoming
                ' values win.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' InitVars has to follow Merge: before it the typed table has no columns, and the
                ' cached column fields would stay Nothing.
                Me.InitVars
            Else
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Loads the row data from the serialization info only after the schema is complete, so
            ' the values have columns to go into.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            ' The handlers are attached last, so the table additions made during loading do not
            ' call SchemaChanged.
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        <DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property ProcessResults As ProcessResultsDataTable
            Get
                ' May return Nothing if the dataset was loaded from a schema without a
                ' ProcessResults table, or if that table was later removed.
                Return Me.tableProcessResults
            End Get
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.BrowsableAttribute(true),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
        Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
            Get
                Return Me._schemaSerializationMode
            End Get
            Set
                ' Only the field changes here; the base class reads the property when it
                ' serializes, so a new value affects the next serialization.
                Me._schemaSerializationMode = value
            End Set
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Tables() As DataTableCollection
            Get
                ' Shadows the base member only to hide it from designer serialization; it returns
                ' the same collection.
                Return MyBase.Tables
            End Get
        End Property
        
        <DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Relations() As DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        <DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            ' Rebuilds the fixed schema when the base class asks for it, inside the same
            ' BeginInit/EndInit pair as the public constructor.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As DataSet
            ' The base Clone copies the schema but not the cached fields of this class, so the
            ' copy binds its own table and column fields to its own tables through InitVars.
            Dim cln As ProcessResultsDataset = CType(MyBase.Clone,ProcessResultsDataset)
            cln.InitVars
            ' The mode lives in a field of this class, so it is copied by hand; otherwise the
            ' clone would fall back to IncludeSchema.
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            ' Returning false keeps designer serialization from writing out the tables, since
            ' InitClass always creates them again.
            Return false
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            ' The mode is found from the reader. With IncludeSchema, Reset empties this instance
            ' first and the data is read into a plain DataSet, then merged in exactly as the
            ' deserializing constructor does.
            If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
                Me.Reset
                Dim ds As DataSet = New DataSet
                ' ReadXml on the plain DataSet infers or reads the schema and loads the rows in
                ' one pass, so both the typed table and Merge can draw on it.
                ds.ReadXml(reader)
                If (Not (ds.Tables("ProcessResults")) Is Nothing) Then
                    MyBase.Tables.Add(New ProcessResultsDataTable(ds.Tables("ProcessResults")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' As in the constructor, Merge adds the columns to the typed table, which was
                ' created without any, and InitVars afterwards binds the fields to them.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                Me.InitVars
            Else
                ' With ExcludeSchema the existing fixed schema is kept and only data is read into
                ' it; InitVars still runs in case reading changed the table collection.
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            ' Writes this dataset's schema into memory and parses it back, which gives an
            ' XmlSchema object without touching a file.
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            ' Rewinding is required: after writing, the stream sits at its end, and the reader
            ' would find no content to parse.
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            ' The parameterless form also re-binds the table's own column fields, which the binary
            ' deserialization path skips by passing false.
            Me.InitVars(true)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            ' Looks the table up by name. If no table of that name exists the field becomes
            ' Nothing; a table of that name that is not the typed class would make the cast fail.
            Me.tableProcessResults = CType(MyBase.Tables("ProcessResults"),ProcessResultsDataTable)
            If (initTable = true) Then
                ' Guards the column re-binding, because the table can be absent after a remove or
                ' after loading a schema without it.
                If (Not (Me.tableProcessResults) Is Nothing) Then
                    Me.tableProcessResults.InitVars
                End If
            End If
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Fixes the identity used in XML: dataset name, empty prefix, and the target namespace
            ' that both schema methods read back through ds.Namespace.
            Me.DataSetName = "ProcessResultsDataset"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/ProcessResultsDataset.xsd"
            ' EnforceConstraints true makes the unique id key and the not-null columns checked on
            ' each change and not deferred.
            Me.EnforceConstraints = true
            Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
            ' The table's parameterless constructor builds all eight columns, so the dataset is
            ' usable as soon as the table is added.
            Me.tableProcessResults = New ProcessResultsDataTable
            MyBase.Tables.Add(Me.tableProcessResults)
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeProcessResults() As Boolean
            Return false
        End Function
        
        <DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            ' Only removals matter: after a table is removed, InitVars looks ProcessResults up
            ' again and clears the cached field if it is gone. Additions are not handled here.
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        <DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' A throwaway instance supplies the namespace and the serialized schema; nothing else
            ' from it is kept.
            Dim ds As ProcessResultsDataset = New ProcessResultsDataset
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            ' The returned complex type is a sequence holding one wildcard element in the
            ' dataset's namespace; the actual structure lives in the schema added to xs.
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If xs already has schemas for this target namespace, each one is written out and
            ' compared byte for byte with this dataset's schema, so an identical schema is not
            ' added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' SetLength(0) empties s2 for each candidate, because a longer earlier
                        ' write would otherwise leave trailing bytes and spoil the length test.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Differing lengths rule a candidate out at once. If both are 1200 bytes,
                        ' the loop below reads pairs until a mismatch or until s1.Position reaches
                        ' 1200.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty: all the work is in the condition, which
                            ' reads one byte from each stream per pass and stops at the first
                            ' unequal pair.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the existing
                            ' schema is reused and the method returns without adding dsSchema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit, including the early Return of a
                    ' matched schema.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is new or no existing schema matched byte for byte; the
            ' dataset schema is then added to the set.
            xs.Add(dsSchema)
            Return type
        End Function
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class ProcessResultsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached column references for the eight columns. InitClass sets them when the table
            ''' is built directly; InitVars looks them up by name after a schema has been loaded or
            ''' cloned. The row properties read these fields instead of looking columns up by name.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnParameter As DataColumn
            
            Private columnStep As DataColumn
            
            Private columnDensity As DataColumn
            
            Private columnRed As DataColumn
            
            Private columnGreen As DataColumn
            
            Private columnBlue As DataColumn
            
            Private columnControlStripID As DataColumn
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "ProcessResults"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Settings are copied only where the source table differs from its dataset, so
                ' matching values keep following this table's own containing dataset.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                ' Prefix and MinimumCapacity are copied unconditionally; columns are not copied
                ' here and must arrive later, for example through Merge.
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                ' The base constructor restores the columns from serialized state, so InitVars
                ' only has to bind the cached fields to them.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ParameterColumn() As DataColumn
                Get
                    Return Me.columnParameter
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property StepColumn() As DataColumn
                Get
                    Return Me.columnStep
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DensityColumn() As DataColumn
                Get
                    Return Me.columnDensity
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property RedColumn() As DataColumn
                Get
                    Return Me.columnRed
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property GreenColumn() As DataColumn
                Get
                    Return Me.columnGreen
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property BlueColumn() As DataColumn
                Get
                    Return Me.columnBlue
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ControlStripIDColumn() As DataColumn
                Get
                    Return Me.columnControlStripID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Counts every entry in the row collection, including rows marked deleted that
                    ' are still waiting for AcceptChanges.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessResultsRow
                Get
                    ' The cast holds because GetRowType and NewRowFromBuilder make every row in
                    ' this table a ProcessResultsRow.
                    Return CType(Me.Rows(index),ProcessResultsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed counterparts of the base row events. They are raised after the base handler
            ''' runs, from the On overrides further down.
            ''' </summary>
            Public Event ProcessResultsRowChanging As ProcessResultsRowChangeEventHandler
            
            Public Event ProcessResultsRowChanged As ProcessResultsRowChangeEventHandler
            
            Public Event ProcessResultsRowDeleting As ProcessResultsRowChangeEventHandler
            
            Public Event ProcessResultsRowDeleted As ProcessResultsRowChangeEventHandler
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddProcessResultsRow(ByVal row As ProcessResultsRow)
                ' Adds a row that must already have been made by this table, for example through
                ' NewProcessResultsRow.
                Me.Rows.Add(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddProcessResultsRow(ByVal Parameter As String, ByVal _Step As Short, ByVal Density As String, ByVal Red As String, ByVal Green As String, ByVal Blue As String, ByVal ControlStripID As Integer) As ProcessResultsRow
                ' NewRow goes through NewRowFromBuilder, so the cast to the typed row holds.
                Dim rowProcessResultsRow As ProcessResultsRow = CType(Me.NewRow,ProcessResultsRow)
                ' Array order follows the column order in InitClass. Slot 0 is Nothing, so id is
                ' not supplied by the caller and gets its auto-increment value; with the default
                ' seed 0 and step 1, the first rows get 0, 1, 2.
                Dim columnValuesArray() As Object = New Object() {Nothing, Parameter, _Step, Density, Red, Green, Blue, ControlStripID}
                ' Setting ItemArray checks each value against its column, so a Parameter longer
                ' than 255 characters or a value of the wrong type fails here, before the row is
                ' added.
                rowProcessResultsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowProcessResultsRow)
                Return rowProcessResultsRow
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ProcessResultsRow
                ' Rows.Find needs a primary key; the unique constraint in InitClass marks id as
                ' that key. Returns Nothing when no row has the given id.
                Return CType(Me.Rows.Find(New Object() {id}),ProcessResultsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                ' The base Clone copies the columns into a fresh instance created through
                ' CreateInstance, and InitVars then binds the cached fields of the copy to those
                ' new columns.
                Dim cln As ProcessResultsDataTable = CType(MyBase.Clone,ProcessResultsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                ' Lets base operations such as Clone produce the typed table and not a plain
                ' DataTable.
                Return New ProcessResultsDataTable
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' Columns are found by name, so a loaded schema whose column names differ leaves
                ' the matching field as Nothing, and the row accessors that use it fail.
                Me.columnid = MyBase.Columns("id")
                Me.columnParameter = MyBase.Columns("Parameter")
                Me.columnStep = MyBase.Columns("Step")
                Me.columnDensity = MyBase.Columns("Density")
                Me.columnRed = MyBase.Columns("Red")
                Me.columnGreen = MyBase.Columns("Green")
                Me.columnBlue = MyBase.Columns("Blue")
                Me.columnControlStripID = MyBase.Columns("ControlStripID")
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' Column order here sets ItemArray positions: id, Parameter, Step, Density, Red,
                ' Green, Blue, ControlStripID, which AddProcessResultsRow relies on.
                Me.columnid = New DataColumn("id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnParameter = New DataColumn("Parameter", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnParameter)
                Me.columnStep = New DataColumn("Step", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
                ' Extended properties record that the column named Step is exposed as StepColumn
                ' and columnStep, while the row property is _Step because Step is a Visual Basic
                ' keyword.
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "StepColumn")
                Me.columnStep.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnStep")
                Me.columnStep.ExtendedProperties.Add("Generator_UserColumnName", "Step")
                MyBase.Columns.Add(Me.columnStep)
                Me.columnDensity = New DataColumn("Density", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDensity)
                Me.columnRed = New DataColumn("Red", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRed)
                Me.columnGreen = New DataColumn("Green", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGreen)
                Me.columnBlue = New DataColumn("Blue", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnBlue)
                Me.columnControlStripID = New DataColumn("ControlStripID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnControlStripID)
                ' The true argument makes this constraint the primary key on id, which FindByid
                ' depends on.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                ' id is auto-incremented, non-null, read-only and unique, so its values are meant
                ' to come from the table and not from callers.
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' Parameter, Step and ControlStripID refuse DBNull, which is why their row getters
                ' have no DBNull handling and no Set...Null methods exist for them.
                Me.columnParameter.AllowDBNull = false
                ' The string columns are capped at 255 characters; assigning a longer string
                ' raises an error at assignment time.
                Me.columnParameter.MaxLength = 255
                Me.columnStep.AllowDBNull = false
                Me.columnDensity.MaxLength = 255
                Me.columnRed.MaxLength = 255
                Me.columnGreen.MaxLength = 255
                Me.columnBlue.MaxLength = 255
                Me.columnControlStripID.AllowDBNull = false
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function NewProcessResultsRow() As ProcessResultsRow
                ' Creates a detached typed row carrying this table's columns and defaults; it
                ' joins the table only through AddProcessResultsRow.
                Return CType(Me.NewRow,ProcessResultsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' The base class calls this for each new row, which is how every row in the table
                ' becomes the typed class.
                Return New ProcessResultsRow(builder)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                ' Tells the base class the row type, so row arrays it creates internally are typed
                ' to match.
                Return GetType(ProcessResultsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' The base handlers run first, then typed listeners get the same row and action
                ' wrapped in the typed argument.
                MyBase.OnRowChanged(e)
                RaiseEvent ProcessResultsRowChanged(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                ' The typed Changing event fires after the base one, and both run before the
                ' change is committed.
                RaiseEvent ProcessResultsRowChanging(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                ' At this point the row is already marked deleted, so a listener reading its
                ' current values may hit an error.
                RaiseEvent ProcessResultsRowDeleted(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                ' Deleting fires before the row is marked deleted, so listeners can still read the
                ' row's values here.
                RaiseEvent ProcessResultsRowDeleting(Me, New ProcessResultsRowChangeEvent(CType(e.Row,ProcessResultsRow), e.Action))
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveProcessResultsRow(ByVal row As ProcessResultsRow)
                ' Rows.Remove takes the row out of the collection at once, whereas Delete only
                ' marks it; a removed row leaves no deleted record behind for a later update.
                Me.Rows.Remove(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                ' Builds the complex type used when this table is serialized on its own: an
                ' optional repeated inline schema followed by a required diffgram element, both
                ' processed laxly.
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As ProcessResultsDataset = New ProcessResultsDataset
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue stands for an unbounded upper limit on occurrences of the
                ' inline schema element.
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                ' Fixed attributes let a reader of the table XML recover the dataset namespace and
                ' the typed table's class name.
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "ProcessResultsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' From here on, the same byte-for-byte duplicate check as in GetTypedDataSetSchema
                ' decides whether the dataset schema is added to xs.
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Clears s2 before each candidate so that leftover bytes from a longer
                            ' earlier schema cannot affect the length test.
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Empty body: the condition advances both streams one byte per
                                ' pass and stops at the first difference or at the end of s1.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' All bytes equal, so the existing schema is reused and nothing is
                                ' added.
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
                ' The namespace is new or no existing schema matched, so the dataset schema is
                ' added before the type is returned.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessResultsRow
            Inherits DataRow
            
            ''' <summary>
            ''' Typed parent table, cached once in the constructor so that each property reaches its
            ''' column field without casting Me.Table again.
            ''' </summary>
            Private tableProcessResults As ProcessResultsDataTable
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' Me.Table is set by the base constructor from the builder, and NewRowFromBuilder
                ' only runs for ProcessResultsDataTable, so the cast holds.
                Me.tableProcessResults = CType(Me.Table,ProcessResultsDataTable)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' No DBNull handling: the column refuses nulls and auto-increments, so a row
                    ' from this table always holds a value.
                    Return CType(Me(Me.tableProcessResults.idColumn),Integer)
                End Get
                Set
                    ' The id column is read-only, so writes through this setter are checked by the
                    ' table.
                    Me(Me.tableProcessResults.idColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property Parameter() As String
                Get
                    ' The column refuses DBNull, so the cast to String is not wrapped in the
                    ' StrongTypingException handling the nullable columns use.
                    Return CType(Me(Me.tableProcessResults.ParameterColumn),String)
                End Get
                Set
                    Me(Me.tableProcessResults.ParameterColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property _Step() As Short
                Get
                    ' The column holds Int16, so CType to Short unboxes it without conversion.
                    Return CType(Me(Me.tableProcessResults.StepColumn),Short)
                End Get
                Set
                    Me(Me.tableProcessResults.StepColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property Density() As String
                Get
                    Try 
                        ' A DBNull value cannot be cast to String; the InvalidCastException is
                        ' rethrown as StrongTypingException, so callers should check IsDensityNull
                        ' before reading.
                        Return CType(Me(Me.tableProcessResults.DensityColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Density' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Assigning Nothing differs from SetDensityNull; the explicit DBNull path is
                    ' SetDensityNull, and the 255-character cap applies to any string set here.
                    Me(Me.tableProcessResults.DensityColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property Red() As String
                Get
                    Try 
                        ' Same DBNull rule as Density: test IsRedNull first, or the read throws
                        ' StrongTypingException.
                        Return CType(Me(Me.tableProcessResults.RedColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Red' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessResults.RedColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property Green() As String
                Get
                    Try 
                        ' Same DBNull rule: test IsGreenNull first, or the read throws
                        ' StrongTypingException.
                        Return CType(Me(Me.tableProcessResults.GreenColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Green' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessResults.GreenColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property Blue() As String
                Get
                    Try 
                        ' Same DBNull rule: test IsBlueNull first, or the read throws
                        ' StrongTypingException.
                        Return CType(Me(Me.tableProcessResults.BlueColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Blue' in table 'ProcessResults' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableProcessResults.BlueColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Property ControlStripID() As Integer
                Get
                    ' ControlStripID refuses DBNull, so the Integer cast is not wrapped.
                    Return CType(Me(Me.tableProcessResults.ControlStripIDColumn),Integer)
                End Get
                Set
                    Me(Me.tableProcessResults.ControlStripIDColumn) = value
                End Set
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function IsDensityNull() As Boolean
                ' The only supported way to test the nullable Density column without risking the
                ' exception thrown by its getter.
                Return Me.IsNull(Me.tableProcessResults.DensityColumn)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDensityNull()
                ' Stores DBNull explicitly; allowed because Density keeps the default AllowDBNull
                ' of true.
                Me(Me.tableProcessResults.DensityColumn) = System.Convert.DBNull
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function IsRedNull() As Boolean
                Return Me.IsNull(Me.tableProcessResults.RedColumn)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub SetRedNull()
                ' Red allows DBNull, so this assignment passes the column checks.
                Me(Me.tableProcessResults.RedColumn) = System.Convert.DBNull
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function IsGreenNull() As Boolean
                Return Me.IsNull(Me.tableProcessResults.GreenColumn)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub SetGreenNull()
                ' Green allows DBNull, so this assignment passes the column checks.
                Me(Me.tableProcessResults.GreenColumn) = System.Convert.DBNull
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function IsBlueNull() As Boolean
                Return Me.IsNull(Me.tableProcessResults.BlueColumn)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub SetBlueNull()
                ' Blue allows DBNull, so this assignment passes the column checks.
                Me(Me.tableProcessResults.BlueColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class ProcessResultsRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' Row and action are fixed at construction and only exposed through read-only
            ''' properties, so handlers see the values the table raised them with.
            ''' </summary>
            Private eventRow As ProcessResultsRow
            
            Private eventAction As DataRowAction
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As ProcessResultsRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As ProcessResultsRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Signature shared by all four typed row events on ProcessResultsDataTable.
        ''' </summary>
        Public Delegate Sub ProcessResultsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProcessResultsRowChangeEvent)
        
    End Class
    
End Namespace
