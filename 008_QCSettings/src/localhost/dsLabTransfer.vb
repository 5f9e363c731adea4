Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    ''' <summary>
    ''' Keeps a typed DataSet with two tables: Updates, which pairs old and new file and lab
    ''' identifiers as optional strings, and labdetails, which holds one record per lab keyed by an
    ''' auto-incrementing integer id. InitClass builds both tables. InitVars re-reads the table and
    ''' column fields by name after binary or inline-schema deserialization, XML reading, cloning or
    ''' a table removal. Each typed table makes its own typed rows through NewRowFromBuilder and
    ''' raises typed change events after the base ones. Static schema providers give XML
    ''' serialization a type description and add the full dataset schema to the caller's schema set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("dsLabTransfer"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
    Public Class dsLabTransfer
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Set by InitVars, and Nothing after deserializing a payload that lacks the table.
        ''' </summary>
        Private tableUpdates As UpdatesDataTable
        
        ''' <summary>
        ''' Cached labdetails table. Like tableUpdates, InitVars replaces it, and the labdetails
        ''' property hands it out without a lookup, so it is only as current as the last InitVars or
        ''' InitClass call.
        ''' </summary>
        Private tablelabdetails As labdetailsDataTable
        
        ''' <summary>
        ''' IncludeSchema is the default, so serialized output carries its own schema. The
        ''' deserialization paths above branch on this mode.
        ''' </summary>
        Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        
        ''' <summary>
        ''' Public constructor. It builds the two empty tables through InitClass and only then
        ''' attaches the collection handlers, so the two Add calls inside InitClass reach no handler
        ''' at all.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' BeginInit and EndInit bracket InitClass so the schema is set up as a single
            ' initialization.
            Me.BeginInit
            ' InitClass assigns tableUpdates and tablelabdetails itself, so this path needs no
            ' InitVars call afterwards.
            Me.InitClass
            ' One handler serves both the table and the relation collections, so removing either
            ' keeps the typed fields current.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
            ' InitClass defines no relations, so this subscription matters only if a caller adds
            ' relations and later removes them.
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor. It takes one of three routes: binary format, XML with the
        ''' schema included, or XML without it. Every route ends with the SchemaChanged handler
        ''' attached to both collections. This constructor never calls InitClass itself, so in the
        ''' inline-schema route the tables come only from the payload.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The third argument of false tells the base constructor not to build the schema
            ' itself. The branches below build it from the serialized form.
            MyBase.New(info, context, false)
            ' In binary format the base has already rebuilt the tables. Each typed table's own
            ' serialization constructor rebinds its columns, so InitVars(false) only rebinds the
            ' table fields here.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                ' The binary route returns early below, so it attaches its own pair of handlers
                ' here instead of reaching the ones at the end of the constructor.
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                ' In binary format the base constructor has restored the rows as well as the
                ' tables, so the XmlSchema entry and GetSerializationData below are skipped.
                Return
            End If
            ' The schema arrives as XML text stored under the "XmlSchema" entry. Both branches
            ' below read it from that string.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
            ' With IncludeSchema, the schema is first read into a plain DataSet. Only tables found
            ' there are wrapped in typed classes, so a table missing from the payload leaves its
            ' property as Nothing.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' A throwaway DataSet receives the schema text first, so typed tables are created
                ' only for the table names the payload actually contains.
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ' Only the schema is read at this point. Rows come later from
                ' GetSerializationData, after the typed tables and their merged columns exist.
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                ' The lookup gives Nothing for a name the payload lacks, and then no Updates table
                ' is created in this set at all.
                If (Not (ds.Tables("Updates")) Is Nothing) Then
                    ' The typed copy constructor copies only table-level settings: name, case
                    ' sensitivity, locale, namespace, prefix and capacity. It copies no columns;
                    ' those arrive through Merge below.
                    MyBase.Tables.Add(New UpdatesDataTable(ds.Tables("Updates")))
                End If
                ' labdetails follows the same rule independently, so a payload may restore either
                ' table, both or neither.
                If (Not (ds.Tables("labdetails")) Is Nothing) Then
                    MyBase.Tables.Add(New labdetailsDataTable(ds.Tables("labdetails")))
                End If
                ' These six settings come from the payload because InitClass did not run on this
                ' path. Without them this set would keep the plain DataSet defaults for name,
                ' prefix, namespace, locale, case rules and constraint checking.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                ' EnforceConstraints follows the payload too, so a payload saved with constraints
                ' off keeps them off here, even though InitClass turns them on for new instances.
                Me.EnforceConstraints = ds.EnforceConstraints
                ' MissingSchemaAction.Add creates the columns on the empty typed tables. With
                ' preserveChanges False, values from ds take precedence.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' InitVars must follow Merge. Called earlier, it would find no columns yet and
                ' every column field would stay Nothing.
                Me.InitVars
            Else
                ' ExcludeSchema route: the schema text is read straight into this set instead of
                ' through a scratch DataSet. This branch creates no typed table wrappers itself
                ' and makes no InitVars call.
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Row data is loaded only after the schema is complete, so values land in existing
            ' typed columns.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            ' The handlers are attached last, and only Remove actions trigger work in
            ' SchemaChanged, so the tables added during construction cause no rebinding.
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            ' Relations get the same handler delegate as the Tables collection, matching what the
            ' public constructor attaches.
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        ''' <summary>
        ''' Returns the cached field rather than looking up Tables. It therefore gives Nothing after
        ''' the Updates table is removed or when a deserialized payload lacked it, so code handling
        ''' arbitrary payloads should test for Nothing before use.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property Updates() As UpdatesDataTable
            Get
                Return Me.tableUpdates
            End Get
        End Property
        
        ''' <summary>
        ''' Same caching as Updates: Nothing after labdetails is removed or when a deserialized
        ''' payload had no such table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property labdetails() As labdetailsDataTable
            Get
                Return Me.tablelabdetails
            End Get
        End Property
        
        ''' <summary>
        ''' Overridden so the mode lives in this class's own field. Clone sets it on the copy
        ''' explicitly, and InitClass sets it to IncludeSchema for new instances.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.BrowsableAttribute(true),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
        Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
            Get
                Return Me._schemaSerializationMode
            End Get
            Set
                ' Any enum value is stored as given. Nothing is validated or rebuilt when it
                ' changes.
                Me._schemaSerializationMode = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to add the Hidden designer attribute. It returns the same
        ''' base collection, so adds and removes made through it still raise CollectionChanged and
        ''' reach SchemaChanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        ''' <summary>
        ''' Same as Tables: the base collection unchanged, with its contents hidden from designer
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
        ''' An override, so the base DataSet decides when it runs. It builds the same two empty
        ''' tables as the public constructor inside the same BeginInit and EndInit bracket, but
        ''' attaches no CollectionChanged handlers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The copy has the same tables and dataset settings as this set but no rows. The cast
        ''' relies on the base creating the copy with this set's runtime type, dsLabTransfer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataSet
            ' The base Clone copies the schema but not this class's cached table fields or its own
            ' mode field. Both are restored on the copy here.
            Dim cln As dsLabTransfer = CType(MyBase.Clone,dsLabTransfer)
            cln.InitVars
            ' Assigned through the overridden property, so the value lands in the copy's private
            ' field that the getter reads.
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            ' Returning False keeps designer serialization from writing the tables or relations
            ' separately. InitClass recreates them on every construction.
            Return false
        End Function
        
        ''' <summary>
        ''' Relations are likewise left out of designer serialization. InitClass defines none for
        ''' this set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Entry point for reading this set through XML serialization. Both branches finish with
        ''' InitVars, so the typed table and column fields match whatever the XML produced.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            ' The mode is decided from the incoming XML, not from this instance's
            ' SchemaSerializationMode field.
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' Reset drops the two tables created by InitClass. Adding typed tables named
                ' "Updates" or "labdetails" again without it would fail because a table of that
                ' name already exists.
                Me.Reset
                ' Scratch set, as in the deserialization constructor. The typed tables added to
                ' this set are named after the tables the scratch set ends up with.
                Dim ds As System.Data.DataSet = New System.Data.DataSet()
                ' The reader is consumed in full into a plain DataSet, schema and rows together.
                ' Rows reach this set only through the Merge that follows.
                ds.ReadXml(reader)
                ' After Reset, a table absent from the XML is not recreated. InitVars below then
                ' sets its field to Nothing, and the matching typed property returns Nothing.
                If (Not (ds.Tables("Updates")) Is Nothing) Then
                    MyBase.Tables.Add(New UpdatesDataTable(ds.Tables("Updates")))
                End If
                If (Not (ds.Tables("labdetails")) Is Nothing) Then
                    MyBase.Tables.Add(New labdetailsDataTable(ds.Tables("labdetails")))
                End If
                ' Dataset settings come from the XML and overwrite whatever this instance held
                ' before. For example, EnforceConstraints ends up as the XML's value rather than
                ' the True from InitClass.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' As in the serialization constructor, Merge adds the columns and rows, and
                ' InitVars afterwards rebinds the typed fields to them.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' This full InitVars also binds each typed table's column fields. Those fields
                ' were empty when the copy constructor added the table, and the columns only
                ' appeared through Merge.
                Me.InitVars
            Else
                ' Without an inline schema, the XML is read into the tables that already exist.
                ' InitVars then picks up any columns ReadXml added.
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Produces the XmlSchema object for XML serialization. GetTypedDataSetSchema and both
        ''' GetTypedTableSchema methods call it on a fresh instance to publish the dataset schema.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            ' WriteXmlSchema output is turned into an XmlSchema object by way of memory. The
            ' Position reset is needed, or the reader would start at the end of the stream and see
            ' nothing.
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
            ' The schema text is written to memory first because XmlSchema.Read parses from a
            ' reader, not from a DataSet.
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            stream.Position = 0
            ' With Nothing as the validation handler, XmlSchema.Read throws XmlSchemaException on
            ' a schema error instead of passing it to a callback.
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        ''' <summary>
        ''' Parameterless form, equal to InitVars(True). Each caller in this class uses it, except
        ''' the binary deserialization route, which passes False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        ''' <summary>
        ''' Rebinds the two table fields from the Tables collection by name. When initTable is True
        ''' and a table exists, that table's column fields are refreshed too.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            ' A missing table gives Nothing here. A table named "Updates" that is not an
            ' UpdatesDataTable makes CType throw InvalidCastException.
            Me.tableUpdates = CType(MyBase.Tables("Updates"),UpdatesDataTable)
            ' initTable False rebinds only the table fields and leaves each table's column fields
            ' as they are.
            If (initTable = true) Then
                If (Not (Me.tableUpdates) Is Nothing) Then
                    Me.tableUpdates.InitVars
                End If
            End If
            ' labdetails is handled independently of Updates, so one field can be Nothing while
            ' the other holds a table.
            Me.tablelabdetails = CType(MyBase.Tables("labdetails"),labdetailsDataTable)
            If (initTable = true) Then
                If (Not (Me.tablelabdetails) Is Nothing) Then
                    Me.tablelabdetails.InitVars
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Called from the public constructor and InitializeDerivedDataSet. It assumes that no
        ''' tables named Updates or labdetails exist yet, since Tables.Add throws
        ''' DuplicateNameException for a repeated name in the same namespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' The namespace set here also becomes the fixed "namespace" attribute in
            ' GetTypedTableSchema. Changing it changes the XML contract with the service.
            Me.DataSetName = "dsLabTransfer"
            ' An empty prefix writes the dataset's elements without a namespace prefix.
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/dsLabTransfer.xsd"
            ' With constraints enforced, the unique primary key on labdetails.id is checked on
            ' every add and change.
            Me.EnforceConstraints = true
            ' Set through the overridden property, so it lands in this class's field. The value
            ' matches that field's initializer.
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            ' Each field is assigned before its table is added, so the typed properties work as
            ' soon as InitClass returns, without an InitVars call.
            Me.tableUpdates = New UpdatesDataTable()
            MyBase.Tables.Add(Me.tableUpdates)
            Me.tablelabdetails = New labdetailsDataTable()
            MyBase.Tables.Add(Me.tablelabdetails)
        End Sub
        
        ''' <summary>
        ''' Private designer hook, matched to the Updates property by its ShouldSerialize name.
        ''' Returning False keeps the table's contents out of designer-generated code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeUpdates() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Same designer hook for the labdetails property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializelabdetails() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Handles CollectionChanged for both Tables and Relations. Add and Refresh actions pass
        ''' through without any work.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            ' After a table is removed, InitVars sets its field to Nothing, so the typed property
            ' no longer returns a detached table.
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                ' The full InitVars also rebinds the columns of any table that remains. Since
                ' those columns did not change, the fields end up on the same column objects.
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Named in the class's XmlSchemaProviderAttribute, so XML serialization calls it to
        ''' describe a dsLabTransfer element. It returns a complex type that allows any element in
        ''' the dataset namespace. As a side effect, it adds the full dataset schema to xs unless
        ''' the set already holds one that writes to identical bytes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' This instance exists only to supply the namespace and the full schema. No data from
            ' it is used.
            Dim ds As dsLabTransfer = New dsLabTransfer()
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' The complex type only declares "any element in the dataset namespace". The real
            ' table and column definitions are in dsSchema, which ends up in xs.
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            ' The namespace comes from InitClass, which ran when the instance ds was constructed.
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            ' GetSchemaSerializable builds a new XmlSchema object on each call, so this object
            ' cannot already be in xs by reference. Equality has to be tested on the written bytes
            ' instead.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The set may already hold a schema for this target namespace, for example one added
            ' while handling a table of this set. Each candidate is compared byte for byte so the
            ' same definitions are not added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 holds dsSchema's bytes, written once. s2 is refilled for each schema already
                ' in the set.
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' Written once, before the loop, because dsSchema does not change while the
                    ' set is scanned.
                    dsSchema.Write(s1)
                    ' Only schemas sharing dsSchema's target namespace are enumerated. Schemas for
                    ' other namespaces in xs are neither compared nor touched.
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' s2 is reused for every candidate in the set. Truncating it first keeps
                        ' bytes left over from a longer earlier schema out of the comparison.
                        s2.SetLength(0)
                        ' Each candidate is written with the same XmlSchema.Write call as
                        ' dsSchema, so both streams use one format. For example, if dsSchema
                        ' writes 1200 bytes and a candidate writes 1180, the lengths differ and
                        ' that candidate is skipped without reading a byte.
                        schema.Write(s2)
                        ' A schema of a different serialized length is skipped before any bytes
                        ' are read. Both positions are reset because Write leaves each stream at
                        ' its end.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance inside the loop condition, so the body is
                            ' empty. The loop stops at the end of s1 or right after reading the
                            ' first pair of bytes that differ.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' s1 being fully read is taken as "this schema is already in the set".
                            ' The type is then returned without adding dsSchema a second time.
                            If (s1.Position = s1.Length) Then
                                ' Returning from inside Try still runs Finally, so both streams
                                ' are closed on this early exit, and xs is left unchanged.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on every exit from the Try: after a match, after the scan finds
                    ' nothing, or when a Write throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the set has no schema for the namespace or none compared equal.
            ' The returned type is the same in every case.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Handler type for the four typed Updates events. The table raises them with itself as the
        ''' sender and an UpdatesRowChangeEvent holding the row and the action.
        ''' </summary>
        Public Delegate Sub UpdatesRowChangeEventHandler(ByVal sender As Object, ByVal e As UpdatesRowChangeEvent)
        
        ''' <summary>
        ''' Same handler shape for the four labdetails events, with a labdetailsRowChangeEvent
        ''' argument.
        ''' </summary>
        Public Delegate Sub labdetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As labdetailsRowChangeEvent)
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class UpdatesDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' All four columns are nullable strings with no key or length limit, so the same
            ''' old-to-new pair may appear in more than one row.
            ''' </summary>
            Private columnfileRegOLD As System.Data.DataColumn
            
            Private columnlabIDOLD As System.Data.DataColumn
            
            Private columnfileRegNEW As System.Data.DataColumn
            
            Private columnlabIDNEW As System.Data.DataColumn
            
            ''' <summary>
            ''' Names the table before InitClass adds the four string columns inside a BeginInit and
            ''' EndInit bracket.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "Updates"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Used by the dataset's inline-schema paths with a table from a scratch DataSet. The
            ''' source must belong to a DataSet, because its settings are compared with
            ''' table.DataSet's. No columns or rows are copied here.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Only settings that differ from the source dataset are copied. The rest are
                ' inherited from the dataset this table joins.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their culture name string, not by reference.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                ' Prefix and MinimumCapacity are copied unconditionally, unlike the three settings
                ' above, which are copied only when they differ from the source dataset.
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            ''' <summary>
            ''' Deserializes a single table on its own. The base restores it from info, then
            ''' InitVars binds the four column fields by name.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' Returns the cached column. After InitVars, it is Nothing if the table has no column
            ''' named fileRegOLD.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property fileRegOLDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnfileRegOLD
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property labIDOLDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnlabIDOLD
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property fileRegNEWColumn() As System.Data.DataColumn
                Get
                    Return Me.columnfileRegNEW
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property labIDNEWColumn() As System.Data.DataColumn
                Get
                    Return Me.columnlabIDNEW
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Includes rows marked deleted until their changes are accepted.
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Positional access from 0 to Count - 1. With three rows, Item(2) is the last one and
            ''' Item(3) throws from the Rows indexer. The cast relies on NewRowFromBuilder producing
            ''' UpdatesRow objects for this table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As UpdatesRow
                Get
                    Return CType(Me.Rows(index),UpdatesRow)
                End Get
            End Property
            
            ''' <summary>
            ''' The four typed events are raised by the OnRow overrides below, each one after the
            ''' matching base event, with the row already cast to UpdatesRow.
            ''' </summary>
            Public Event UpdatesRowChanging As UpdatesRowChangeEventHandler
            
            Public Event UpdatesRowChanged As UpdatesRowChangeEventHandler
            
            Public Event UpdatesRowDeleting As UpdatesRowChangeEventHandler
            
            Public Event UpdatesRowDeleted As UpdatesRowChangeEventHandler
            
            ''' <summary>
            ''' The row should come from NewUpdatesRow on this same table. Rows.Add throws for a row
            ''' that belongs to another table or is already in this one.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddUpdatesRow(ByVal row As UpdatesRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Creates, fills and adds a row in one call. A Nothing argument ends up as DBNull in
            ''' that column, which every Updates column accepts.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddUpdatesRow(ByVal fileRegOLD As String, ByVal labIDOLD As String, ByVal fileRegNEW As String, ByVal labIDNEW As String) As UpdatesRow
                Dim rowUpdatesRow As UpdatesRow = CType(Me.NewRow,UpdatesRow)
                ' Values are assigned by position in the column order set in InitClass: old file,
                ' old lab, new file, new lab.
                Dim columnValuesArray() As Object = New Object() {fileRegOLD, labIDOLD, fileRegNEW, labIDNEW}
                rowUpdatesRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowUpdatesRow)
                ' The returned row is already in the table, with RowState Added until changes are
                ' accepted.
                Return rowUpdatesRow
            End Function
            
            ''' <summary>
            ''' Enumerates Rows in order. Each item is an UpdatesRow typed as Object, so For Each
            ''' can declare UpdatesRow as its loop variable type.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' The base Clone builds the copy from CreateInstance and copies the column schema but
            ''' no rows. InitVars then points the copy's fields at its own columns instead of
            ''' leaving them on the original's.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                Dim cln As UpdatesDataTable = CType(MyBase.Clone,UpdatesDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Lets the base class create an UpdatesDataTable rather than a plain DataTable when it
            ''' clones or copies this table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                Return New UpdatesDataTable()
            End Function
            
            ''' <summary>
            ''' Re-reads the four column fields by name. A missing name leaves its field Nothing,
            ''' and the matching row property then throws when it indexes the row with that field.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnfileRegOLD = MyBase.Columns("fileRegOLD")
                Me.columnlabIDOLD = MyBase.Columns("labIDOLD")
                Me.columnfileRegNEW = MyBase.Columns("fileRegNEW")
                Me.columnlabIDNEW = MyBase.Columns("labIDNEW")
            End Sub
            
            ''' <summary>
            ''' Column order fixes the ItemArray positions in AddUpdatesRow, so reordering these
            ''' additions changes which argument lands in which column.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnfileRegOLD = New System.Data.DataColumn("fileRegOLD", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnfileRegOLD)
                Me.columnlabIDOLD = New System.Data.DataColumn("labIDOLD", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnlabIDOLD)
                Me.columnfileRegNEW = New System.Data.DataColumn("fileRegNEW", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnfileRegNEW)
                Me.columnlabIDNEW = New System.Data.DataColumn("labIDNEW", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnlabIDNEW)
            End Sub
            
            ''' <summary>
            ''' Returns a detached row with every value DBNull. It joins the table only through
            ''' AddUpdatesRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewUpdatesRow() As UpdatesRow
                Return CType(Me.NewRow,UpdatesRow)
            End Function
            
            ''' <summary>
            ''' Every row this table creates comes from here. The casts in Item, NewUpdatesRow,
            ''' AddUpdatesRow and the event overrides depend on it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                Return New UpdatesRow(builder)
            End Function
            
            ''' <summary>
            ''' Tells the base DataTable which row class this table creates.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(UpdatesRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                ' The base call goes first, so the untyped RowChanged handlers run before the
                ' typed UpdatesRowChanged event.
                MyBase.OnRowChanged(e)
                RaiseEvent UpdatesRowChanged(Me, New UpdatesRowChangeEvent(CType(e.Row,UpdatesRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Runs before a change is committed. The base handlers run first, then
            ''' UpdatesRowChanging, and an exception from either propagates out of the change.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                RaiseEvent UpdatesRowChanging(Me, New UpdatesRowChangeEvent(CType(e.Row,UpdatesRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' The typed Deleted event follows the base one, in the same order as the other three
            ''' overrides.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent UpdatesRowDeleted(Me, New UpdatesRowChangeEvent(CType(e.Row,UpdatesRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent UpdatesRowDeleting(Me, New UpdatesRowChangeEvent(CType(e.Row,UpdatesRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveUpdatesRow(ByVal row As UpdatesRow)
                ' Rows.Remove drops the row at once instead of marking it deleted, so the removal
                ' does not appear as a deletion in a diffgram.
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Named in UpdatesDataTable's XmlSchemaProviderAttribute. It describes a serialized
            ''' table as optional inline XSD followed by a required diffgram, tags the type with the
            ''' dataset namespace and this class name, and adds the dataset schema to xs.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                ' A full dataset is built only for its namespace and schema. The table's own
                ' definition is published as part of that dataset schema.
                Dim ds As dsLabTransfer = New dsLabTransfer()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                ' MinOccurs 0 with MaxOccurs Decimal.MaxValue, the XmlSchemaAny way to write
                ' unbounded, allows any number of inline XSD elements before the data.
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                ' Lax processing validates the inline schema elements only where a schema for them
                ' is available, and accepts the rest unchecked.
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                ' MinOccurs 1 means the table's content must contain a diffgram element, which
                ' holds the rows together with their change state.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                ' Both fixed attributes name the dataset namespace and the typed table class, so a
                ' reader of the schema can tell which typed table to create.
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                ' Fixed to this class's name. labdetailsDataTable puts its own name in the same
                ' slot.
                attribute2.FixedValue = "UpdatesDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' The rest mirrors GetTypedDataSetSchema: the whole dataset schema is added to xs
                ' unless a byte-identical one is already there.
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' This block matches GetTypedDataSetSchema and labdetailsDataTable's version step
                ' for step, so a change to the comparison belongs in all three.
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
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class labdetailsDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Key column. It auto-increments, is read-only and unique, and backs FindByid.
            ''' </summary>
            Private columnid As System.Data.DataColumn
            
            ''' <summary>
            ''' DateTime is required on every row, while DateSent and expiryDate accept DBNull.
            ''' </summary>
            Private columnDateTime As System.Data.DataColumn
            
            ''' <summary>
            ''' LabID is required and limited to 50 characters, both enforced through the rules set
            ''' in InitClass.
            ''' </summary>
            Private columnLabID As System.Data.DataColumn
            
            Private columnLabName As System.Data.DataColumn
            
            Private columnLabAddress As System.Data.DataColumn
            
            Private columnPhone As System.Data.DataColumn
            
            Private columnContactName As System.Data.DataColumn
            
            Private columnEmail As System.Data.DataColumn
            
            Private columnFax As System.Data.DataColumn
            
            Private columnDateSent As System.Data.DataColumn
            
            Private columnregCode As System.Data.DataColumn
            
            Private columnregSender As System.Data.DataColumn
            
            Private columnexpiryDate As System.Data.DataColumn
            
            ''' <summary>
            ''' licenseType is the only Int16 column in either table. It pairs with the Short
            ''' parameter of AddlabdetailsRow and the Short row property.
            ''' </summary>
            Private columnlicenseType As System.Data.DataColumn
            
            Private columnGetAllData As System.Data.DataColumn
            
            ''' <summary>
            ''' AgentID is a nullable Int32. Unlike id, it has no key, uniqueness or auto-increment
            ''' rule.
            ''' </summary>
            Private columnAgentID As System.Data.DataColumn
            
            Private columnResponse As System.Data.DataColumn
            
            ''' <summary>
            ''' Names the table before InitClass adds seventeen columns and the id key inside a
            ''' BeginInit and EndInit bracket.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "labdetails"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Same copying rules as UpdatesDataTable's copy constructor. No columns, constraints
            ''' or rows are copied here.
            ''' </summary>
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
            
            ''' <summary>
            ''' Deserializes a single table on its own. InitVars then binds all seventeen column
            ''' fields by name.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' The cached id column. It is Nothing if InitVars found no column by that name.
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
            Public ReadOnly Property LabIDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnLabID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnLabName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabAddressColumn() As System.Data.DataColumn
                Get
                    Return Me.columnLabAddress
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property PhoneColumn() As System.Data.DataColumn
                Get
                    Return Me.columnPhone
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ContactNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnContactName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EmailColumn() As System.Data.DataColumn
                Get
                    Return Me.columnEmail
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property FaxColumn() As System.Data.DataColumn
                Get
                    Return Me.columnFax
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DateSentColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDateSent
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property regCodeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnregCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property regSenderColumn() As System.Data.DataColumn
                Get
                    Return Me.columnregSender
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property expiryDateColumn() As System.Data.DataColumn
                Get
                    Return Me.columnexpiryDate
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property licenseTypeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnlicenseType
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property GetAllDataColumn() As System.Data.DataColumn
                Get
                    Return Me.columnGetAllData
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property AgentIDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnAgentID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ResponseColumn() As System.Data.DataColumn
                Get
                    Return Me.columnResponse
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Positional, not by id. Item(0) is the first row in Rows, which need not have id 0.
            ''' Use FindByid for a lookup by key.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As labdetailsRow
                Get
                    Return CType(Me.Rows(index),labdetailsRow)
                End Get
            End Property
            
            Public Event labdetailsRowChanging As labdetailsRowChangeEventHandler
            
            Public Event labdetailsRowChanged As labdetailsRowChangeEventHandler
            
            ''' <summary>
            ''' Raised by the OnRow overrides below after the base events, with the row cast to
            ''' labdetailsRow.
            ''' </summary>
            Public Event labdetailsRowDeleting As labdetailsRowChangeEventHandler
            
            Public Event labdetailsRowDeleted As labdetailsRowChangeEventHandler
            
            ''' <summary>
            ''' The row should come from NewlabdetailsRow on this table. Rows.Add also applies the
            ''' not-null rules on id, DateTime and LabID and the uniqueness of id.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddlabdetailsRow(ByVal row As labdetailsRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Value-type parameters cannot be Nothing, so this overload always fills DateTime,
            ''' DateSent, expiryDate, licenseType, GetAllData, AgentID and Response. Passing Nothing
            ''' for a Date gives its default date, not DBNull. To leave an optional one DBNull, use
            ''' NewlabdetailsRow and the Set...Null methods. A Nothing string ends up as DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddlabdetailsRow(ByVal DateTime As Date, ByVal LabID As String, ByVal LabName As String, ByVal LabAddress As String, ByVal Phone As String, ByVal ContactName As String, ByVal Email As String, ByVal Fax As String, ByVal DateSent As Date, ByVal regCode As String, ByVal regSender As String, ByVal expiryDate As Date, ByVal licenseType As Short, ByVal GetAllData As Boolean, ByVal AgentID As Integer, ByVal Response As Boolean) As labdetailsRow
                Dim rowlabdetailsRow As labdetailsRow = CType(Me.NewRow,labdetailsRow)
                ' Values are assigned by position and must follow the column order in InitClass.
                ' Nothing in the id slot lets AutoIncrement supply the id.
                Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, LabID, LabName, LabAddress, Phone, ContactName, Email, Fax, DateSent, regCode, regSender, expiryDate, licenseType, GetAllData, AgentID, Response}
                ' A string longer than its column's MaxLength throws here, before Rows.Add, so the
                ' failed call adds nothing to the table.
                rowlabdetailsRow.ItemArray = columnValuesArray
                ' A Nothing LabID reaches this Add as DBNull, and Rows.Add rejects it with
                ' NoNullAllowedException because LabID disallows nulls.
                Me.Rows.Add(rowlabdetailsRow)
                Return rowlabdetailsRow
            End Function
            
            ''' <summary>
            ''' The id is wrapped in a one-element key array to match the single-column primary key
            ''' on id.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As labdetailsRow
                ' Looks up by the primary key on id. Returns Nothing when no row has that id.
                Return CType(Me.Rows.Find(New Object() {id}),labdetailsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' Same as UpdatesDataTable.Clone: the schema is copied without rows, then InitVars
            ''' binds the copy's seventeen column fields.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                Dim cln As labdetailsDataTable = CType(MyBase.Clone,labdetailsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Lets the base class create a labdetailsDataTable when it clones or copies this
            ''' table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                Return New labdetailsDataTable()
            End Function
            
            ''' <summary>
            ''' Rebinds all seventeen column fields by name. A missing name leaves its field
            ''' Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnDateTime = MyBase.Columns("DateTime")
                Me.columnLabID = MyBase.Columns("LabID")
                Me.columnLabName = MyBase.Columns("LabName")
                Me.columnLabAddress = MyBase.Columns("LabAddress")
                Me.columnPhone = MyBase.Columns("Phone")
                Me.columnContactName = MyBase.Columns("ContactName")
                Me.columnEmail = MyBase.Columns("Email")
                Me.columnFax = MyBase.Columns("Fax")
                Me.columnDateSent = MyBase.Columns("DateSent")
                Me.columnregCode = MyBase.Columns("regCode")
                Me.columnregSender = MyBase.Columns("regSender")
                Me.columnexpiryDate = MyBase.Columns("expiryDate")
                Me.columnlicenseType = MyBase.Columns("licenseType")
                Me.columnGetAllData = MyBase.Columns("GetAllData")
                Me.columnAgentID = MyBase.Columns("AgentID")
                Me.columnResponse = MyBase.Columns("Response")
            End Sub
            
            ''' <summary>
            ''' Adds the columns in the order AddlabdetailsRow assumes, then sets the key and
            ''' per-column rules once all columns exist.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' id is Int32, and FindByid's Integer parameter matches this type.
                Me.columnid = New System.Data.DataColumn("id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnDateTime = New System.Data.DataColumn("DateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDateTime)
                Me.columnLabID = New System.Data.DataColumn("LabID", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabID)
                Me.columnLabName = New System.Data.DataColumn("LabName", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabName)
                Me.columnLabAddress = New System.Data.DataColumn("LabAddress", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabAddress)
                Me.columnPhone = New System.Data.DataColumn("Phone", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPhone)
                Me.columnContactName = New System.Data.DataColumn("ContactName", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnContactName)
                Me.columnEmail = New System.Data.DataColumn("Email", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEmail)
                Me.columnFax = New System.Data.DataColumn("Fax", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFax)
                Me.columnDateSent = New System.Data.DataColumn("DateSent", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDateSent)
                Me.columnregCode = New System.Data.DataColumn("regCode", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnregCode)
                Me.columnregSender = New System.Data.DataColumn("regSender", GetType(System.String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnregSender)
                Me.columnexpiryDate = New System.Data.DataColumn("expiryDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnexpiryDate)
                ' Stored as Int16, so licenseType accepts values from -32768 to 32767.
                Me.columnlicenseType = New System.Data.DataColumn("licenseType", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnlicenseType)
                Me.columnGetAllData = New System.Data.DataColumn("GetAllData", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGetAllData)
                Me.columnAgentID = New System.Data.DataColumn("AgentID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAgentID)
                Me.columnResponse = New System.Data.DataColumn("Response", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnResponse)
                ' The True argument makes this the primary key. FindByid relies on it, because
                ' Rows.Find throws MissingPrimaryKeyException on a table without a key.
                Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnid}, true))
                ' The default seed 0 and step 1 apply, so the first three rows added to an empty
                ' table get ids 0, 1 and 2.
                Me.columnid.AutoIncrement = true
                ' AllowDBNull False and Unique True restate what the primary-key constraint on id
                ' already implies.
                Me.columnid.AllowDBNull = false
                ' A row's id cannot be changed once the row belongs to the table; values come only
                ' from AutoIncrement or from merged or loaded data.
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' DateTime and LabID must be set before the row is added, or the add fails on the
                ' null value.
                Me.columnDateTime.AllowDBNull = false
                Me.columnLabID.AllowDBNull = false
                ' A string longer than MaxLength is rejected when assigned. For example, a
                ' 51-character LabID or a 21-character regCode throws ArgumentException.
                Me.columnLabID.MaxLength = 50
                Me.columnLabName.MaxLength = 50
                Me.columnLabAddress.MaxLength = 255
                Me.columnPhone.MaxLength = 50
                Me.columnContactName.MaxLength = 50
                Me.columnEmail.MaxLength = 100
                Me.columnFax.MaxLength = 50
                Me.columnregCode.MaxLength = 20
                Me.columnregSender.MaxLength = 50
            End Sub
            
            ''' <summary>
            ''' The new row already holds the next auto-incremented id. For example, in a table that
            ''' has only made rows 0 and 1, it gets id 2. DateTime and LabID start as DBNull and
            ''' must be set before AddlabdetailsRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewlabdetailsRow() As labdetailsRow
                Return CType(Me.NewRow,labdetailsRow)
            End Function
            
            ''' <summary>
            ''' Every labdetails row is created here. The casts in Item, FindByid, NewlabdetailsRow
            ''' and the event overrides depend on it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                Return New labdetailsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(labdetailsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                ' The base call goes first, so the untyped RowChanged handlers run before the
                ' typed labdetailsRowChanged event.
                MyBase.OnRowChanged(e)
                RaiseEvent labdetailsRowChanged(Me, New labdetailsRowChangeEvent(CType(e.Row,labdetailsRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Base RowChanging handlers run before labdetailsRowChanging, and an exception from
            ''' either propagates out of the change.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                RaiseEvent labdetailsRowChanging(Me, New labdetailsRowChangeEvent(CType(e.Row,labdetailsRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent labdetailsRowDeleted(Me, New labdetailsRowChangeEvent(CType(e.Row,labdetailsRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent labdetailsRowDeleting(Me, New labdetailsRowChangeEvent(CType(e.Row,labdetailsRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Removes the row at once, as RemoveUpdatesRow does. Calling Delete on the row instead
            ''' keeps it, marked deleted, until changes are accepted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemovelabdetailsRow(ByVal row As labdetailsRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Same as UpdatesDataTable.GetTypedTableSchema, except that tableTypeName names
            ''' labdetailsDataTable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                Dim ds As dsLabTransfer = New dsLabTransfer()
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
                attribute2.FixedValue = "labdetailsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' The rest mirrors GetTypedDataSetSchema: the whole dataset schema is added to xs
                ' unless a byte-identical one is already there.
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
        Public Class UpdatesRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' The typed table that built this row, cached at construction. Every property reads
            ''' its column through this field.
            ''' </summary>
            Private tableUpdates As UpdatesDataTable
            
            ''' <summary>
            ''' Reached through the table's NewRowFromBuilder. The cast below relies on the builder
            ''' coming from an UpdatesDataTable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                ' The owning table is cached once, so each typed property reaches its column
                ' without a name lookup.
                Me.tableUpdates = CType(Me.Table,UpdatesDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property fileRegOLD() As String
                Get
                    Try 
                        ' A DBNull value fails the cast and is rethrown as StrongTypingException.
                        ' Callers check IsfileRegOLDNull first when the value may be missing.
                        Return CType(Me(Me.tableUpdates.fileRegOLDColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'fileRegOLD' in table 'Updates' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableUpdates.fileRegOLDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property labIDOLD() As String
                Get
                    Try 
                        Return CType(Me(Me.tableUpdates.labIDOLDColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'labIDOLD' in table 'Updates' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableUpdates.labIDOLDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property fileRegNEW() As String
                Get
                    Try 
                        Return CType(Me(Me.tableUpdates.fileRegNEWColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'fileRegNEW' in table 'Updates' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableUpdates.fileRegNEWColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property labIDNEW() As String
                Get
                    Try 
                        Return CType(Me(Me.tableUpdates.labIDNEWColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'labIDNEW' in table 'Updates' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableUpdates.labIDNEWColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Tests for DBNull only. An empty string counts as a value, and the getter returns it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsfileRegOLDNull() As Boolean
                Return Me.IsNull(Me.tableUpdates.fileRegOLDColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetfileRegOLDNull()
                ' Stores DBNull. The fileRegOLD getter then throws until a value is assigned
                ' again.
                Me(Me.tableUpdates.fileRegOLDColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IslabIDOLDNull() As Boolean
                Return Me.IsNull(Me.tableUpdates.labIDOLDColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetlabIDOLDNull()
                Me(Me.tableUpdates.labIDOLDColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsfileRegNEWNull() As Boolean
                Return Me.IsNull(Me.tableUpdates.fileRegNEWColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetfileRegNEWNull()
                Me(Me.tableUpdates.fileRegNEWColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IslabIDNEWNull() As Boolean
                Return Me.IsNull(Me.tableUpdates.labIDNEWColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetlabIDNEWNull()
                Me(Me.tableUpdates.labIDNEWColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class labdetailsRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' The owning labdetailsDataTable, set once in the constructor and used by every
            ''' property for its column fields.
            ''' </summary>
            Private tablelabdetails As labdetailsDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tablelabdetails = CType(Me.Table,labdetailsDataTable)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property id() As Integer
                Get
                    ' There is no DBNull guard because the column disallows nulls. On a new row
                    ' not yet filled, this cast throws InvalidCastException rather than
                    ' StrongTypingException.
                    Return CType(Me(Me.tablelabdetails.idColumn),Integer)
                End Get
                Set
                    ' Once the row is in the table, this assignment throws because the id column
                    ' is read-only.
                    Me(Me.tablelabdetails.idColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' No Try here: DateTime disallows nulls. A DBNull, for example on a new row before the
            ''' value is set, surfaces as InvalidCastException rather than StrongTypingException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DateTime() As Date
                Get
                    Return CType(Me(Me.tablelabdetails.DateTimeColumn),Date)
                End Get
                Set
                    Me(Me.tablelabdetails.DateTimeColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property LabID() As String
                Get
                    ' There is no DBNull guard, as with id. LabID must be set before any read on a
                    ' new row.
                    Return CType(Me(Me.tablelabdetails.LabIDColumn),String)
                End Get
                Set
                    ' Assigning a string longer than 50 characters throws because of LabID's
                    ' MaxLength.
                    Me(Me.tablelabdetails.LabIDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property LabName() As String
                Get
                    Try 
                        ' LabName may be null. Reading it as DBNull throws StrongTypingException,
                        ' so check IsLabNameNull first.
                        Return CType(Me(Me.tablelabdetails.LabNameColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'LabName' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' LabName is limited to 50 characters. Longer values throw on assignment.
                    Me(Me.tablelabdetails.LabNameColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property LabAddress() As String
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.LabAddressColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'LabAddress' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' LabAddress allows up to 255 characters, the longest limit in this table.
                    Me(Me.tablelabdetails.LabAddressColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Phone() As String
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.PhoneColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Phone' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.PhoneColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ContactName() As String
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.ContactNameColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'ContactName' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.ContactNameColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Email() As String
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.EmailColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Email' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Email allows up to 100 characters.
                    Me(Me.tablelabdetails.EmailColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Fax() As String
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.FaxColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Fax' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.FaxColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' DateSent accepts DBNull, so, unlike DateTime, its getter turns the failed cast into
            ''' StrongTypingException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DateSent() As Date
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.DateSentColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'DateSent' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.DateSentColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property regCode() As String
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.regCodeColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'regCode' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' regCode allows up to 20 characters, the shortest limit in this table.
                    Me(Me.tablelabdetails.regCodeColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property regSender() As String
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.regSenderColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'regSender' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.regSenderColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property expiryDate() As Date
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.expiryDateColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'expiryDate' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.expiryDateColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property licenseType() As Short
                Get
                    Try 
                        ' A null licenseType fails the cast to Short and surfaces as
                        ' StrongTypingException.
                        Return CType(Me(Me.tablelabdetails.licenseTypeColumn),Short)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'licenseType' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' The Short type already confines the value to the range of the Int16 column,
                    ' so this assignment cannot overflow it.
                    Me(Me.tablelabdetails.licenseTypeColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property GetAllData() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.GetAllDataColumn),Boolean)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'GetAllData' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.GetAllDataColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' AgentID has no rule beyond its Int32 type, so any Integer value is accepted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property AgentID() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.AgentIDColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'AgentID' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.AgentIDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Response() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tablelabdetails.ResponseColumn),Boolean)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Response' in table 'labdetails' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tablelabdetails.ResponseColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Check this before reading LabName, whose getter throws on DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsLabNameNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.LabNameColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetLabNameNull()
                ' Stores DBNull. The LabName getter then throws until a value is assigned again.
                Me(Me.tablelabdetails.LabNameColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsLabAddressNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.LabAddressColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetLabAddressNull()
                Me(Me.tablelabdetails.LabAddressColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsPhoneNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.PhoneColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetPhoneNull()
                Me(Me.tablelabdetails.PhoneColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsContactNameNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.ContactNameColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetContactNameNull()
                Me(Me.tablelabdetails.ContactNameColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsEmailNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.EmailColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetEmailNull()
                Me(Me.tablelabdetails.EmailColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsFaxNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.FaxColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetFaxNull()
                Me(Me.tablelabdetails.FaxColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Check this before reading DateSent, since a Date variable cannot hold DBNull.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDateSentNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.DateSentColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDateSentNull()
                Me(Me.tablelabdetails.DateSentColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsregCodeNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.regCodeColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetregCodeNull()
                Me(Me.tablelabdetails.regCodeColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsregSenderNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.regSenderColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetregSenderNull()
                Me(Me.tablelabdetails.regSenderColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsexpiryDateNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.expiryDateColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetexpiryDateNull()
                Me(Me.tablelabdetails.expiryDateColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IslicenseTypeNull() As Boolean
                ' Use this before reading licenseType, GetAllData, AgentID or Response, whose
                ' value-type getters cannot return a null.
                Return Me.IsNull(Me.tablelabdetails.licenseTypeColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetlicenseTypeNull()
                Me(Me.tablelabdetails.licenseTypeColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsGetAllDataNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.GetAllDataColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetGetAllDataNull()
                Me(Me.tablelabdetails.GetAllDataColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsAgentIDNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.AgentIDColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetAgentIDNull()
                Me(Me.tablelabdetails.AgentIDColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsResponseNull() As Boolean
                Return Me.IsNull(Me.tablelabdetails.ResponseColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetResponseNull()
                Me(Me.tablelabdetails.ResponseColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class UpdatesRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' The typed row handed over by the table's override. It is the same object as the base
            ''' event's row.
            ''' </summary>
            Private eventRow As UpdatesRow
            
            ''' <summary>
            ''' The DataRowAction reported with the base event, such as Add, Change or Delete.
            ''' </summary>
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As UpdatesRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                ' Stores the row and action passed in by the owning table's change overrides.
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As UpdatesRow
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
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class labdetailsRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' The typed labdetails row handed over by the table's override, the same object as the
            ''' base event's row.
            ''' </summary>
            Private eventRow As labdetailsRow
            
            ''' <summary>
            ''' The DataRowAction from the base event that triggered this typed one.
            ''' </summary>
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As labdetailsRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                ' Stores the row and action passed in by the owning table's change overrides.
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As labdetailsRow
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
