'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
System.Serializable(),  _
System.ComponentModel.DesignerCategoryAttribute("code"),  _
System.ComponentModel.ToolboxItem(true),  _
System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
System.Xml.Serialization.XmlRootAttribute("DataSetChartData"),  _
System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSetChartData
Inherits Global.System.Data.DataSet

Private tableDataTableChartData As DataTableChartDataDataTable

Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub New()
MyBase.New
Me.BeginInit
Me.InitClass
Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
Me.EndInit
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
MyBase.New(info, context, false)
If (Me.IsBinarySerialized(info, context) = true) Then
Me.InitVars(false)
Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
Return
End If
Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
If (Not (ds.Tables("DataTableChartData")) Is Nothing) Then
MyBase.Tables.Add(New DataTableChartDataDataTable(ds.Tables("DataTableChartData")))
End If
Me.DataSetName = ds.DataSetName
Me.Prefix = ds.Prefix
Me.Namespace = ds.Namespace
Me.Locale = ds.Locale
Me.CaseSensitive = ds.CaseSensitive
Me.EnforceConstraints = ds.EnforceConstraints
Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
Me.InitVars
Else
Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
End If
Me.GetSerializationData(info, context)
Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
Global.System.ComponentModel.Browsable(false),  _
Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
Public ReadOnly Property DataTableChartData() As DataTableChartDataDataTable
Get
Return Me.tableDataTableChartData
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
Global.System.ComponentModel.BrowsableAttribute(true),  _
Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
Get
Return Me._schemaSerializationMode
End Get
Set(ByVal value As Global.System.Data.SchemaSerializationMode)
Me._schemaSerializationMode = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
Get
Return MyBase.Tables
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
Get
Return MyBase.Relations
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Sub InitializeDerivedDataSet()
Me.BeginInit
Me.InitClass
Me.EndInit
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Overrides Function Clone() As Global.System.Data.DataSet
Dim cln As DataSetChartData = CType(MyBase.Clone,DataSetChartData)
cln.InitVars
cln.SchemaSerializationMode = Me.SchemaSerializationMode
Return cln
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Function ShouldSerializeTables() As Boolean
Return false
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Function ShouldSerializeRelations() As Boolean
Return false
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
Me.Reset
Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
ds.ReadXml(reader)
If (Not (ds.Tables("DataTableChartData")) Is Nothing) Then
MyBase.Tables.Add(New DataTableChartDataDataTable(ds.Tables("DataTableChartData")))
End If
Me.DataSetName = ds.DataSetName
Me.Prefix = ds.Prefix
Me.Namespace = ds.Namespace
Me.Locale = ds.Locale
Me.CaseSensitive = ds.CaseSensitive
Me.EnforceConstraints = ds.EnforceConstraints
Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
Me.InitVars
Else
Me.ReadXml(reader)
Me.InitVars
End If
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
stream.Position = 0
Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Overloads Sub InitVars()
Me.InitVars(true)
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Overloads Sub InitVars(ByVal initTable As Boolean)
Me.tableDataTableChartData = CType(MyBase.Tables("DataTableChartData"),DataTableChartDataDataTable)
If (initTable = true) Then
If (Not (Me.tableDataTableChartData) Is Nothing) Then
Me.tableDataTableChartData.InitVars
End If
End If
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Private Sub InitClass()
Me.DataSetName = "DataSetChartData"
Me.Prefix = ""
Me.Namespace = "http://tempuri.org/DataSetChartData.xsd"
Me.EnforceConstraints = true
Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
Me.tableDataTableChartData = New DataTableChartDataDataTable()
MyBase.Tables.Add(Me.tableDataTableChartData)
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Private Function ShouldSerializeDataTableChartData() As Boolean
Return false
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
Me.InitVars
End If
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
Dim ds As DataSetChartData = New DataSetChartData()
Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
any.Namespace = ds.Namespace
sequence.Items.Add(any)
type.Particle = sequence
Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
If xs.Contains(dsSchema.TargetNamespace) Then
Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
Try 
Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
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
xs.Add(dsSchema)
Return type
End Function

'''<summary>
'''Represents the strongly named DataTable class.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
System.Serializable(),  _
System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
Public Class DataTableChartDataDataTable
Inherits Global.System.Data.DataTable
Implements Global.System.Collections.IEnumerable

Private columnSDate As Global.System.Data.DataColumn

Private columnAim As Global.System.Data.DataColumn

Private columnComment As Global.System.Data.DataColumn

Private columnDPoint As Global.System.Data.DataColumn

Private columnRPoint As Global.System.Data.DataColumn

Private columnGPoint As Global.System.Data.DataColumn

Private columnBPoint As Global.System.Data.DataColumn

Private columnlongDate As Global.System.Data.DataColumn

Private columnid As Global.System.Data.DataColumn

Private columnAimsSourceID As Global.System.Data.DataColumn

Private columnCode As Global.System.Data.DataColumn

Private columnDiagnostic As Global.System.Data.DataColumn

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub New()
MyBase.New
Me.TableName = "DataTableChartData"
Me.BeginInit
Me.InitClass
Me.EndInit
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
MyBase.New(info, context)
Me.InitVars
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property SDateColumn() As Global.System.Data.DataColumn
Get
Return Me.columnSDate
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property AimColumn() As Global.System.Data.DataColumn
Get
Return Me.columnAim
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
Get
Return Me.columnComment
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property DPointColumn() As Global.System.Data.DataColumn
Get
Return Me.columnDPoint
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property RPointColumn() As Global.System.Data.DataColumn
Get
Return Me.columnRPoint
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property GPointColumn() As Global.System.Data.DataColumn
Get
Return Me.columnGPoint
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property BPointColumn() As Global.System.Data.DataColumn
Get
Return Me.columnBPoint
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property longDateColumn() As Global.System.Data.DataColumn
Get
Return Me.columnlongDate
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
Get
Return Me.columnid
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property AimsSourceIDColumn() As Global.System.Data.DataColumn
Get
Return Me.columnAimsSourceID
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
Get
Return Me.columnCode
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property DiagnosticColumn() As Global.System.Data.DataColumn
Get
Return Me.columnDiagnostic
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
Global.System.ComponentModel.Browsable(false)>  _
Public ReadOnly Property Count() As Integer
Get
Return Me.Rows.Count
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Default ReadOnly Property Item(ByVal index As Integer) As DataTableChartDataRow
Get
Return CType(Me.Rows(index),DataTableChartDataRow)
End Get
End Property

Public Event DataTableChartDataRowChanging As DataTableChartDataRowChangeEventHandler

Public Event DataTableChartDataRowChanged As DataTableChartDataRowChangeEventHandler

Public Event DataTableChartDataRowDeleting As DataTableChartDataRowChangeEventHandler

Public Event DataTableChartDataRowDeleted As DataTableChartDataRowChangeEventHandler

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Overloads Sub AddDataTableChartDataRow(ByVal row As DataTableChartDataRow)
Me.Rows.Add(row)
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Overloads Function AddDataTableChartDataRow(ByVal SDate As String, ByVal Aim As String, ByVal Comment As String, ByVal DPoint As Short, ByVal RPoint As Short, ByVal GPoint As Short, ByVal BPoint As Short, ByVal longDate As Date, ByVal AimsSourceID As Integer, ByVal Code As String, ByVal Diagnostic As String) As DataTableChartDataRow
Dim rowDataTableChartDataRow As DataTableChartDataRow = CType(Me.NewRow,DataTableChartDataRow)
Dim columnValuesArray() As Object = New Object() {SDate, Aim, Comment, DPoint, RPoint, GPoint, BPoint, longDate, Nothing, AimsSourceID, Code, Diagnostic}
rowDataTableChartDataRow.ItemArray = columnValuesArray
Me.Rows.Add(rowDataTableChartDataRow)
Return rowDataTableChartDataRow
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
Return Me.Rows.GetEnumerator
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Overrides Function Clone() As Global.System.Data.DataTable
Dim cln As DataTableChartDataDataTable = CType(MyBase.Clone,DataTableChartDataDataTable)
cln.InitVars
Return cln
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
Return New DataTableChartDataDataTable()
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Sub InitVars()
Me.columnSDate = MyBase.Columns("SDate")
Me.columnAim = MyBase.Columns("Aim")
Me.columnComment = MyBase.Columns("Comment")
Me.columnDPoint = MyBase.Columns("DPoint")
Me.columnRPoint = MyBase.Columns("RPoint")
Me.columnGPoint = MyBase.Columns("GPoint")
Me.columnBPoint = MyBase.Columns("BPoint")
Me.columnlongDate = MyBase.Columns("longDate")
Me.columnid = MyBase.Columns("id")
Me.columnAimsSourceID = MyBase.Columns("AimsSourceID")
Me.columnCode = MyBase.Columns("Code")
Me.columnDiagnostic = MyBase.Columns("Diagnostic")
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Private Sub InitClass()
Me.columnSDate = New Global.System.Data.DataColumn("SDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnSDate)
Me.columnAim = New Global.System.Data.DataColumn("Aim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnAim)
Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnComment)
Me.columnDPoint = New Global.System.Data.DataColumn("DPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnDPoint)
Me.columnRPoint = New Global.System.Data.DataColumn("RPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnRPoint)
Me.columnGPoint = New Global.System.Data.DataColumn("GPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnGPoint)
Me.columnBPoint = New Global.System.Data.DataColumn("BPoint", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnBPoint)
Me.columnlongDate = New Global.System.Data.DataColumn("longDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnlongDate)
Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnid)
Me.columnAimsSourceID = New Global.System.Data.DataColumn("AimsSourceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnAimsSourceID)
Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnCode)
Me.columnDiagnostic = New Global.System.Data.DataColumn("Diagnostic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
MyBase.Columns.Add(Me.columnDiagnostic)
Me.columnSDate.ReadOnly = true
Me.columnSDate.Caption = "Date"
Me.columnSDate.MaxLength = 255
Me.columnAim.MaxLength = 20
Me.columnComment.MaxLength = 255
Me.columnid.AutoIncrement = true
Me.columnCode.MaxLength = 15
Me.columnDiagnostic.MaxLength = 255
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function NewDataTableChartDataRow() As DataTableChartDataRow
Return CType(Me.NewRow,DataTableChartDataRow)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
Return New DataTableChartDataRow(builder)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Function GetRowType() As Global.System.Type
Return GetType(DataTableChartDataRow)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
MyBase.OnRowChanged(e)
If (Not (Me.DataTableChartDataRowChangedEvent) Is Nothing) Then
RaiseEvent DataTableChartDataRowChanged(Me, New DataTableChartDataRowChangeEvent(CType(e.Row,DataTableChartDataRow), e.Action))
End If
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
MyBase.OnRowChanging(e)
If (Not (Me.DataTableChartDataRowChangingEvent) Is Nothing) Then
RaiseEvent DataTableChartDataRowChanging(Me, New DataTableChartDataRowChangeEvent(CType(e.Row,DataTableChartDataRow), e.Action))
End If
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
MyBase.OnRowDeleted(e)
If (Not (Me.DataTableChartDataRowDeletedEvent) Is Nothing) Then
RaiseEvent DataTableChartDataRowDeleted(Me, New DataTableChartDataRowChangeEvent(CType(e.Row,DataTableChartDataRow), e.Action))
End If
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
MyBase.OnRowDeleting(e)
If (Not (Me.DataTableChartDataRowDeletingEvent) Is Nothing) Then
RaiseEvent DataTableChartDataRowDeleting(Me, New DataTableChartDataRowChangeEvent(CType(e.Row,DataTableChartDataRow), e.Action))
End If
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub RemoveDataTableChartDataRow(ByVal row As DataTableChartDataRow)
Me.Rows.Remove(row)
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
Dim ds As DataSetChartData = New DataSetChartData()
Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
any1.Namespace = "http://www.w3.org/2001/XMLSchema"
any1.MinOccurs = New Decimal(0)
any1.MaxOccurs = Decimal.MaxValue
any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
sequence.Items.Add(any1)
Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
any2.MinOccurs = New Decimal(1)
any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
sequence.Items.Add(any2)
Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
attribute1.Name = "namespace"
attribute1.FixedValue = ds.Namespace
type.Attributes.Add(attribute1)
Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
attribute2.Name = "tableTypeName"
attribute2.FixedValue = "DataTableChartDataDataTable"
type.Attributes.Add(attribute2)
type.Particle = sequence
Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
If xs.Contains(dsSchema.TargetNamespace) Then
Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
Try 
Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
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
xs.Add(dsSchema)
Return type
End Function
End Class

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DataTableChartDataRow
Inherits Global.System.Data.DataRow

Private tableDataTableChartData As DataTableChartDataDataTable

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
MyBase.New(rb)
Me.tableDataTableChartData = CType(Me.Table,DataTableChartDataDataTable)
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property SDate() As String
Get
Try 
Return CType(Me(Me.tableDataTableChartData.SDateColumn),String)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'SDate' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.SDateColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property Aim() As String
Get
Try 
Return CType(Me(Me.tableDataTableChartData.AimColumn),String)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'Aim' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.AimColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property Comment() As String
Get
Try 
Return CType(Me(Me.tableDataTableChartData.CommentColumn),String)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.CommentColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property DPoint() As Short
Get
Try 
Return CType(Me(Me.tableDataTableChartData.DPointColumn),Short)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'DPoint' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.DPointColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property RPoint() As Short
Get
Try 
Return CType(Me(Me.tableDataTableChartData.RPointColumn),Short)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'RPoint' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.RPointColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property GPoint() As Short
Get
Try 
Return CType(Me(Me.tableDataTableChartData.GPointColumn),Short)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'GPoint' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.GPointColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property BPoint() As Short
Get
Try 
Return CType(Me(Me.tableDataTableChartData.BPointColumn),Short)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'BPoint' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.BPointColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property longDate() As Date
Get
Try 
Return CType(Me(Me.tableDataTableChartData.longDateColumn),Date)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'longDate' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.longDateColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property id() As Integer
Get
Try 
Return CType(Me(Me.tableDataTableChartData.idColumn),Integer)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'id' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.idColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property AimsSourceID() As Integer
Get
Try 
Return CType(Me(Me.tableDataTableChartData.AimsSourceIDColumn),Integer)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'AimsSourceID' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.AimsSourceIDColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property Code() As String
Get
Try 
Return CType(Me(Me.tableDataTableChartData.CodeColumn),String)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'Code' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.CodeColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Property Diagnostic() As String
Get
Try 
Return CType(Me(Me.tableDataTableChartData.DiagnosticColumn),String)
Catch e As Global.System.InvalidCastException
Throw New Global.System.Data.StrongTypingException("The value for column 'Diagnostic' in table 'DataTableChartData' is DBNull.", e)
End Try
End Get
Set
Me(Me.tableDataTableChartData.DiagnosticColumn) = value
End Set
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsSDateNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.SDateColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetSDateNull()
Me(Me.tableDataTableChartData.SDateColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsAimNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.AimColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetAimNull()
Me(Me.tableDataTableChartData.AimColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsCommentNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.CommentColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetCommentNull()
Me(Me.tableDataTableChartData.CommentColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsDPointNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.DPointColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetDPointNull()
Me(Me.tableDataTableChartData.DPointColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsRPointNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.RPointColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetRPointNull()
Me(Me.tableDataTableChartData.RPointColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsGPointNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.GPointColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetGPointNull()
Me(Me.tableDataTableChartData.GPointColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsBPointNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.BPointColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetBPointNull()
Me(Me.tableDataTableChartData.BPointColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IslongDateNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.longDateColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetlongDateNull()
Me(Me.tableDataTableChartData.longDateColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsidNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.idColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetidNull()
Me(Me.tableDataTableChartData.idColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsAimsSourceIDNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.AimsSourceIDColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetAimsSourceIDNull()
Me(Me.tableDataTableChartData.AimsSourceIDColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsCodeNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.CodeColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetCodeNull()
Me(Me.tableDataTableChartData.CodeColumn) = Global.System.Convert.DBNull
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Function IsDiagnosticNull() As Boolean
Return Me.IsNull(Me.tableDataTableChartData.DiagnosticColumn)
End Function

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub SetDiagnosticNull()
Me(Me.tableDataTableChartData.DiagnosticColumn) = Global.System.Convert.DBNull
End Sub
End Class

'''<summary>
'''Row event argument class
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DataTableChartDataRowChangeEvent
Inherits Global.System.EventArgs

Private eventRow As DataTableChartDataRow

Private eventAction As Global.System.Data.DataRowAction

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Sub New(ByVal row As DataTableChartDataRow, ByVal action As Global.System.Data.DataRowAction)
MyBase.New
Me.eventRow = row
Me.eventAction = action
End Sub

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property Row() As DataTableChartDataRow
Get
Return Me.eventRow
End Get
End Property

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public ReadOnly Property Action() As Global.System.Data.DataRowAction
Get
Return Me.eventAction
End Get
End Property
End Class

Public Delegate Sub DataTableChartDataRowChangeEventHandler(ByVal sender As Object, ByVal e As DataTableChartDataRowChangeEvent)
End Class
