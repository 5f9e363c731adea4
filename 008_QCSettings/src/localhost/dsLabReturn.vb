' Holds a strongly typed ADO.NET DataSet with two tables: LabMessages, with seven columns, and
' LabStatus, with a Boolean GetAll flag and a Message string. It also holds typed row classes,
' typed row-change event argument classes and the delegates that carry them. Callers reach the
' tables through the LabMessages and LabStatus properties. Their backing fields are bound by
' InitClass at construction and rebound by InitVars after cloning, XML reading, deserialization or
' a table removal. Rows are always built by each table's NewRowFromBuilder, which is why the typed
' casts in Item, NewRow and the Add methods succeed. The XML paths read into a scratch DataSet,
' install empty typed table shells, and merge the schema and data into them. The shared
' schema-provider functions add the set's XSD to an XmlSchemaSet unless a matching schema is
' already there.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    ''' <summary>
    ''' Typed DataSet whose InitClass fixes its name, namespace and both tables. The
    ''' XmlSchemaProvider attribute makes XML serialization call GetTypedDataSetSchema for the
    ''' type's schema, and the XmlRoot attribute names the root element dsLabReturn. The nested
    ''' table, row and event classes below depend on this class only for its namespace and its
    ''' InitVars binding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("dsLabReturn"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
    Public Class dsLabReturn
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Typed handle to the LabMessages table inside Tables. It is set by InitClass or InitVars,
        ''' and it becomes Nothing when InitVars runs after the table has been removed or when a
        ''' schema that was read had no such table.
        ''' </summary>
        Private tableLabMessages As LabMessagesDataTable
        
        ''' <summary>
        ''' Typed handle to the LabStatus table, kept in step with Tables in the same way as
        ''' tableLabMessages.
        ''' </summary>
        Private tableLabStatus As LabStatusDataTable
        
        ''' <summary>
        ''' Backing store for the overridden SchemaSerializationMode. It starts at IncludeSchema,
        ''' and InitClass sets the same value again, so serialized output carries the schema unless
        ''' a caller switches this to ExcludeSchema.
        ''' </summary>
        Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        
        ''' <summary>
        ''' Builds the fixed schema between BeginInit and EndInit, then subscribes SchemaChanged to
        ''' both collection events. The handlers are attached only after InitClass has added the two
        ''' tables, and SchemaChanged reacts only to removals, so the typed fields are refreshed
        ''' whenever a table later leaves Tables.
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
        ''' Deserialization constructor. The False passed to the base stops it from building the
        ''' schema itself, so this method chooses how. A binary payload already holds the typed
        ''' tables, while an XML-format payload carries the schema as a string under the "XmlSchema"
        ''' key.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context, false)
            ' Binary format: the tables come back as typed instances whose own serialization
            ' constructors have already bound their columns. InitVars(False) therefore only
            ' refreshes the two table fields, without calling each table's InitVars. The handlers
            ' are attached and the method returns early, skipping the schema string and
            ' GetSerializationData below.
            If (Me.IsBinarySerialized(info, context) = true) Then
                Me.InitVars(false)
                Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            ' This value is read only on the XML-format path. It holds the XSD text written when
            ' the set was serialized.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
            ' IncludeSchema: the schema is loaded into a scratch DataSet first, and each expected
            ' table found there gets an empty typed shell in this set before anything is merged. A
            ' table absent from the schema is not created, so its typed field stays Nothing after
            ' InitVars.
            If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As System.Data.DataSet = New System.Data.DataSet
                ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
                If (Not (ds.Tables("LabMessages")) Is Nothing) Then
                    MyBase.Tables.Add(New LabMessagesDataTable(ds.Tables("LabMessages")))
                End If
                If (Not (ds.Tables("LabStatus")) Is Nothing) Then
                    MyBase.Tables.Add(New LabStatusDataTable(ds.Tables("LabStatus")))
                End If
                ' Copies the set-level settings from the scratch set, so this instance reports the
                ' same name, prefix, namespace, locale, case rule and constraint setting as the
                ' set that was serialized.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' Merge with MissingSchemaAction.Add fills the empty typed shells with the
                ' columns, constraints and relations from the scratch set. InitVars with no
                ' argument then binds the table fields and, through each table's InitVars, the
                ' column fields, which stayed unbound until those columns existed.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                Me.InitVars
            Else
                ' ExcludeSchema: the schema text is read directly into this instance instead of
                ' going through a scratch set.
                Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            End If
            ' Loads the row data from the serialization info. It has to come after the schema
            ' steps above, because values can only be placed into columns that already exist.
            Me.GetSerializationData(info, context)
            ' Attaching the handlers last keeps the table additions above out of SchemaChanged.
            ' From here on, a removal rebinds the typed fields.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub
        
        ''' <summary>
        ''' Returns the cached typed table rather than looking it up by name on each call. Browsable
        ''' False hides it in property grids, and the Content setting tells designer serialization
        ''' to treat the table as content, not as a value to assign.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property LabMessages() As LabMessagesDataTable
            Get
                Return Me.tableLabMessages
            End Get
        End Property
        
        ''' <summary>
        ''' Same pattern as LabMessages. It can return Nothing when the schema that was read had no
        ''' LabStatus table, or after that table was removed from Tables.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false),  _
         System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
        Public ReadOnly Property LabStatus() As LabStatusDataTable
            Get
                Return Me.tableLabStatus
            End Get
        End Property
        
        ''' <summary>
        ''' Overridden so that the value lives in this class's own field, which the constructors,
        ''' InitClass and Clone set. The XML-reading paths decide between their branches with
        ''' DetermineSchemaSerializationMode, not with this property.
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
        ''' Shadows the base Tables only to attach the Hidden designer attribute, so designer
        ''' serialization skips the raw collection. It still returns the very same base collection,
        ''' so additions and removals through it reach SchemaChanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        ''' <summary>
        ''' Same treatment for Relations. InitClass defines no relations, so this collection starts
        ''' empty and only gains entries from a merge or a schema read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
        Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        ''' <summary>
        ''' Hook the base DataSet calls when it needs the typed schema built on an already
        ''' constructed instance. It reuses the same InitClass as the public constructor, inside
        ''' BeginInit and EndInit.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataSet
            Dim cln As dsLabReturn = CType(MyBase.Clone,dsLabReturn)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning False keeps designer serialization from writing the Tables collection. Any
        ''' instance rebuilds both tables in InitClass, so there is nothing to persist.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Same reasoning for Relations, which InitClass leaves empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' Reset clears the tables built by InitClass, so the shells added next are the
                ' only tables when the merge runs and no duplicate table names arise.
                Me.Reset
                Dim ds As System.Data.DataSet = New System.Data.DataSet
                ds.ReadXml(reader)
                If (Not (ds.Tables("LabMessages")) Is Nothing) Then
                    MyBase.Tables.Add(New LabMessagesDataTable(ds.Tables("LabMessages")))
                End If
                If (Not (ds.Tables("LabStatus")) Is Nothing) Then
                    MyBase.Tables.Add(New LabStatusDataTable(ds.Tables("LabStatus")))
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
                ' Without an inline schema, the XML is read into the tables already present from
                ' InitClass. InitVars then rebinds the fields in case the read replaced any table.
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            Me.tableLabMessages = CType(MyBase.Tables("LabMessages"),LabMessagesDataTable)
            If (initTable = true) Then
                If (Not (Me.tableLabMessages) Is Nothing) Then
                    Me.tableLabMessages.InitVars
                End If
            End If
            Me.tableLabStatus = CType(MyBase.Tables("LabStatus"),LabStatusDataTable)
            If (initTable = true) Then
                If (Not (Me.tableLabStatus) Is Nothing) Then
                    Me.tableLabStatus.InitVars
                End If
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.DataSetName = "dsLabReturn"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/dsLabReturn.xsd"
            Me.EnforceConstraints = true
            Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            Me.tableLabMessages = New LabMessagesDataTable
            MyBase.Tables.Add(Me.tableLabMessages)
            Me.tableLabStatus = New LabStatusDataTable
            MyBase.Tables.Add(Me.tableLabStatus)
        End Sub
        
        ''' <summary>
        ''' Returns False, so the typed LabMessages property is also left out of designer
        ''' serialization, matching ShouldSerializeTables.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeLabMessages() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Returns False for the typed LabStatus property, for the same reason as
        ''' ShouldSerializeLabMessages.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeLabStatus() As Boolean
            Return false
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim ds As dsLabReturn = New dsLabReturn
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A comparison is needed only when xs already holds schemas for this target namespace.
            ' Otherwise the code falls through and adds the schema straight away.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' s1 holds this set's serialized XSD, written once. s2 is truncated and
                    ' rewritten for each candidate, so its Length is always that candidate's size.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' The cheap length check comes first. For example, a 1,840-byte s1 against
                        ' a 1,836-byte candidate skips the byte walk entirely. When the lengths
                        ' are equal, both streams are rewound and read in step.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Each test reads one byte from each stream, so both positions advance
                            ' together. The loop ends at the first pair of bytes that differ or
                            ' when s1 is exhausted. If the very first bytes differ, s1.Position
                            ' stops at 1, below Length, and the next candidate is tried.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match, so the type is returned
                            ' without adding anything. The Finally block still closes both streams
                            ' on this early Return.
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
            ' No candidate matched, either because the lengths differed or because the bytes
            ' diverged, so the schema is added to xs before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Signature of the four typed LabMessages row events. Handlers receive the table as sender
        ''' and a LabMessagesRowChangeEvent carrying the typed row and its DataRowAction.
        ''' </summary>
        Public Delegate Sub LabMessagesRowChangeEventHandler(ByVal sender As Object, ByVal e As LabMessagesRowChangeEvent)
        
        ''' <summary>
        ''' Signature of the four typed LabStatus row events, built the same way around
        ''' LabStatusRowChangeEvent.
        ''' </summary>
        Public Delegate Sub LabStatusRowChangeEventHandler(ByVal sender As Object, ByVal e As LabStatusRowChangeEvent)
        
        ''' <summary>
        ''' Typed table with seven columns that accept DBNull. It adds typed column accessors, typed
        ''' row creation, typed Add and Remove helpers, and four typed events that mirror the base
        ''' row events. Implementing IEnumerable lets For Each run over the rows directly.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class LabMessagesDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' The column fields are set by InitClass when the table builds its own columns, and by
            ''' InitVars when the columns come from a merge, a clone or deserialization. The Column
            ''' properties and every LabMessagesRow accessor read them.
            ''' </summary>
            Private columnMessage As System.Data.DataColumn
            
            Private columnLabEquipmentID As System.Data.DataColumn
            
            Private columnDateTime As System.Data.DataColumn
            
            Private columnUserName As System.Data.DataColumn
            
            Private columnEquipmentName As System.Data.DataColumn
            
            Private columnResultsSourceID As System.Data.DataColumn
            
            Private columnLabName As System.Data.DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "LabMessages"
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
                ' Locales are compared by their culture names through ToString rather than by
                ' object reference.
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
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' Each Column property returns the field bound by InitClass or InitVars, and the row
            ''' class reads values through these. A field is Nothing if its column was not present
            ''' when InitVars last ran.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property MessageColumn() As System.Data.DataColumn
                Get
                    Return Me.columnMessage
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabEquipmentIDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnLabEquipmentID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DateTimeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDateTime
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property UserNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnUserName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EquipmentNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnEquipmentName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ResultsSourceIDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnResultsSourceID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnLabName
                End Get
            End Property
            
            ''' <summary>
            ''' Same figure as Rows.Count, so rows in the Deleted state still count until their
            ''' changes are accepted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Typed indexer. The cast works because NewRowFromBuilder makes every row a
            ''' LabMessagesRow, and an index outside 0 to Count-1 throws from the Rows indexer.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As LabMessagesRow
                Get
                    Return CType(Me.Rows(index),LabMessagesRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed counterparts of the base row events. The On* overrides below raise them after
            ''' the base handlers have run.
            ''' </summary>
            Public Event LabMessagesRowChanging As LabMessagesRowChangeEventHandler
            
            Public Event LabMessagesRowChanged As LabMessagesRowChangeEventHandler
            
            Public Event LabMessagesRowDeleting As LabMessagesRowChangeEventHandler
            
            Public Event LabMessagesRowDeleted As LabMessagesRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddLabMessagesRow(ByVal row As LabMessagesRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddLabMessagesRow(ByVal Message As String, ByVal LabEquipmentID As Integer, ByVal DateTime As System.DateTime, ByVal UserName As String, ByVal EquipmentName As String, ByVal ResultsSourceID As Integer, ByVal LabName As String) As LabMessagesRow
                Dim rowLabMessagesRow As LabMessagesRow = CType(Me.NewRow,LabMessagesRow)
                Dim columnValuesArray() As Object = New Object() {Message, LabEquipmentID, DateTime, UserName, EquipmentName, ResultsSourceID, LabName}
                rowLabMessagesRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowLabMessagesRow)
                Return rowLabMessagesRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                Dim cln As LabMessagesDataTable = CType(MyBase.Clone,LabMessagesDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                Return New LabMessagesDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnMessage = MyBase.Columns("Message")
                Me.columnLabEquipmentID = MyBase.Columns("LabEquipmentID")
                Me.columnDateTime = MyBase.Columns("DateTime")
                Me.columnUserName = MyBase.Columns("UserName")
                Me.columnEquipmentName = MyBase.Columns("EquipmentName")
                Me.columnResultsSourceID = MyBase.Columns("ResultsSourceID")
                Me.columnLabName = MyBase.Columns("LabName")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnMessage = New System.Data.DataColumn("Message", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMessage)
                Me.columnLabEquipmentID = New System.Data.DataColumn("LabEquipmentID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabEquipmentID)
                Me.columnDateTime = New System.Data.DataColumn("DateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDateTime)
                Me.columnUserName = New System.Data.DataColumn("UserName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUserName)
                Me.columnEquipmentName = New System.Data.DataColumn("EquipmentName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEquipmentName)
                Me.columnResultsSourceID = New System.Data.DataColumn("ResultsSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnResultsSourceID)
                Me.columnLabName = New System.Data.DataColumn("LabName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabName)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewLabMessagesRow() As LabMessagesRow
                Return CType(Me.NewRow,LabMessagesRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                Return New LabMessagesRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(LabMessagesRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.LabMessagesRowChangedEvent) Is Nothing) Then
                    RaiseEvent LabMessagesRowChanged(Me, New LabMessagesRowChangeEvent(CType(e.Row,LabMessagesRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.LabMessagesRowChangingEvent) Is Nothing) Then
                    RaiseEvent LabMessagesRowChanging(Me, New LabMessagesRowChangeEvent(CType(e.Row,LabMessagesRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.LabMessagesRowDeletedEvent) Is Nothing) Then
                    RaiseEvent LabMessagesRowDeleted(Me, New LabMessagesRowChangeEvent(CType(e.Row,LabMessagesRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.LabMessagesRowDeletingEvent) Is Nothing) Then
                    RaiseEvent LabMessagesRowDeleting(Me, New LabMessagesRowChangeEvent(CType(e.Row,LabMessagesRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveLabMessagesRow(ByVal row As LabMessagesRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                ' A throwaway dsLabReturn supplies both the namespace for the fixed attribute and
                ' the full XSD registered below.
                Dim ds As dsLabReturn = New dsLabReturn
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "LabMessagesDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Adding is skipped when a schema under the same target namespace has the same
                ' length and passes the byte walk to the end of this set's schema, as in
                ' GetTypedDataSetSchema.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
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
                ' Reached when no candidate matched, so the set's schema joins xs before the type
                ' is returned.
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
        Public Class LabStatusDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Typed table with a Boolean GetAll column and a String Message column, built on the
            ''' same pattern as LabMessagesDataTable. Its two column fields are bound by InitClass
            ''' or InitVars and read by LabStatusRow.
            ''' </summary>
            Private columnGetAll As System.Data.DataColumn
            
            Private columnMessage As System.Data.DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                ' The name must stay "LabStatus", because dsLabReturn.InitVars and the XML paths
                ' look the table up by it.
                Me.TableName = "LabStatus"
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
                ' The base restores the table from the serialization info, then InitVars binds the
                ' two column fields by name.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' Returns the bound GetAll column, or Nothing if InitVars ran while no such column
            ''' existed.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property GetAllColumn() As System.Data.DataColumn
                Get
                    Return Me.columnGetAll
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property MessageColumn() As System.Data.DataColumn
                Get
                    Return Me.columnMessage
                End Get
            End Property
            
            ''' <summary>
            ''' Row count taken from Rows, including rows still marked Deleted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Typed indexer, which works because NewRowFromBuilder always makes LabStatusRow
            ''' instances.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As LabStatusRow
                Get
                    Return CType(Me.Rows(index),LabStatusRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Raised by the On* overrides below after the base row events, and only when handlers
            ''' are attached.
            ''' </summary>
            Public Event LabStatusRowChanging As LabStatusRowChangeEventHandler
            
            Public Event LabStatusRowChanged As LabStatusRowChangeEventHandler
            
            Public Event LabStatusRowDeleting As LabStatusRowChangeEventHandler
            
            Public Event LabStatusRowDeleted As LabStatusRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddLabStatusRow(ByVal row As LabStatusRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddLabStatusRow(ByVal GetAll As Boolean, ByVal Message As String) As LabStatusRow
                Dim rowLabStatusRow As LabStatusRow = CType(Me.NewRow,LabStatusRow)
                Dim columnValuesArray() As Object = New Object() {GetAll, Message}
                rowLabStatusRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowLabStatusRow)
                Return rowLabStatusRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As System.Data.DataTable
                Dim cln As LabStatusDataTable = CType(MyBase.Clone,LabStatusDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                Return New LabStatusDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnGetAll = MyBase.Columns("GetAll")
                Me.columnMessage = MyBase.Columns("Message")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnGetAll = New System.Data.DataColumn("GetAll", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGetAll)
                Me.columnMessage = New System.Data.DataColumn("Message", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMessage)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewLabStatusRow() As LabStatusRow
                Return CType(Me.NewRow,LabStatusRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                Return New LabStatusRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(LabStatusRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.LabStatusRowChangedEvent) Is Nothing) Then
                    RaiseEvent LabStatusRowChanged(Me, New LabStatusRowChangeEvent(CType(e.Row,LabStatusRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.LabStatusRowChangingEvent) Is Nothing) Then
                    RaiseEvent LabStatusRowChanging(Me, New LabStatusRowChangeEvent(CType(e.Row,LabStatusRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.LabStatusRowDeletedEvent) Is Nothing) Then
                    RaiseEvent LabStatusRowDeleted(Me, New LabStatusRowChangeEvent(CType(e.Row,LabStatusRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.LabStatusRowDeletingEvent) Is Nothing) Then
                    RaiseEvent LabStatusRowDeleting(Me, New LabStatusRowChangeEvent(CType(e.Row,LabStatusRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveLabStatusRow(ByVal row As LabStatusRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As dsLabReturn = New dsLabReturn
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "LabStatusDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' The same length check and byte walk decide whether xs already holds this set's
                ' schema.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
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
        Public Class LabMessagesRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' Typed row over LabMessages. The owning table is cast once in the constructor and
            ''' reused by every accessor to reach the column fields. Each getter turns the
            ''' InvalidCastException raised on a DBNull value into a StrongTypingException, so call
            ''' the matching Is...Null method before reading a column that may be empty.
            ''' </summary>
            Private tableLabMessages As LabMessagesDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableLabMessages = CType(Me.Table,LabMessagesDataTable)
            End Sub
            
            ''' <summary>
            ''' For example, after SetMessageNull, IsMessageNull returns True and reading Message
            ''' throws StrongTypingException rather than returning Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Message() As String
                Get
                    Try 
                        Return CType(Me(Me.tableLabMessages.MessageColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Message' in table 'LabMessages' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabMessages.MessageColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The setter stores the Integer, and the getter unboxes it with CType, which fails on
            ''' DBNull as described for this class. A row filled through AddLabMessagesRow holds a
            ''' number here until the column is set null.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property LabEquipmentID() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableLabMessages.LabEquipmentIDColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'LabEquipmentID' in table 'LabMessages' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabMessages.LabEquipmentIDColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Returns Date, the Visual Basic name for System.DateTime. The property name shadows
            ''' the type name only inside this class.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property DateTime() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableLabMessages.DateTimeColumn),Date)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'DateTime' in table 'LabMessages' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabMessages.DateTimeColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' String column, so Nothing cannot signal emptiness on reading; DBNull throws instead,
            ''' and IsUserNameNull is the test.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property UserName() As String
                Get
                    Try 
                        Return CType(Me(Me.tableLabMessages.UserNameColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'UserName' in table 'LabMessages' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabMessages.UserNameColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property EquipmentName() As String
                Get
                    Try 
                        Return CType(Me(Me.tableLabMessages.EquipmentNameColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'EquipmentName' in table 'LabMessages' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabMessages.EquipmentNameColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Integer column read with the same DBNull rule. A row made by NewLabMessagesRow and
            ''' never given a value here throws on reading.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property ResultsSourceID() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableLabMessages.ResultsSourceIDColumn),Integer)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'ResultsSourceID' in table 'LabMessages' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabMessages.ResultsSourceIDColumn) = value
                End Set
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property LabName() As String
                Get
                    Try 
                        Return CType(Me(Me.tableLabMessages.LabNameColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'LabName' in table 'LabMessages' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabMessages.LabNameColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Each Is...Null method asks DataRow.IsNull about the cached column. Each Set...Null
            ''' method stores Convert.DBNull, the same value a new row holds in every column of this
            ''' table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsMessageNull() As Boolean
                Return Me.IsNull(Me.tableLabMessages.MessageColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetMessageNull()
                Me(Me.tableLabMessages.MessageColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsLabEquipmentIDNull() As Boolean
                Return Me.IsNull(Me.tableLabMessages.LabEquipmentIDColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetLabEquipmentIDNull()
                Me(Me.tableLabMessages.LabEquipmentIDColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsDateTimeNull() As Boolean
                Return Me.IsNull(Me.tableLabMessages.DateTimeColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetDateTimeNull()
                Me(Me.tableLabMessages.DateTimeColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsUserNameNull() As Boolean
                Return Me.IsNull(Me.tableLabMessages.UserNameColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetUserNameNull()
                Me(Me.tableLabMessages.UserNameColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsEquipmentNameNull() As Boolean
                Return Me.IsNull(Me.tableLabMessages.EquipmentNameColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetEquipmentNameNull()
                Me(Me.tableLabMessages.EquipmentNameColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsResultsSourceIDNull() As Boolean
                Return Me.IsNull(Me.tableLabMessages.ResultsSourceIDColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetResultsSourceIDNull()
                Me(Me.tableLabMessages.ResultsSourceIDColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsLabNameNull() As Boolean
                Return Me.IsNull(Me.tableLabMessages.LabNameColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetLabNameNull()
                Me(Me.tableLabMessages.LabNameColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LabStatusRow
            Inherits System.Data.DataRow
            
            ''' <summary>
            ''' Typed row over LabStatus with the same table caching and DBNull handling as
            ''' LabMessagesRow.
            ''' </summary>
            Private tableLabStatus As LabStatusDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableLabStatus = CType(Me.Table,LabStatusDataTable)
            End Sub
            
            ''' <summary>
            ''' A row created with NewLabStatusRow and added without setting GetAll holds DBNull, so
            ''' reading GetAll then throws StrongTypingException. Test IsGetAllNull first.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property GetAll() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tableLabStatus.GetAllColumn),Boolean)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'GetAll' in table 'LabStatus' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabStatus.GetAllColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Shares its column name with the LabMessages Message column, but reads through this
            ''' table's own column field.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Message() As String
                Get
                    Try 
                        Return CType(Me(Me.tableLabStatus.MessageColumn),String)
                    Catch e As System.InvalidCastException
                        Throw New System.Data.StrongTypingException("The value for column 'Message' in table 'LabStatus' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableLabStatus.MessageColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' IsGetAllNull and SetGetAllNull are the only way to tell an unset flag from False,
            ''' since the Boolean getter cannot return an empty value.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsGetAllNull() As Boolean
                Return Me.IsNull(Me.tableLabStatus.GetAllColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetGetAllNull()
                Me(Me.tableLabStatus.GetAllColumn) = System.Convert.DBNull
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsMessageNull() As Boolean
                Return Me.IsNull(Me.tableLabStatus.MessageColumn)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetMessageNull()
                Me(Me.tableLabStatus.MessageColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LabMessagesRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' Argument passed to the typed LabMessages events. It keeps the typed row and the
            ''' DataRowAction taken from the base event, such as Add, Change or Delete, and exposes
            ''' both read-only.
            ''' </summary>
            Private eventRow As LabMessagesRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As LabMessagesRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As LabMessagesRow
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
        Public Class LabStatusRowChangeEvent
            Inherits System.EventArgs
            
            ''' <summary>
            ''' Argument passed to the typed LabStatus events. It holds the typed row and its
            ''' DataRowAction, set once in the constructor.
            ''' </summary>
            Private eventRow As LabStatusRow
            
            Private eventAction As System.Data.DataRowAction
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As LabStatusRow, ByVal action As System.Data.DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As LabStatusRow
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
