Namespace localhost
Partial Public Class dsResultsTransfer
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReferenceOffsetsDataTable
        Inherits Global.System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' A setting is copied only when it differs from the owning DataSet, so settings that
            ' match keep following the DataSet. The table passed in must belong to a DataSet, or
            ' table.DataSet.CaseSensitive throws a NullReferenceException.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names from ToString, not by reference.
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
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefOffsetsSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefOffsetsSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GreenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BlueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBlue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LabSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLabSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LabDetailsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLabDetailsID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcessStepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcessStep
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) keeps Count out of designer property grids. The count includes rows
        ''' marked Deleted that have not yet been accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReferenceOffsetsRow
            Get
                ' An index outside 0 to Count - 1 throws IndexOutOfRangeException.
                Return CType(Me.Rows(index),ReferenceOffsetsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReferenceOffsetsRow(ByVal row As ReferenceOffsetsRow)
            ' The row must come from NewReferenceOffsetsRow on this table. A row that already
            ' belongs to a table is rejected by Rows.Add.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReferenceOffsetsRow(ByVal RefOffsetsSourceID As Integer, ByVal Red As Short, ByVal Green As Short, ByVal Blue As Short, ByVal LabSourceID As Integer, ByVal LabDetailsID As Integer, ByVal Density As Short, ByVal ProcessStep As Integer) As ReferenceOffsetsRow
            Dim rowReferenceOffsetsRow As ReferenceOffsetsRow = CType(Me.NewRow,ReferenceOffsetsRow)
            ' The leading Nothing leaves id at its auto-increment value. The remaining values must
            ' follow the column order set in InitClass, because ItemArray assigns by position.
            Dim columnValuesArray() As Object = New Object() {Nothing, RefOffsetsSourceID, Red, Green, Blue, LabSourceID, LabDetailsID, Density, ProcessStep}
            rowReferenceOffsetsRow.ItemArray = columnValuesArray
            ' Adding the row checks the unique constraint and the non-null columns, and raises the
            ' Changing and Changed events.
            Me.Rows.Add(rowReferenceOffsetsRow)
            Return rowReferenceOffsetsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Integer) As ReferenceOffsetsRow
            ' Find works only because id is the primary key (see InitClass). It returns Nothing
            ' when no row has that id.
            Return CType(Me.Rows.Find(New Object() {id}),ReferenceOffsetsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerating also yields rows in the Deleted state, so accessing their fields throws
            ' DeletedRowInaccessibleException.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema but not the typed column fields, so InitVars must
            ' run before the clone is used.
            Dim cln As ReferenceOffsetsDataTable = CType(MyBase.Clone,ReferenceOffsetsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Clone and Copy create new tables through this method, so they return this typed
            ' class rather than a plain DataTable.
            Return New ReferenceOffsetsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' These names must match those given in InitClass exactly. A mismatch leaves the field
            ' Nothing with no error.
            Me.columnid = MyBase.Columns("id")
            Me.columnRefOffsetsSourceID = MyBase.Columns("RefOffsetsSourceID")
            Me.columnRed = MyBase.Columns("Red")
            Me.columnGreen = MyBase.Columns("Green")
            Me.columnBlue = MyBase.Columns("Blue")
            Me.columnLabSourceID = MyBase.Columns("LabSourceID")
            Me.columnLabDetailsID = MyBase.Columns("LabDetailsID")
            Me.columnDensity = MyBase.Columns("Density")
            Me.columnProcessStep = MyBase.Columns("ProcessStep")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnRefOffsetsSourceID = New Global.System.Data.DataColumn("RefOffsetsSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefOffsetsSourceID)
            Me.columnRed = New Global.System.Data.DataColumn("Red", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRed)
            Me.columnGreen = New Global.System.Data.DataColumn("Green", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreen)
            Me.columnBlue = New Global.System.Data.DataColumn("Blue", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBlue)
            Me.columnLabSourceID = New Global.System.Data.DataColumn("LabSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabSourceID)
            Me.columnLabDetailsID = New Global.System.Data.DataColumn("LabDetailsID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabDetailsID)
            Me.columnDensity = New Global.System.Data.DataColumn("Density", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity)
            Me.columnProcessStep = New Global.System.Data.DataColumn("ProcessStep", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessStep)
            ' The third argument, true, makes id the primary key, which Rows.Find needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            ' With the default seed 0 and step 1, new rows get ids 0, 1, 2 and so on.
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            ' Once a row is in the table, its id cannot be assigned.
            Me.columnid.ReadOnly = true
            Me.columnid.Unique = true
            ' Rows.Add throws NoNullAllowedException if any of these four columns is still DBNull.
            ' Red, Green, Blue and Density may stay null.
            Me.columnRefOffsetsSourceID.AllowDBNull = false
            Me.columnLabSourceID.AllowDBNull = false
            Me.columnLabDetailsID.AllowDBNull = false
            Me.columnProcessStep.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReferenceOffsetsRow() As ReferenceOffsetsRow
            Return CType(Me.NewRow,ReferenceOffsetsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row the table creates goes through this method, which is why the casts to
            ' ReferenceOffsetsRow elsewhere succeed.
            Return New ReferenceOffsetsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReferenceOffsetsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs before the typed event, so handlers of the plain RowChanged
            ' event see the change first. The same order holds in the three handlers below.
            MyBase.OnRowChanged(e)
            RaiseEvent ReferenceOffsetsRowChanged(Me, New ReferenceOffsetsRowChangeEvent(CType(e.Row,ReferenceOffsetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReferenceOffsetsRowChanging(Me, New ReferenceOffsetsRowChangeEvent(CType(e.Row,ReferenceOffsetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReferenceOffsetsRowDeleted(Me, New ReferenceOffsetsRowChangeEvent(CType(e.Row,ReferenceOffsetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReferenceOffsetsRowDeleting(Me, New ReferenceOffsetsRowChangeEvent(CType(e.Row,ReferenceOffsetsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReferenceOffsetsRow(ByVal row As ReferenceOffsetsRow)
            ' Remove detaches the row at once instead of marking it Deleted. Its removal therefore
            ' does not appear as a deletion in a diffgram or in GetChanges.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XML serialization uses this method to describe the table type. It accepts any inline XSD
        ''' content followed by a required diffgram element, and adds the DataSet schema to xs if
        ''' that schema is not already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsResultsTransfer = New dsResultsTransfer
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' The inline schema may be absent or repeated without limit.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram element must appear at least once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' The attributes have fixed values, so a reader can tell which namespace and typed
            ' table the content belongs to.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReferenceOffsetsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A schema with the same target namespace may already be registered. It is compared
            ' byte for byte so the same schema is not added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate, so an earlier, longer candidate
                        ' leaves no bytes behind.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length cannot be equal, so only equal
                        ' lengths get the byte comparison.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' This loop advances while the bytes agree. Because both streams have
                            ' the same length, reaching the end of s1 means every byte matched.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' An identical schema is already present, so it is not added. The
                                ' Finally block still closes both streams.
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
            ' This is reached when no identical schema was found, including when the namespace had
            ' no schema at all.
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
    Partial Public Class AdjustmentSourceDataTable
        Inherits Global.System.Data.DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' These fields are filled by InitClass for a new table, or by InitVars when the columns
        ''' already exist.
        ''' </summary>
        Private columnid As Global.System.Data.DataColumn
        
        Private columnDateTime As Global.System.Data.DataColumn
        
        Private columnControlStripID As Global.System.Data.DataColumn
        
        Private columnAdjustName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnLabSourceID As Global.System.Data.DataColumn
        
        Private columnLabDetailsID As Global.System.Data.DataColumn
        
        Public Event AdjustmentSourceRowChanging As AdjustmentSourceRowChangeEventHandler
        
        Public Event AdjustmentSourceRowChanged As AdjustmentSourceRowChangeEventHandler
        
        Public Event AdjustmentSourceRowDeleting As AdjustmentSourceRowChangeEventHandler
        
        Public Event AdjustmentSourceRowDeleted As AdjustmentSourceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AdjustmentSource"
            ' Constraints and column settings made inside BeginInit and EndInit take effect
            ' together at EndInit.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' As in ReferenceOffsetsDataTable, settings are copied only where they differ from the
            ' owning DataSet. table.DataSet must not be Nothing.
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
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlStripIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlStripID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdjustNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LabSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLabSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LabDetailsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLabDetailsID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' The count includes rows marked Deleted that have not yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AdjustmentSourceRow
            Get
                Return CType(Me.Rows(index),AdjustmentSourceRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAdjustmentSourceRow(ByVal row As AdjustmentSourceRow)
            ' The row must come from NewAdjustmentSourceRow on this table.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAdjustmentSourceRow(ByVal DateTime As Date, ByVal ControlStripID As Integer, ByVal AdjustName As String, ByVal Description As String, ByVal LabSourceID As Integer, ByVal LabDetailsID As Integer) As AdjustmentSourceRow
            Dim rowAdjustmentSourceRow As AdjustmentSourceRow = CType(Me.NewRow,AdjustmentSourceRow)
            ' Nothing keeps the generated id. The values must follow the column order in
            ' InitClass. AdjustName or Description longer than 50 characters throws on assignment.
            Dim columnValuesArray() As Object = New Object() {Nothing, DateTime, ControlStripID, AdjustName, Description, LabSourceID, LabDetailsID}
            rowAdjustmentSourceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAdjustmentSourceRow)
            Return rowAdjustmentSourceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Integer) As AdjustmentSourceRow
            ' This returns Nothing when no row has that id. It relies on the primary key set in
            ' InitClass.
            Return CType(Me.Rows.Find(New Object() {id}),AdjustmentSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Rows in the Deleted state are included in the enumeration.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Without InitVars, the typed column fields of the clone would be Nothing.
            Dim cln As AdjustmentSourceDataTable = CType(MyBase.Clone,AdjustmentSourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' This makes Clone and Copy return this typed class.
            Return New AdjustmentSourceDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' The names must match InitClass exactly, or the field stays Nothing.
            Me.columnid = MyBase.Columns("id")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnControlStripID = MyBase.Columns("ControlStripID")
            Me.columnAdjustName = MyBase.Columns("AdjustName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLabSourceID = MyBase.Columns("LabSourceID")
            Me.columnLabDetailsID = MyBase.Columns("LabDetailsID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            Me.columnControlStripID = New Global.System.Data.DataColumn("ControlStripID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlStripID)
            Me.columnAdjustName = New Global.System.Data.DataColumn("AdjustName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLabSourceID = New Global.System.Data.DataColumn("LabSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabSourceID)
            Me.columnLabDetailsID = New Global.System.Data.DataColumn("LabDetailsID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabDetailsID)
            ' true makes id the primary key that FindByid depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            ' New rows get ids -1, -2, -3 and so on, which never coincide with zero or positive
            ' ids.
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.ReadOnly = true
            Me.columnid.Unique = true
            Me.columnDateTime.AllowDBNull = false
            Me.columnControlStripID.AllowDBNull = false
            Me.columnAdjustName.AllowDBNull = false
            ' Strings longer than 50 characters are rejected when assigned. Description may also
            ' be DBNull, but AdjustName may not.
            Me.columnAdjustName.MaxLength = 50
            Me.columnDescription.MaxLength = 50
            Me.columnLabSourceID.AllowDBNull = false
            Me.columnLabDetailsID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAdjustmentSourceRow() As AdjustmentSourceRow
            Return CType(Me.NewRow,AdjustmentSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' All rows the table creates are AdjustmentSourceRow, so the casts in Item and the
            ' event handlers hold.
            Return New AdjustmentSourceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AdjustmentSourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs before the typed event, and the same order holds in the
            ' handlers below.
            MyBase.OnRowChanged(e)
            RaiseEvent AdjustmentSourceRowChanged(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AdjustmentSourceRowChanging(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AdjustmentSourceRowDeleted(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AdjustmentSourceRowDeleting(Me, New AdjustmentSourceRowChangeEvent(CType(e.Row,AdjustmentSourceRow), e.Action))
        End Sub
        
    End Class
    
End Class
End Namespace
