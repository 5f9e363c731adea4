Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class dsResultsTransfer
        Inherits DataSet
        
        Partial Public Class ReferenceStripsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddReferenceStripsRow(ByVal RefStripsSourceID As Integer, ByVal Density As Short, ByVal Red As Short, ByVal Green As Short, ByVal Blue As Short, ByVal LabSourceID As Integer, ByVal LabDetailsID As Integer, ByVal ProcessStep As Integer) As ReferenceStripsRow
                Dim rowReferenceStripsRow As ReferenceStripsRow = CType(Me.NewRow,ReferenceStripsRow)
                ' Values follow the column order built in InitClass, with id first. Nothing in the
                ' id slot leaves the AutoIncrement value in place. Reordering columns in InitClass
                ' without changing this array puts values into the wrong columns.
                Dim columnValuesArray() As Object = New Object() {Nothing, RefStripsSourceID, Density, Red, Green, Blue, LabSourceID, LabDetailsID, ProcessStep}
                rowReferenceStripsRow.ItemArray = columnValuesArray
                ' Rows.Add checks the constraints; a duplicate id raises ConstraintException.
                Me.Rows.Add(rowReferenceStripsRow)
                Return rowReferenceStripsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As ReferenceStripsRow
                ' Rows.Find needs a primary key, which Constraint1 provides. It returns Nothing
                ' when no row has that id.
                Return CType(Me.Rows.Find(New Object() {id}),ReferenceStripsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' The Rows collection still holds rows marked Deleted until AcceptChanges. Reading
                ' fields of such a row throws DeletedRowInaccessibleException.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                ' MyBase.Clone builds the copy through CreateInstance, so the cast to the typed
                ' class holds.
                Dim cln As ReferenceStripsDataTable = CType(MyBase.Clone,ReferenceStripsDataTable)
                ' This rebinds the column fields by name to the columns the clone actually holds.
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                ' Clone and Copy use this, so they yield this typed class rather than a plain
                ' DataTable.
                Return New ReferenceStripsDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' Columns are looked up by name, and a name missing from the table leaves the
                ' field Nothing. These strings must match the names used in InitClass.
                Me.columnid = MyBase.Columns("id")
                Me.columnRefStripsSourceID = MyBase.Columns("RefStripsSourceID")
                Me.columnDensity = MyBase.Columns("Density")
                Me.columnRed = MyBase.Columns("Red")
                Me.columnGreen = MyBase.Columns("Green")
                Me.columnBlue = MyBase.Columns("Blue")
                Me.columnLabSourceID = MyBase.Columns("LabSourceID")
                Me.columnLabDetailsID = MyBase.Columns("LabDetailsID")
                Me.columnProcessStep = MyBase.Columns("ProcessStep")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' Columns are added in the order AddReferenceStripsRow fills them.
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnRefStripsSourceID = New DataColumn("RefStripsSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRefStripsSourceID)
                ' Density and the colour channels are Short, so each holds -32768 to 32767.
                Me.columnDensity = New DataColumn("Density", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDensity)
                Me.columnRed = New DataColumn("Red", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRed)
                Me.columnGreen = New DataColumn("Green", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGreen)
                Me.columnBlue = New DataColumn("Blue", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnBlue)
                Me.columnLabSourceID = New DataColumn("LabSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabSourceID)
                Me.columnLabDetailsID = New DataColumn("LabDetailsID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabDetailsID)
                Me.columnProcessStep = New DataColumn("ProcessStep", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProcessStep)
                ' Passing true makes id the primary key, which FindByid relies on.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                ' With the default seed 0 and step 1, added rows get ids 0, 1, 2 and so on.
                ' ReadOnly blocks changing an id once the row is in the table.
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' Density, Red, Green and Blue stay nullable. A row built with
                ' NewReferenceStripsRow and added without these IDs or ProcessStep throws
                ' NoNullAllowedException.
                Me.columnRefStripsSourceID.AllowDBNull = false
                Me.columnLabSourceID.AllowDBNull = false
                Me.columnLabDetailsID.AllowDBNull = false
                Me.columnProcessStep.AllowDBNull = false
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewReferenceStripsRow() As ReferenceStripsRow
                ' The returned row is detached and joins the table only when added to Rows.
                ' Constraints are not checked until then.
                Return CType(Me.NewRow,ReferenceStripsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' NewRow calls this, so every row this table creates is a ReferenceStripsRow. The
                ' casts in NewReferenceStripsRow and in the event overrides depend on it.
                Return New ReferenceStripsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ReferenceStripsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' The base call runs first, so plain RowChanged handlers fire before the typed
                ' event. The typed event arguments are built only when a handler is attached.
                MyBase.OnRowChanged(e)
                If (Not (Me.ReferenceStripsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ReferenceStripsRowChanged(Me, New ReferenceStripsRowChangeEvent(CType(e.Row,ReferenceStripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                ' This follows the same order as OnRowChanged. An exception thrown by a handler
                ' propagates to the code making the change.
                MyBase.OnRowChanging(e)
                If (Not (Me.ReferenceStripsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ReferenceStripsRowChanging(Me, New ReferenceStripsRowChangeEvent(CType(e.Row,ReferenceStripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ReferenceStripsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ReferenceStripsRowDeleted(Me, New ReferenceStripsRowChangeEvent(CType(e.Row,ReferenceStripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                ' e.Row can still be read here. By OnRowDeleted the row is already marked Deleted.
                MyBase.OnRowDeleting(e)
                If (Not (Me.ReferenceStripsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ReferenceStripsRowDeleting(Me, New ReferenceStripsRowChangeEvent(CType(e.Row,ReferenceStripsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveReferenceStripsRow(ByVal row As ReferenceStripsRow)
                ' Rows.Remove deletes and accepts in one step. The row leaves the table with no
                ' Deleted state for a diffgram to carry.
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' XmlSerializer calls this through XmlSchemaProviderAttribute to get the schema for
            ''' this table type. It returns a complex type and adds the whole DataSet schema to xs
            ''' unless an equal copy is already there.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As dsResultsTransfer = New dsResultsTransfer
                ' any1 admits zero or more elements from the XML Schema namespace.
                ' Decimal.MaxValue stands for an unbounded count.
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                ' any2 demands at least one element in the diffgram namespace, the form in which
                ' DataSet contents are written.
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                ' These fixed attributes tie the published type to this DataSet's namespace and to
                ' the table class name. Renaming the class does not update the literal string.
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "ReferenceStripsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Each schema already registered under the same target namespace is written out
                ' and compared with this DataSet's schema before xs.Add runs. A schema that
                ' compares equal is not added a second time when several tables ask for it.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' SetLength(0) empties the bytes left by the previous candidate.
                            ' Without it, the next schema would be appended and the lengths would
                            ' never match.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' A candidate of a different byte length is skipped without a byte
                            ' comparison.
                            If (s1.Length = s2.Length) Then
                                ' Both positions go back to 0 because Write left each stream at
                                ' its end.
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' This walks both streams in step and stops at the first differing
                                ' byte or when s1 is exhausted. The lengths are equal, so s2
                                ' cannot run out first.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 counts as a match, and the type is
                                ' returned without adding dsSchema. The Finally block still closes
                                ' both streams.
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
                ' This is reached when xs has no schema in this namespace or no candidate compared
                ' equal.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class RefOffsetsSourceDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            Private columnid As DataColumn
            
            Private columnDateTime As DataColumn
            
            Private columnControlStripID As DataColumn
            
            Private columnVariantID As DataColumn
            
            Private columnCode As DataColumn
            
            Private columnLabSourceID As DataColumn
            
            Private columnLabDetailsID As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                ' EndInit completes whatever column and constraint setup BeginInit deferred while
                ' InitClass ran.
                Me.TableName = "RefOffsetsSource"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Only settings that differ from the owning DataSet are copied, so settings still
            ''' inherited from the DataSet stay inherited. table.DataSet is read without a check, so
            ''' a table that belongs to no DataSet throws NullReferenceException here.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their ToString names, not by reference.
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
            ''' The base constructor restores the columns from the serialized data, so only InitVars
            ''' runs to bind the fields. InitClass here would try to add the same columns again.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DateTimeColumn() As DataColumn
                Get
                    Return Me.columnDateTime
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ControlStripIDColumn() As DataColumn
                Get
                    Return Me.columnControlStripID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VariantIDColumn() As DataColumn
                Get
                    Return Me.columnVariantID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CodeColumn() As DataColumn
                Get
                    Return Me.columnCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabSourceIDColumn() As DataColumn
                Get
                    Return Me.columnLabSourceID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabDetailsIDColumn() As DataColumn
                Get
                    Return Me.columnLabDetailsID
                End Get
            End Property
            
            ''' <summary>
            ''' Browsable(false) keeps Count out of designer property grids.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' The count includes rows marked Deleted that have not been accepted.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As RefOffsetsSourceRow
                Get
                    ' An index outside 0 to Count - 1 throws IndexOutOfRangeException.
                    Return CType(Me.Rows(index),RefOffsetsSourceRow)
                End Get
            End Property
            
            Public Event RefOffsetsSourceRowChanging As RefOffsetsSourceRowChangeEventHandler
            
            Public Event RefOffsetsSourceRowChanged As RefOffsetsSourceRowChangeEventHandler
            
            Public Event RefOffsetsSourceRowDeleting As RefOffsetsSourceRowChangeEventHandler
            
            Public Event RefOffsetsSourceRowDeleted As RefOffsetsSourceRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddRefOffsetsSourceRow(ByVal row As RefOffsetsSourceRow)
                ' The row must come from this table's NewRefOffsetsSourceRow. A row that already
                ' belongs to a table throws ArgumentException.
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddRefOffsetsSourceRow(ByVal DateTime As Date, ByVal ControlStripID As Integer, ByVal VariantID As Integer, ByVal Code As String, ByVal LabSourceID As Integer, ByVal LabDetailsID As Integer) As RefOffsetsSourceRow
                Dim rowRefOffsetsSourceRow As RefOffsetsSourceRow = CType(Me.NewRow,RefOffsetsSourceRow)
                ' The same column-order rule applies: id first, then DateTime, ControlStripID,
                ' VariantID, Code, LabSourceID, LabDetailsID.
                Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, ControlStripID, VariantID, Code, LabSourceID, LabDetailsID}
                ' A Code longer than 50 characters throws ArgumentException here. A Code of
                ' Nothing leaves the column null, and Rows.Add then throws NoNullAllowedException.
                rowRefOffsetsSourceRow.ItemArray = columnValuesArray
                ' A LabSourceID already present in the table throws ConstraintException, and the
                ' row is not added.
                Me.Rows.Add(rowRefOffsetsSourceRow)
                Return rowRefOffsetsSourceRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As RefOffsetsSourceRow
                Return CType(Me.Rows.Find(New Object() {id}),RefOffsetsSourceRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As RefOffsetsSourceDataTable = CType(MyBase.Clone,RefOffsetsSourceDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New RefOffsetsSourceDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
                Me.columnDateTime = MyBase.Columns("DateTime")
                Me.columnControlStripID = MyBase.Columns("ControlStripID")
                Me.columnVariantID = MyBase.Columns("VariantID")
                Me.columnCode = MyBase.Columns("Code")
                Me.columnLabSourceID = MyBase.Columns("LabSourceID")
                Me.columnLabDetailsID = MyBase.Columns("LabDetailsID")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnDateTime = New DataColumn("DateTime", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDateTime)
                Me.columnControlStripID = New DataColumn("ControlStripID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnControlStripID)
                Me.columnVariantID = New DataColumn("VariantID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVariantID)
                Me.columnCode = New DataColumn("Code", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCode)
                Me.columnLabSourceID = New DataColumn("LabSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabSourceID)
                Me.columnLabDetailsID = New DataColumn("LabDetailsID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabDetailsID)
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                ' Passing false makes LabSourceID unique without being the key. At most one
                ' RefOffsetsSource row may carry a given LabSourceID, and a second one throws
                ' ConstraintException on add or edit.
                Me.Constraints.Add(New UniqueConstraint("Constraint2", New DataColumn() {Me.columnLabSourceID}, false))
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' DateTime, ControlStripID, Code and both lab IDs are required. VariantID is the
                ' only nullable data column.
                Me.columnDateTime.AllowDBNull = false
                Me.columnControlStripID.AllowDBNull = false
                Me.columnCode.AllowDBNull = false
                ' Code holds at most 50 characters, and a longer value throws ArgumentException
                ' when assigned.
                Me.columnCode.MaxLength = 50
                Me.columnLabSourceID.AllowDBNull = false
                Me.columnLabSourceID.Unique = true
                Me.columnLabDetailsID.AllowDBNull = false
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewRefOffsetsSourceRow() As RefOffsetsSourceRow
                Return CType(Me.NewRow,RefOffsetsSourceRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New RefOffsetsSourceRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(RefOffsetsSourceRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.RefOffsetsSourceRowChangedEvent) Is Nothing) Then
                    RaiseEvent RefOffsetsSourceRowChanged(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.RefOffsetsSourceRowChangingEvent) Is Nothing) Then
                    RaiseEvent RefOffsetsSourceRowChanging(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.RefOffsetsSourceRowDeletedEvent) Is Nothing) Then
                    RaiseEvent RefOffsetsSourceRowDeleted(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.RefOffsetsSourceRowDeletingEvent) Is Nothing) Then
                    RaiseEvent RefOffsetsSourceRowDeleting(Me, New RefOffsetsSourceRowChangeEvent(CType(e.Row,RefOffsetsSourceRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveRefOffsetsSourceRow(ByVal row As RefOffsetsSourceRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As dsResultsTransfer = New dsResultsTransfer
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
                attribute2.FixedValue = "RefOffsetsSourceDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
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
        <System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Partial Public Class ReferenceOffsetsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            Private columnid As DataColumn
            
            Private columnRefOffsetsSourceID As DataColumn
            
            Private columnRed As DataColumn
            
            Private columnGreen As DataColumn
            
            Private columnBlue As DataColumn
            
            Private columnLabSourceID As DataColumn
            
            Private columnLabDetailsID As DataColumn
            
            Private columnDensity As DataColumn
            
            Private columnProcessStep As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "ReferenceOffsets"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public Event ReferenceOffsetsRowChanging As ReferenceOffsetsRowChangeEventHandler
            
            Public Event ReferenceOffsetsRowChanged As ReferenceOffsetsRowChangeEventHandler
            
            Public Event ReferenceOffsetsRowDeleting As ReferenceOffsetsRowChangeEventHandler
            
            Public Event ReferenceOffsetsRowDeleted As ReferenceOffsetsRowChangeEventHandler
            
        End Class
        
    End Class
    
End Namespace
