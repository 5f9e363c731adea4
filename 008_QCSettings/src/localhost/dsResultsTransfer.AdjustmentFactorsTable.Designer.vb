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
        
        Partial Public Class AdjustmentSourceDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Rows.Remove deletes the row and accepts that change at once, so it will not show up
            ''' as a pending deletion when changes are collected for transfer.
            ''' </summary>
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveAdjustmentSourceRow(ByVal row As AdjustmentSourceRow)
                Me.Rows.Remove(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                ' Supplies the XML schema type for this table when it crosses a web service
                ' boundary. The full dataset schema is added to the set only once, whichever table
                ' asks first.
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As dsResultsTransfer = New dsResultsTransfer
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Optional, unbounded inline XSD elements come first, so a table sent with its
                ' schema still validates.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' The diffgram section is required, since a serialized DataTable carries its rows
                ' and row states in that format.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                ' Fixed to the dataset's namespace so the table type is tied to this dataset's
                ' schema.
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "AdjustmentSourceDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Another table of this dataset may already have registered the same target
                ' namespace. Adding an identical schema a second time would duplicate its type
                ' definitions in the set.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        ' Each schema already registered under the namespace is written out and
                        ' compared byte for byte with this dataset's schema. A differing schema
                        ' under the same namespace does not count as a match.
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Truncated before each write so bytes from a longer earlier schema
                            ' cannot remain at the end.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Different lengths cannot be equal, so the byte scan runs only when
                            ' the lengths match.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Stops at the first differing byte. Position reaches Length only
                                ' when every byte has matched.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' An identical schema is already present, so the type is returned
                                ' without adding anything to the set.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' Both streams are closed on every path, including the early return above.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Reached when the namespace is absent or no registered schema matches byte for
                ' byte.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Serializable(),  _
         XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class AdjustmentFactorsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached column references. They are bound by InitClass for a new table and by
            ''' InitVars for cloned or deserialized tables.
            ''' </summary>
            Private columnid As DataColumn
            
            Private columnAdjustmentSourceID As DataColumn
            
            Private columnDensity As DataColumn
            
            Private columnRed As DataColumn
            
            Private columnGreen As DataColumn
            
            Private columnBlue As DataColumn
            
            Private columnLabDetailsID As DataColumn
            
            Private columnLabSourceID As DataColumn
            
            Private columnProcessStep As DataColumn
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "AdjustmentFactors"
                ' BeginInit and EndInit bracket the column and constraint setup so the table is
                ' configured as one batch.
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Only settings that differ from the owning dataset are copied, so the rest keep
                ' following the dataset. This constructor needs table.DataSet to be set.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their names rather than by reference.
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
                ' The base class rebuilds the columns from the serialized data, so InitClass is
                ' not run again. InitVars only re-binds the cached fields by name.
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
            Public ReadOnly Property AdjustmentSourceIDColumn() As DataColumn
                Get
                    Return Me.columnAdjustmentSourceID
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
            
            ''' <summary>
            ''' Hidden from property grids. It is the same value as Rows.Count.
            ''' </summary>
            <DebuggerNonUserCodeAttribute(),  _
             Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As AdjustmentFactorsRow
                Get
                    ' The cast always succeeds because NewRowFromBuilder creates only
                    ' AdjustmentFactorsRow instances.
                    Return CType(Me.Rows(index),AdjustmentFactorsRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed wrappers over the base row events. They are raised after the base handlers
            ''' have run.
            ''' </summary>
            Public Event AdjustmentFactorsRowChanging As AdjustmentFactorsRowChangeEventHandler
            
            Public Event AdjustmentFactorsRowChanged As AdjustmentFactorsRowChangeEventHandler
            
            Public Event AdjustmentFactorsRowDeleting As AdjustmentFactorsRowChangeEventHandler
            
            Public Event AdjustmentFactorsRowDeleted As AdjustmentFactorsRowChangeEventHandler
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddAdjustmentFactorsRow(ByVal row As AdjustmentFactorsRow)
                Me.Rows.Add(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddAdjustmentFactorsRow(ByVal parentAdjustmentSourceRowByFK_AdjustmentFactors_AdjustmentSource As AdjustmentSourceRow, ByVal Density As Short, ByVal Red As Short, ByVal Green As Short, ByVal Blue As Short, ByVal LabDetailsID As Integer, ByVal LabSourceID As Integer, ByVal ProcessStep As Short) As AdjustmentFactorsRow
                ' The row comes from NewRow, so it is an AdjustmentFactorsRow with this table's
                ' schema.
                Dim rowAdjustmentFactorsRow As AdjustmentFactorsRow = CType(Me.NewRow,AdjustmentFactorsRow)
                ' Values must follow the column order in InitClass. A Nothing for id lets the
                ' auto-increment assign it.
                Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Density, Red, Green, Blue, LabDetailsID, LabSourceID, ProcessStep}
                ' The foreign key is taken from column 0 of the parent row. When no parent is
                ' given, AdjustmentSourceID is left null, and the Add below rejects the row
                ' because that column does not allow nulls.
                If (Not (parentAdjustmentSourceRowByFK_AdjustmentFactors_AdjustmentSource) Is Nothing) Then
                    columnValuesArray(1) = parentAdjustmentSourceRowByFK_AdjustmentFactors_AdjustmentSource(0)
                End If
                rowAdjustmentFactorsRow.ItemArray = columnValuesArray
                ' Constraint and null checks run here, so a rejected row is never returned to the
                ' caller.
                Me.Rows.Add(rowAdjustmentFactorsRow)
                Return rowAdjustmentFactorsRow
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As AdjustmentFactorsRow
                ' Relies on the primary key set up by Constraint1 and returns Nothing when no row
                ' has this id.
                Return CType(Me.Rows.Find(New Object() {id}),AdjustmentFactorsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                ' The base Clone creates the copy through CreateInstance. Its columns are new
                ' objects, so the cached fields must be re-bound.
                Dim cln As AdjustmentFactorsDataTable = CType(MyBase.Clone,AdjustmentFactorsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                ' Must return this typed class so that Clone and the base copy methods can cast
                ' the result back.
                Return New AdjustmentFactorsDataTable
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' Names must match those in InitClass exactly. A mismatch leaves the field Nothing
                ' and breaks the typed accessors.
                Me.columnid = MyBase.Columns("id")
                Me.columnAdjustmentSourceID = MyBase.Columns("AdjustmentSourceID")
                Me.columnDensity = MyBase.Columns("Density")
                Me.columnRed = MyBase.Columns("Red")
                Me.columnGreen = MyBase.Columns("Green")
                Me.columnBlue = MyBase.Columns("Blue")
                Me.columnLabDetailsID = MyBase.Columns("LabDetailsID")
                Me.columnLabSourceID = MyBase.Columns("LabSourceID")
                Me.columnProcessStep = MyBase.Columns("ProcessStep")
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' Column order here fixes the positions used by ItemArray in
                ' AddAdjustmentFactorsRow.
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnAdjustmentSourceID = New DataColumn("AdjustmentSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAdjustmentSourceID)
                ' Density and the three colour factors are 16-bit values and may be null. The
                ' range is -32768 to 32767.
                Me.columnDensity = New DataColumn("Density", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDensity)
                Me.columnRed = New DataColumn("Red", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRed)
                Me.columnGreen = New DataColumn("Green", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGreen)
                Me.columnBlue = New DataColumn("Blue", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnBlue)
                Me.columnLabDetailsID = New DataColumn("LabDetailsID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabDetailsID)
                Me.columnLabSourceID = New DataColumn("LabSourceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabSourceID)
                Me.columnProcessStep = New DataColumn("ProcessStep", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProcessStep)
                ' The True flag makes id the primary key, which FindByid and Rows.Find depend on.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                Me.columnid.AutoIncrement = true
                ' Ids assigned on this side count downward, giving -1, -2, -3, and so on. They
                ' never collide with each other or with any non-negative id in the table.
                Me.columnid.AutoIncrementSeed = -1
                Me.columnid.AutoIncrementStep = -1
                Me.columnid.AllowDBNull = false
                ' Read-only once assigned, so an id cannot be changed after the row exists.
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
                ' These columns must be filled before a row is added. Density and the colour
                ' factors have no such rule.
                Me.columnAdjustmentSourceID.AllowDBNull = false
                Me.columnLabDetailsID.AllowDBNull = false
                Me.columnLabSourceID.AllowDBNull = false
                Me.columnProcessStep.AllowDBNull = false
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function NewAdjustmentFactorsRow() As AdjustmentFactorsRow
                Return CType(Me.NewRow,AdjustmentFactorsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New AdjustmentFactorsRow(builder)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(AdjustmentFactorsRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' Base handlers run first. The typed event is raised only when a subscriber
                ' exists, which avoids building the event arguments otherwise.
                MyBase.OnRowChanged(e)
                If (Not (Me.AdjustmentFactorsRowChangedEvent) Is Nothing) Then
                    ' The cast holds because every row in this table is an AdjustmentFactorsRow.
                    RaiseEvent AdjustmentFactorsRowChanged(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                ' Handlers can still throw here to cancel the pending change before it is applied.
                MyBase.OnRowChanging(e)
                If (Not (Me.AdjustmentFactorsRowChangingEvent) Is Nothing) Then
                    RaiseEvent AdjustmentFactorsRowChanging(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.AdjustmentFactorsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent AdjustmentFactorsRowDeleted(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                ' The row is still readable here, which is no longer true once the deletion has
                ' completed.
                MyBase.OnRowDeleting(e)
                If (Not (Me.AdjustmentFactorsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent AdjustmentFactorsRowDeleting(Me, New AdjustmentFactorsRowChangeEvent(CType(e.Row,AdjustmentFactorsRow), e.Action))
                End If
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveAdjustmentFactorsRow(ByVal row As AdjustmentFactorsRow)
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
                attribute2.FixedValue = "AdjustmentFactorsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Prevents a second copy of the dataset schema when a sibling table has already
                ' registered it.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Cleared per candidate so that leftover bytes cannot skew the
                            ' comparison.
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
                ' Added only when no byte-identical schema is already registered.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Serializable(),  _
         XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Partial Public Class equipmentDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            Private columnLabID As DataColumn
            
            Private columnEquipmentID As DataColumn
            
            Private columnName As DataColumn
            
            Private columnModel As DataColumn
            
            Private columnProcess As DataColumn
            
            Private columnType As DataColumn
            
            Private columnMasterID As DataColumn
            
            Private columnid As DataColumn
            
            Private columnLabDetailsID As DataColumn
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                ' Table name used in serialization and for lookups in the dataset. It must match
                ' the name the service expects.
                Me.TableName = "equipment"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Only settings that differ from the dataset are copied, and the owning dataset
                ' must be set.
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
                ' Columns come from the serialized data, so only the cached fields are re-bound.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabIDColumn() As DataColumn
                Get
                    Return Me.columnLabID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EquipmentIDColumn() As DataColumn
                Get
                    Return Me.columnEquipmentID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property NameColumn() As DataColumn
                Get
                    Return Me.columnName
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ModelColumn() As DataColumn
                Get
                    Return Me.columnModel
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property ProcessColumn() As DataColumn
                Get
                    Return Me.columnProcess
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property TypeColumn() As DataColumn
                Get
                    Return Me.columnType
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property MasterIDColumn() As DataColumn
                Get
                    Return Me.columnMasterID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property LabDetailsIDColumn() As DataColumn
                Get
                    Return Me.columnLabDetailsID
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute(),  _
             Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As equipmentRow
                Get
                    ' The cast holds because rows here are created as equipmentRow.
                    Return CType(Me.Rows(index),equipmentRow)
                End Get
            End Property
            
            Public Event equipmentRowChanging As equipmentRowChangeEventHandler
            
            Public Event equipmentRowChanged As equipmentRowChangeEventHandler
            
            Public Event equipmentRowDeleting As equipmentRowChangeEventHandler
            
            Public Event equipmentRowDeleted As equipmentRowChangeEventHandler
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddequipmentRow(ByVal row As equipmentRow)
                Me.Rows.Add(row)
            End Sub
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddequipmentRow(ByVal LabID As String, ByVal EquipmentID As Short, ByVal Name As String, ByVal Model As String, ByVal Process As String, ByVal Type As String, ByVal MasterID As Short, ByVal LabDetailsID As Integer) As equipmentRow
                Dim rowequipmentRow As equipmentRow = CType(Me.NewRow,equipmentRow)
                ' Position 7 is the id column and is left as Nothing. The array must match the
                ' table's column order: LabID, EquipmentID, Name, Model, Process, Type, MasterID,
                ' id, LabDetailsID.
                Dim columnValuesArray() As Object = New Object() {LabID, EquipmentID, Name, Model, Process, Type, MasterID, Nothing, LabDetailsID}
                rowequipmentRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowequipmentRow)
                Return rowequipmentRow
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Function FindByid(ByVal id As Integer) As equipmentRow
                ' Requires id to be the primary key and returns Nothing when no row matches.
                Return CType(Me.Rows.Find(New Object() {id}),equipmentRow)
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                ' Cloned columns are new objects, so InitVars must re-bind the cached references.
                Dim cln As equipmentDataTable = CType(MyBase.Clone,equipmentDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New equipmentDataTable
            End Function
            
        End Class
        
    End Class
    
End Namespace
