Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class dsResultsTransfer
        Inherits DataSet
        
        Partial Public Class ResultsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            <DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnid)
                Me.columnResultsSourceID = New DataColumn("ResultsSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnResultsSourceID)
                Me.columnRDensity = New DataColumn("RDensity", GetType(Short), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnRDensity)
                Me.columnRRed = New DataColumn("RRed", GetType(Short), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnRRed)
                Me.columnRGreen = New DataColumn("RGreen", GetType(Short), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnRGreen)
                Me.columnRBlue = New DataColumn("RBlue", GetType(Short), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnRBlue)
                Me.columnLabDetailsID = New DataColumn("LabDetailsID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnLabDetailsID)
                Me.columnLabSourceID = New DataColumn("LabSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnLabSourceID)
                Me.columnProcessStep = New DataColumn("ProcessStep", GetType(Short), Nothing, System.Data.MappingType.Element)
                Columns.Add(Me.columnProcessStep)
                ' The final True makes id the primary key of Results as well.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' The source, lab and process-step links are required. The R* readings may be
                ' DBNull.
                Me.columnResultsSourceID.AllowDBNull = false
                Me.columnLabDetailsID.AllowDBNull = false
                Me.columnLabSourceID.AllowDBNull = false
                Me.columnProcessStep.AllowDBNull = false
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function NewResultsRow() As ResultsRow
                Return CType(Me.NewRow,ResultsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New ResultsRow(builder)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ResultsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.ResultsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ResultsRowChanged(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ResultsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ResultsRowChanging(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ResultsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ResultsRowDeleted(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ResultsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ResultsRowDeleting(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveResultsRow(ByVal row As ResultsRow)
                ' Rows.Remove drops the row immediately, so it is not reported as a deletion.
                Me.Rows.Remove(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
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
                attribute2.FixedValue = "ResultsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' A schema with this target namespace may already be in the set, for example when
                ' several tables of this dataset are exported together. Each one with the same
                ' namespace is written to a stream and compared byte for byte with the dataset's
                ' own schema, so an identical copy is not added twice.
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
        Partial Public Class CalculationsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            Private columnid As DataColumn
            
            Private columnResultsSourceID As DataColumn
            
            Private columnCDensity As DataColumn
            
            Private columnCRed As DataColumn
            
            Private columnCGreen As DataColumn
            
            Private columnCBlue As DataColumn
            
            Private columnDDensity As DataColumn
            
            Private columnDRed As DataColumn
            
            Private columnDGreen As DataColumn
            
            Private columnDBlue As DataColumn
            
            Private columnLabDetailsID As DataColumn
            
            Private columnLabSourceID As DataColumn
            
            Private columnProcessStep As DataColumn
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "Calculations"
                ' BeginInit/EndInit bracket the column and constraint setup so it is completed as
                ' one step once InitClass returns.
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' This table must belong to a DataSet. If it does not, table.DataSet is Nothing
                ' and these comparisons fail.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by culture name, not by object reference.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                ' After deserialization the columns already exist, so InitClass is not run.
                ' InitVars only rebinds the typed fields to them by name.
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
            Public ReadOnly Property ResultsSourceIDColumn() As DataColumn
                Get
                    Return Me.columnResultsSourceID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CDensityColumn() As DataColumn
                Get
                    Return Me.columnCDensity
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CRedColumn() As DataColumn
                Get
                    Return Me.columnCRed
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CGreenColumn() As DataColumn
                Get
                    Return Me.columnCGreen
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CBlueColumn() As DataColumn
                Get
                    Return Me.columnCBlue
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DDensityColumn() As DataColumn
                Get
                    Return Me.columnDDensity
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DRedColumn() As DataColumn
                Get
                    Return Me.columnDRed
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DGreenColumn() As DataColumn
                Get
                    Return Me.columnDGreen
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property DBlueColumn() As DataColumn
                Get
                    Return Me.columnDBlue
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabDetailsIDColumn() As DataColumn
                Get
                    Return Me.columnLabDetailsID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabSourceIDColumn() As DataColumn
                Get
                    Return Me.columnLabSourceID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ProcessStepColumn() As DataColumn
                Get
                    Return Me.columnProcessStep
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As CalculationsRow
                Get
                    ' Throws for an index outside 0..Count-1. Rows of a foreign type would fail
                    ' the cast.
                    Return CType(Me.Rows(index),CalculationsRow)
                End Get
            End Property
            
            Public Event CalculationsRowChanging As CalculationsRowChangeEventHandler
            
            Public Event CalculationsRowChanged As CalculationsRowChangeEventHandler
            
            Public Event CalculationsRowDeleting As CalculationsRowChangeEventHandler
            
            Public Event CalculationsRowDeleted As CalculationsRowChangeEventHandler
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddCalculationsRow(ByVal row As CalculationsRow)
                ' The row must come from NewCalculationsRow on this table and must not already be
                ' in a table. Its required columns must be set before this call.
                Me.Rows.Add(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddCalculationsRow(ByVal parentResultsSourceRowByFK_Calculations_ResultsSource As ResultsSourceRow, ByVal CDensity As Short, ByVal CRed As Short, ByVal CGreen As Short, ByVal CBlue As Short, ByVal DDensity As Short, ByVal DRed As Short, ByVal DGreen As Short, ByVal DBlue As Short, ByVal LabDetailsID As Integer, ByVal LabSourceID As Integer, ByVal ProcessStep As Short) As CalculationsRow
                Dim rowCalculationsRow As CalculationsRow = CType(Me.NewRow,CalculationsRow)
                ' The array positions must match the column order in InitClass: 0 id, 1
                ' ResultsSourceID, 2–5 CDensity..CBlue, 6–9 DDensity..DBlue, 10 LabDetailsID, 11
                ' LabSourceID, 12 ProcessStep. Reordering columns without updating this array puts
                ' values into the wrong columns.
                Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, CDensity, CRed, CGreen, CBlue, DDensity, DRed, DGreen, DBlue, LabDetailsID, LabSourceID, ProcessStep}
                ' With no parent row, ResultsSourceID is left unset. That column does not allow
                ' DBNull, so the row is refused when it is added.
                If (Not (parentResultsSourceRowByFK_Calculations_ResultsSource) Is Nothing) Then
                    ' The key is taken from column 0 of the parent ResultsSource row.
                    columnValuesArray(1) = parentResultsSourceRowByFK_Calculations_ResultsSource(0)
                End If
                rowCalculationsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowCalculationsRow)
                Return rowCalculationsRow
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As CalculationsRow
                ' Returns Nothing when no row has this id. The lookup uses the primary key set in
                ' InitClass.
                Return CType(Me.Rows.Find(New Object() {id}),CalculationsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' Rows includes rows marked Deleted but not yet accepted. Reading their values
                ' during enumeration throws.
                Return Me.Rows.GetEnumerator
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                ' InitVars points the typed column fields at the clone's own Columns collection,
                ' so the clone does not keep references into this table.
                Dim cln As CalculationsDataTable = CType(MyBase.Clone,CalculationsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New CalculationsDataTable
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' Columns are looked up by name. Renaming a column in InitClass without updating
                ' it here leaves the field as Nothing and breaks the typed accessors.
                Me.columnid = MyBase.Columns("id")
                Me.columnResultsSourceID = MyBase.Columns("ResultsSourceID")
                Me.columnCDensity = MyBase.Columns("CDensity")
                Me.columnCRed = MyBase.Columns("CRed")
                Me.columnCGreen = MyBase.Columns("CGreen")
                Me.columnCBlue = MyBase.Columns("CBlue")
                Me.columnDDensity = MyBase.Columns("DDensity")
                Me.columnDRed = MyBase.Columns("DRed")
                Me.columnDGreen = MyBase.Columns("DGreen")
                Me.columnDBlue = MyBase.Columns("DBlue")
                Me.columnLabDetailsID = MyBase.Columns("LabDetailsID")
                Me.columnLabSourceID = MyBase.Columns("LabSourceID")
                Me.columnProcessStep = MyBase.Columns("ProcessStep")
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnResultsSourceID = New DataColumn("ResultsSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnResultsSourceID)
                ' All measurement columns are Short, so values must fit -32768..32767. For
                ' example, 40000 is refused on assignment.
                Me.columnCDensity = New DataColumn("CDensity", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCDensity)
                Me.columnCRed = New DataColumn("CRed", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCRed)
                Me.columnCGreen = New DataColumn("CGreen", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCGreen)
                Me.columnCBlue = New DataColumn("CBlue", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCBlue)
                Me.columnDDensity = New DataColumn("DDensity", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDDensity)
                Me.columnDRed = New DataColumn("DRed", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDRed)
                Me.columnDGreen = New DataColumn("DGreen", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDGreen)
                Me.columnDBlue = New DataColumn("DBlue", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDBlue)
                Me.columnLabDetailsID = New DataColumn("LabDetailsID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabDetailsID)
                Me.columnLabSourceID = New DataColumn("LabSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabSourceID)
                Me.columnProcessStep = New DataColumn("ProcessStep", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProcessStep)
                ' The final True makes id the primary key. FindByid depends on this, because
                ' Rows.Find needs a primary key.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                ' id is generated by the table, read-only after the row is created, and unique.
                ' Callers never set it.
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' The source, lab and process-step links are required. The C* and D* measurement
                ' columns may be DBNull.
                Me.columnResultsSourceID.AllowDBNull = false
                Me.columnLabDetailsID.AllowDBNull = false
                Me.columnLabSourceID.AllowDBNull = false
                Me.columnProcessStep.AllowDBNull = false
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function NewCalculationsRow() As CalculationsRow
                ' The new row is detached. It takes part in nothing until it is passed to
                ' AddCalculationsRow.
                Return CType(Me.NewRow,CalculationsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New CalculationsRow(builder)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(CalculationsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                ' The base handler runs first. The typed event is raised only when it has
                ' subscribers, so no event args object is created otherwise.
                If (Not (Me.CalculationsRowChangedEvent) Is Nothing) Then
                    RaiseEvent CalculationsRowChanged(Me, New CalculationsRowChangeEvent(CType(e.Row,CalculationsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                ' A handler that throws here stops the change, because Changing fires before the
                ' value is committed.
                If (Not (Me.CalculationsRowChangingEvent) Is Nothing) Then
                    RaiseEvent CalculationsRowChanging(Me, New CalculationsRowChangeEvent(CType(e.Row,CalculationsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.CalculationsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent CalculationsRowDeleted(Me, New CalculationsRowChangeEvent(CType(e.Row,CalculationsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                ' Fires before the row is marked Deleted. A handler can still read the current
                ' values at this point.
                If (Not (Me.CalculationsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent CalculationsRowDeleting(Me, New CalculationsRowChangeEvent(CType(e.Row,CalculationsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveCalculationsRow(ByVal row As CalculationsRow)
                ' Rows.Remove drops the row at once rather than marking it Deleted. A removed row
                ' therefore does not appear in GetChanges and is not sent as a deletion.
                Me.Rows.Remove(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                ' A throwaway dsResultsTransfer is created here only to read its namespace and
                ' schema. No rows are involved.
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As dsResultsTransfer = New dsResultsTransfer
                ' The table's XML form is declared as any number of XML Schema elements
                ' (Decimal.MaxValue stands for unbounded), followed by at least one element in the
                ' diffgram namespace. Lax processing validates only the elements whose schema is
                ' known.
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
                attribute2.FixedValue = "CalculationsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' A schema with this target namespace may already be in the set, for example when
                ' several tables of this dataset are exported together. Each one with the same
                ' namespace is written to a stream and compared byte for byte with the dataset's
                ' own schema, so an identical copy is not added twice.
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
                                ' The loop stops at the end of s1 or after the first unequal pair
                                ' of bytes. When s1's position has reached its end, the schema
                                ' counts as already present and the set is left unchanged.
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
                ' No matching schema was found, so the dataset schema is added. The returned type
                ' refers to it through the fixed namespace and tableTypeName attributes.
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
        Partial Public Class AimsNewDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                ' The table name becomes the element name in the transferred XML. Changing it
                ' breaks the exchange with the service.
                Me.TableName = "AimsNew"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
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
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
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
            Public ReadOnly Property AimsSourceIDColumn() As DataColumn
                Get
                    Return Me.columnAimsSourceID
                End Get
            End Property
            
        End Class
        
    End Class

End Namespace
