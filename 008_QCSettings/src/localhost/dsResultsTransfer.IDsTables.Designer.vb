Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Schema
Imports System.Xml.Serialization

Namespace localhost
    
    Partial Public Class dsResultsTransfer
        Inherits DataSet
        
        Partial Public Class equipmentDataTable
            Inherits DataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' Columns are found by name; a name not present leaves the field Nothing, so these
                ' names must stay equal to those in InitClass.
                Me.columnLabID = MyBase.Columns("LabID")
                Me.columnEquipmentID = MyBase.Columns("EquipmentID")
                Me.columnName = MyBase.Columns("Name")
                Me.columnModel = MyBase.Columns("Model")
                Me.columnProcess = MyBase.Columns("Process")
                Me.columnType = MyBase.Columns("Type")
                Me.columnMasterID = MyBase.Columns("MasterID")
                Me.columnid = MyBase.Columns("id")
                Me.columnLabDetailsID = MyBase.Columns("LabDetailsID")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' Columns are added in this order, which is also the order of values in ItemArray.
                Me.columnLabID = New DataColumn("LabID", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabID)
                ' Short limits EquipmentID, and MasterID below, to -32768 through 32767.
                Me.columnEquipmentID = New DataColumn("EquipmentID", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEquipmentID)
                Me.columnName = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnName)
                Me.columnModel = New DataColumn("Model", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnModel)
                Me.columnProcess = New DataColumn("Process", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProcess)
                Me.columnType = New DataColumn("Type", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnType)
                Me.columnMasterID = New DataColumn("MasterID", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMasterID)
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
                Me.columnLabDetailsID = New DataColumn("LabDetailsID", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLabDetailsID)
                ' The third argument makes id the primary key as well as unique, so two rows with
                ' the same id cannot both be in the table.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, true))
                ' LabID, Name, Type and id refuse DBNull; EquipmentID, Model, Process, MasterID
                ' and LabDetailsID may be left null.
                Me.columnLabID.AllowDBNull = false
                ' A string longer than MaxLength, for example a 51-character LabID, is rejected
                ' with an exception when assigned.
                Me.columnLabID.MaxLength = 50
                Me.columnName.AllowDBNull = false
                Me.columnName.MaxLength = 30
                Me.columnModel.MaxLength = 50
                Me.columnProcess.MaxLength = 20
                Me.columnType.AllowDBNull = false
                ' Type holds at most one character.
                Me.columnType.MaxLength = 1
                ' With the default seed 0 and step 1, rows added without an id get 0, 1, 2 and so
                ' on. ReadOnly blocks changing the id once the row is in the table.
                Me.columnid.AutoIncrement = true
                Me.columnid.AllowDBNull = false
                Me.columnid.ReadOnly = true
                Me.columnid.Unique = true
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewequipmentRow() As equipmentRow
                ' The cast holds because NewRow builds rows through NewRowFromBuilder.
                Return CType(Me.NewRow,equipmentRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' Every row the table creates is built here, which is why the casts to
                ' equipmentRow elsewhere hold.
                Return New equipmentRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(equipmentRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' Base handlers run first; the typed event is raised only when a handler is
                ' attached, with the row cast to equipmentRow.
                MyBase.OnRowChanged(e)
                If (Not (Me.equipmentRowChangedEvent) Is Nothing) Then
                    RaiseEvent equipmentRowChanged(Me, New equipmentRowChangeEvent(CType(e.Row,equipmentRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                ' Handlers of the typed Changing event run after the base handlers, still before
                ' the change is committed.
                MyBase.OnRowChanging(e)
                If (Not (Me.equipmentRowChangingEvent) Is Nothing) Then
                    RaiseEvent equipmentRowChanging(Me, New equipmentRowChangeEvent(CType(e.Row,equipmentRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.equipmentRowDeletedEvent) Is Nothing) Then
                    RaiseEvent equipmentRowDeleted(Me, New equipmentRowChangeEvent(CType(e.Row,equipmentRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.equipmentRowDeletingEvent) Is Nothing) Then
                    RaiseEvent equipmentRowDeleting(Me, New equipmentRowChangeEvent(CType(e.Row,equipmentRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveequipmentRow(ByVal row As equipmentRow)
                ' Rows.Remove takes the row out at once instead of marking it Deleted, so the
                ' removal is not kept as a pending change.
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
                Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
                Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
                Dim ds As dsResultsTransfer = New dsResultsTransfer()
                Dim any1 As XmlSchemaAny = New XmlSchemaAny()
                ' Allows any number of elements from the XML Schema namespace, including none,
                ' ahead of the diffgram.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue stands for an unbounded maxOccurs.
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As XmlSchemaAny = New XmlSchemaAny()
                ' Exactly one diffgram element is required: MinOccurs is 1 and MaxOccurs keeps its
                ' default of 1.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
                attribute1.Name = "namespace"
                ' FixedValue means the attribute may only carry the dataset's namespace.
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                ' Keep this string equal to the class name when renaming the class.
                attribute2.FixedValue = "equipmentDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
                ' The dataset schema is shared by every table of dsResultsTransfer, so when the
                ' set already holds schemas for its target namespace they are compared with this
                ' one before adding, to keep the same schema from being added a second time.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Try 
                        Dim schema As XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,XmlSchema)
                            ' Cleared before each candidate so bytes of a longer earlier schema
                            ' cannot remain behind a shorter write.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Only schemas of equal written length are compared byte by byte; any
                            ' other length is passed over.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Stops at the end of s1 or at the first pair of bytes that
                                ' differ; the body is empty because each ReadByte call advances
                                ' its stream.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 is treated as a match, and the type is
                                ' returned without adding dsSchema to the set.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' Also runs when the match above returns early, so both streams are closed
                        ' on every path.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Reached when the set holds no schema for this namespace or none was taken as a
                ' match.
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
        Public Class ResultsSourceIDsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            Private columnid As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "ResultsSourceIDs"
                ' Column setup runs between BeginInit and EndInit, which defers initialization
                ' until all columns are in place.
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                ' No columns are created here, so columnid stays Nothing until InitVars is called.
                MyBase.New
                Me.TableName = table.TableName
                ' CaseSensitive, Locale and Namespace are copied only where they differ from the
                ' owning DataSet, so otherwise the dataset's values apply. table.DataSet must not
                ' be Nothing here.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their culture name string.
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
                ' The base restores columns and rows from the serialized data; InitVars then binds
                ' columnid to the restored column by name.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Counts every row in Rows, including rows marked Deleted.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As ResultsSourceIDsRow
                Get
                    ' An index outside 0 to Count - 1 throws.
                    Return CType(Me.Rows(index),ResultsSourceIDsRow)
                End Get
            End Property
            
            Public Event ResultsSourceIDsRowChanging As ResultsSourceIDsRowChangeEventHandler
            
            Public Event ResultsSourceIDsRowChanged As ResultsSourceIDsRowChangeEventHandler
            
            Public Event ResultsSourceIDsRowDeleting As ResultsSourceIDsRowChangeEventHandler
            
            Public Event ResultsSourceIDsRowDeleted As ResultsSourceIDsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddResultsSourceIDsRow(ByVal row As ResultsSourceIDsRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddResultsSourceIDsRow(ByVal id As Integer) As ResultsSourceIDsRow
                Dim rowResultsSourceIDsRow As ResultsSourceIDsRow = CType(Me.NewRow,ResultsSourceIDsRow)
                ' Values are matched to columns by position; the single value goes to id.
                Dim columnValuesArray() As Object = New Object() {id}
                rowResultsSourceIDsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowResultsSourceIDsRow)
                Return rowResultsSourceIDsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' Items come back as Object; each is a ResultsSourceIDsRow built by
                ' NewRowFromBuilder.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                ' InitVars rebinds columnid by name to the column the clone holds.
                Dim cln As ResultsSourceIDsDataTable = CType(MyBase.Clone,ResultsSourceIDsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New ResultsSourceIDsDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnid = MyBase.Columns("id")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                ' Unlike id in the equipment table, this id has no unique constraint and allows
                ' DBNull, so the same id may be added more than once.
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewResultsSourceIDsRow() As ResultsSourceIDsRow
                Return CType(Me.NewRow,ResultsSourceIDsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' Every row the table creates is built here, which is why the casts to
                ' ResultsSourceIDsRow elsewhere hold.
                Return New ResultsSourceIDsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(ResultsSourceIDsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.ResultsSourceIDsRowChangedEvent) Is Nothing) Then
                    RaiseEvent ResultsSourceIDsRowChanged(Me, New ResultsSourceIDsRowChangeEvent(CType(e.Row,ResultsSourceIDsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.ResultsSourceIDsRowChangingEvent) Is Nothing) Then
                    RaiseEvent ResultsSourceIDsRowChanging(Me, New ResultsSourceIDsRowChangeEvent(CType(e.Row,ResultsSourceIDsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.ResultsSourceIDsRowDeletedEvent) Is Nothing) Then
                    RaiseEvent ResultsSourceIDsRowDeleted(Me, New ResultsSourceIDsRowChangeEvent(CType(e.Row,ResultsSourceIDsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.ResultsSourceIDsRowDeletingEvent) Is Nothing) Then
                    RaiseEvent ResultsSourceIDsRowDeleting(Me, New ResultsSourceIDsRowChangeEvent(CType(e.Row,ResultsSourceIDsRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveResultsSourceIDsRow(ByVal row As ResultsSourceIDsRow)
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
                Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
                Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
                Dim ds As dsResultsTransfer = New dsResultsTransfer()
                Dim any1 As XmlSchemaAny = New XmlSchemaAny()
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As XmlSchemaAny = New XmlSchemaAny()
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "ResultsSourceIDsDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Try 
                        Dim schema As XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,XmlSchema)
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
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Partial Public Class AimsSourceIDsDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            Private columnid As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "AimsSourceIDs"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                ' No columns are created here, so columnid stays Nothing until InitVars is called.
                MyBase.New
                Me.TableName = table.TableName
                ' As in ResultsSourceIDsDataTable, only settings that differ from the owning
                ' DataSet are copied, and table.DataSet must not be Nothing.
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
                ' InitVars binds columnid by name to the column restored by the base.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property idColumn() As DataColumn
                Get
                    Return Me.columnid
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As AimsSourceIDsRow
                Get
                    Return CType(Me.Rows(index),AimsSourceIDsRow)
                End Get
            End Property
            
            Public Event AimsSourceIDsRowChanging As AimsSourceIDsRowChangeEventHandler
            
            Public Event AimsSourceIDsRowChanged As AimsSourceIDsRowChangeEventHandler
            
            Public Event AimsSourceIDsRowDeleting As AimsSourceIDsRowChangeEventHandler
            
            Public Event AimsSourceIDsRowDeleted As AimsSourceIDsRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddAimsSourceIDsRow(ByVal row As AimsSourceIDsRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddAimsSourceIDsRow(ByVal id As Integer) As AimsSourceIDsRow
                Dim rowAimsSourceIDsRow As AimsSourceIDsRow = CType(Me.NewRow,AimsSourceIDsRow)
                ' The single value goes to id by position; duplicates and DBNull are allowed since
                ' the column has no constraint.
                Dim columnValuesArray() As Object = New Object() {id}
                rowAimsSourceIDsRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowAimsSourceIDsRow)
                Return rowAimsSourceIDsRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                ' InitVars rebinds columnid by name to the column the clone holds.
                Dim cln As AimsSourceIDsDataTable = CType(MyBase.Clone,AimsSourceIDsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New AimsSourceIDsDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                ' A missing "id" column leaves columnid Nothing, so the name must match the one
                ' given in InitClass.
                Me.columnid = MyBase.Columns("id")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnid = New DataColumn("id", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnid)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewAimsSourceIDsRow() As AimsSourceIDsRow
                Return CType(Me.NewRow,AimsSourceIDsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New AimsSourceIDsRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(AimsSourceIDsRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                ' The typed event is raised after the base handlers and only when a handler is
                ' attached.
                If (Not (Me.AimsSourceIDsRowChangedEvent) Is Nothing) Then
                    RaiseEvent AimsSourceIDsRowChanged(Me, New AimsSourceIDsRowChangeEvent(CType(e.Row,AimsSourceIDsRow), e.Action))
                End If
            End Sub
            
        End Class
        
    End Class
    
End Namespace
