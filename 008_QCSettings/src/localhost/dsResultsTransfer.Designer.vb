Option Strict Off
Option Explicit On

Namespace localhost
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("dsResultsTransfer"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsResultsTransfer
    Inherits Global.System.Data.DataSet
    
    Private tableResultsSource As ResultsSourceDataTable
    
    Private tableResults As ResultsDataTable
    
    Private tableCalculations As CalculationsDataTable
    
    Private tableAimsNew As AimsNewDataTable
    
    Private tableAimsSource As AimsSourceDataTable
    
    Private tableRefStripsSource As RefStripsSourceDataTable
    
    Private tableReferenceStrips As ReferenceStripsDataTable
    
    Private tableRefOffsetsSource As RefOffsetsSourceDataTable
    
    Private tableReferenceOffsets As ReferenceOffsetsDataTable
    
    Private tableAdjustmentSource As AdjustmentSourceDataTable
    
    Private tableAdjustmentFactors As AdjustmentFactorsDataTable
    
    Private tableequipment As equipmentDataTable
    
    Private tableResultsSourceIDs As ResultsSourceIDsDataTable
    
    Private tableAimsSourceIDs As AimsSourceIDsDataTable
    
    Private relationFK_Results_ResultsSource As Global.System.Data.DataRelation
    
    Private relationFK_Calculations_ResultsSource As Global.System.Data.DataRelation
    
    Private relationFK_AimsNew_AimsSource As Global.System.Data.DataRelation
    
    Private relationFK_AdjustmentFactors_AdjustmentSource As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            If (Not (ds.Tables("ResultsSource")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsSourceDataTable(ds.Tables("ResultsSource")))
            End If
            If (Not (ds.Tables("Results")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsDataTable(ds.Tables("Results")))
            End If
            If (Not (ds.Tables("Calculations")) Is Nothing) Then
                MyBase.Tables.Add(New CalculationsDataTable(ds.Tables("Calculations")))
            End If
            If (Not (ds.Tables("AimsNew")) Is Nothing) Then
                MyBase.Tables.Add(New AimsNewDataTable(ds.Tables("AimsNew")))
            End If
            If (Not (ds.Tables("AimsSource")) Is Nothing) Then
                MyBase.Tables.Add(New AimsSourceDataTable(ds.Tables("AimsSource")))
            End If
            If (Not (ds.Tables("RefStripsSource")) Is Nothing) Then
                MyBase.Tables.Add(New RefStripsSourceDataTable(ds.Tables("RefStripsSource")))
            End If
            If (Not (ds.Tables("ReferenceStrips")) Is Nothing) Then
                MyBase.Tables.Add(New ReferenceStripsDataTable(ds.Tables("ReferenceStrips")))
            End If
            If (Not (ds.Tables("RefOffsetsSource")) Is Nothing) Then
                MyBase.Tables.Add(New RefOffsetsSourceDataTable(ds.Tables("RefOffsetsSource")))
            End If
            If (Not (ds.Tables("ReferenceOffsets")) Is Nothing) Then
                MyBase.Tables.Add(New ReferenceOffsetsDataTable(ds.Tables("ReferenceOffsets")))
            End If
            If (Not (ds.Tables("AdjustmentSource")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentSourceDataTable(ds.Tables("AdjustmentSource")))
            End If
            If (Not (ds.Tables("AdjustmentFactors")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentFactorsDataTable(ds.Tables("AdjustmentFactors")))
            End If
            If (Not (ds.Tables("equipment")) Is Nothing) Then
                MyBase.Tables.Add(New equipmentDataTable(ds.Tables("equipment")))
            End If
            If (Not (ds.Tables("ResultsSourceIDs")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsSourceIDsDataTable(ds.Tables("ResultsSourceIDs")))
            End If
            If (Not (ds.Tables("AimsSourceIDs")) Is Nothing) Then
                MyBase.Tables.Add(New AimsSourceIDsDataTable(ds.Tables("AimsSourceIDs")))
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
    Public ReadOnly Property ResultsSource() As ResultsSourceDataTable
        Get
            Return Me.tableResultsSource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Results() As ResultsDataTable
        Get
            Return Me.tableResults
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Calculations() As CalculationsDataTable
        Get
            Return Me.tableCalculations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AimsNew() As AimsNewDataTable
        Get
            Return Me.tableAimsNew
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AimsSource() As AimsSourceDataTable
        Get
            Return Me.tableAimsSource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RefStripsSource() As RefStripsSourceDataTable
        Get
            Return Me.tableRefStripsSource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReferenceStrips() As ReferenceStripsDataTable
        Get
            Return Me.tableReferenceStrips
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RefOffsetsSource() As RefOffsetsSourceDataTable
        Get
            Return Me.tableRefOffsetsSource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReferenceOffsets() As ReferenceOffsetsDataTable
        Get
            Return Me.tableReferenceOffsets
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AdjustmentSource() As AdjustmentSourceDataTable
        Get
            Return Me.tableAdjustmentSource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AdjustmentFactors() As AdjustmentFactorsDataTable
        Get
            Return Me.tableAdjustmentFactors
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property equipment() As equipmentDataTable
        Get
            Return Me.tableequipment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResultsSourceIDs() As ResultsSourceIDsDataTable
        Get
            Return Me.tableResultsSourceIDs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AimsSourceIDs() As AimsSourceIDsDataTable
        Get
            Return Me.tableAimsSourceIDs
        End Get
    End Property
    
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsResultsTransfer = CType(MyBase.Clone,dsResultsTransfer)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("ResultsSource")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsSourceDataTable(ds.Tables("ResultsSource")))
            End If
            If (Not (ds.Tables("Results")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsDataTable(ds.Tables("Results")))
            End If
            If (Not (ds.Tables("Calculations")) Is Nothing) Then
                MyBase.Tables.Add(New CalculationsDataTable(ds.Tables("Calculations")))
            End If
            If (Not (ds.Tables("AimsNew")) Is Nothing) Then
                MyBase.Tables.Add(New AimsNewDataTable(ds.Tables("AimsNew")))
            End If
            If (Not (ds.Tables("AimsSource")) Is Nothing) Then
                MyBase.Tables.Add(New AimsSourceDataTable(ds.Tables("AimsSource")))
            End If
            If (Not (ds.Tables("RefStripsSource")) Is Nothing) Then
                MyBase.Tables.Add(New RefStripsSourceDataTable(ds.Tables("RefStripsSource")))
            End If
            If (Not (ds.Tables("ReferenceStrips")) Is Nothing) Then
                MyBase.Tables.Add(New ReferenceStripsDataTable(ds.Tables("ReferenceStrips")))
            End If
            If (Not (ds.Tables("RefOffsetsSource")) Is Nothing) Then
                MyBase.Tables.Add(New RefOffsetsSourceDataTable(ds.Tables("RefOffsetsSource")))
            End If
            If (Not (ds.Tables("ReferenceOffsets")) Is Nothing) Then
                MyBase.Tables.Add(New ReferenceOffsetsDataTable(ds.Tables("ReferenceOffsets")))
            End If
            If (Not (ds.Tables("AdjustmentSource")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentSourceDataTable(ds.Tables("AdjustmentSource")))
            End If
            If (Not (ds.Tables("AdjustmentFactors")) Is Nothing) Then
                MyBase.Tables.Add(New AdjustmentFactorsDataTable(ds.Tables("AdjustmentFactors")))
            End If
            If (Not (ds.Tables("equipment")) Is Nothing) Then
                MyBase.Tables.Add(New equipmentDataTable(ds.Tables("equipment")))
            End If
            If (Not (ds.Tables("ResultsSourceIDs")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsSourceIDsDataTable(ds.Tables("ResultsSourceIDs")))
            End If
            If (Not (ds.Tables("AimsSourceIDs")) Is Nothing) Then
                MyBase.Tables.Add(New AimsSourceIDsDataTable(ds.Tables("AimsSourceIDs")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableResultsSource = CType(MyBase.Tables("ResultsSource"),ResultsSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResultsSource) Is Nothing) Then
                Me.tableResultsSource.InitVars
            End If
        End If
        Me.tableResults = CType(MyBase.Tables("Results"),ResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResults) Is Nothing) Then
                Me.tableResults.InitVars
            End If
        End If
        Me.tableCalculations = CType(MyBase.Tables("Calculations"),CalculationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCalculations) Is Nothing) Then
                Me.tableCalculations.InitVars
            End If
        End If
        Me.tableAimsNew = CType(MyBase.Tables("AimsNew"),AimsNewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAimsNew) Is Nothing) Then
                Me.tableAimsNew.InitVars
            End If
        End If
        Me.tableAimsSource = CType(MyBase.Tables("AimsSource"),AimsSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAimsSource) Is Nothing) Then
                Me.tableAimsSource.InitVars
            End If
        End If
        Me.tableRefStripsSource = CType(MyBase.Tables("RefStripsSource"),RefStripsSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRefStripsSource) Is Nothing) Then
                Me.tableRefStripsSource.InitVars
            End If
        End If
        Me.tableReferenceStrips = CType(MyBase.Tables("ReferenceStrips"),ReferenceStripsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReferenceStrips) Is Nothing) Then
                Me.tableReferenceStrips.InitVars
            End If
        End If
        Me.tableRefOffsetsSource = CType(MyBase.Tables("RefOffsetsSource"),RefOffsetsSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRefOffsetsSource) Is Nothing) Then
                Me.tableRefOffsetsSource.InitVars
            End If
        End If
        Me.tableReferenceOffsets = CType(MyBase.Tables("ReferenceOffsets"),ReferenceOffsetsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReferenceOffsets) Is Nothing) Then
                Me.tableReferenceOffsets.InitVars
            End If
        End If
        Me.tableAdjustmentSource = CType(MyBase.Tables("AdjustmentSource"),AdjustmentSourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdjustmentSource) Is Nothing) Then
                Me.tableAdjustmentSource.InitVars
            End If
        End If
        Me.tableAdjustmentFactors = CType(MyBase.Tables("AdjustmentFactors"),AdjustmentFactorsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdjustmentFactors) Is Nothing) Then
                Me.tableAdjustmentFactors.InitVars
            End If
        End If
        Me.tableequipment = CType(MyBase.Tables("equipment"),equipmentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableequipment) Is Nothing) Then
                Me.tableequipment.InitVars
            End If
        End If
        Me.tableResultsSourceIDs = CType(MyBase.Tables("ResultsSourceIDs"),ResultsSourceIDsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResultsSourceIDs) Is Nothing) Then
                Me.tableResultsSourceIDs.InitVars
            End If
        End If
        Me.tableAimsSourceIDs = CType(MyBase.Tables("AimsSourceIDs"),AimsSourceIDsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAimsSourceIDs) Is Nothing) Then
                Me.tableAimsSourceIDs.InitVars
            End If
        End If
        Me.relationFK_Results_ResultsSource = Me.Relations("FK_Results_ResultsSource")
        Me.relationFK_Calculations_ResultsSource = Me.Relations("FK_Calculations_ResultsSource")
        Me.relationFK_AimsNew_AimsSource = Me.Relations("FK_AimsNew_AimsSource")
        Me.relationFK_AdjustmentFactors_AdjustmentSource = Me.Relations("FK_AdjustmentFactors_AdjustmentSource")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsResultsTransfer"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsResultsTransfer.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableResultsSource = New ResultsSourceDataTable()
        MyBase.Tables.Add(Me.tableResultsSource)
        Me.tableResults = New ResultsDataTable()
        MyBase.Tables.Add(Me.tableResults)
        Me.tableCalculations = New CalculationsDataTable()
        MyBase.Tables.Add(Me.tableCalculations)
        Me.tableAimsNew = New AimsNewDataTable()
        MyBase.Tables.Add(Me.tableAimsNew)
        Me.tableAimsSource = New AimsSourceDataTable()
        MyBase.Tables.Add(Me.tableAimsSource)
        Me.tableRefStripsSource = New RefStripsSourceDataTable()
        MyBase.Tables.Add(Me.tableRefStripsSource)
        Me.tableReferenceStrips = New ReferenceStripsDataTable()
        MyBase.Tables.Add(Me.tableReferenceStrips)
        Me.tableRefOffsetsSource = New RefOffsetsSourceDataTable()
        MyBase.Tables.Add(Me.tableRefOffsetsSource)
        Me.tableReferenceOffsets = New ReferenceOffsetsDataTable()
        MyBase.Tables.Add(Me.tableReferenceOffsets)
        Me.tableAdjustmentSource = New AdjustmentSourceDataTable()
        MyBase.Tables.Add(Me.tableAdjustmentSource)
        Me.tableAdjustmentFactors = New AdjustmentFactorsDataTable()
        MyBase.Tables.Add(Me.tableAdjustmentFactors)
        Me.tableequipment = New equipmentDataTable()
        MyBase.Tables.Add(Me.tableequipment)
        Me.tableResultsSourceIDs = New ResultsSourceIDsDataTable()
        MyBase.Tables.Add(Me.tableResultsSourceIDs)
        Me.tableAimsSourceIDs = New AimsSourceIDsDataTable()
        MyBase.Tables.Add(Me.tableAimsSourceIDs)
        Me.relationFK_Results_ResultsSource = New Global.System.Data.DataRelation("FK_Results_ResultsSource", New Global.System.Data.DataColumn() {Me.tableResultsSource.idColumn}, New Global.System.Data.DataColumn() {Me.tableResults.ResultsSourceIDColumn}, false)
        Me.Relations.Add(Me.relationFK_Results_ResultsSource)
        Me.relationFK_Calculations_ResultsSource = New Global.System.Data.DataRelation("FK_Calculations_ResultsSource", New Global.System.Data.DataColumn() {Me.tableResultsSource.idColumn}, New Global.System.Data.DataColumn() {Me.tableCalculations.ResultsSourceIDColumn}, false)
        Me.Relations.Add(Me.relationFK_Calculations_ResultsSource)
        Me.relationFK_AimsNew_AimsSource = New Global.System.Data.DataRelation("FK_AimsNew_AimsSource", New Global.System.Data.DataColumn() {Me.tableAimsSource.idColumn}, New Global.System.Data.DataColumn() {Me.tableAimsNew.AimsSourceIDColumn}, false)
        Me.Relations.Add(Me.relationFK_AimsNew_AimsSource)
        Me.relationFK_AdjustmentFactors_AdjustmentSource = New Global.System.Data.DataRelation("FK_AdjustmentFactors_AdjustmentSource", New Global.System.Data.DataColumn() {Me.tableAdjustmentSource.idColumn}, New Global.System.Data.DataColumn() {Me.tableAdjustmentFactors.AdjustmentSourceIDColumn}, false)
        Me.Relations.Add(Me.relationFK_AdjustmentFactors_AdjustmentSource)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResultsSource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResults() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCalculations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAimsNew() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAimsSource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRefStripsSource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReferenceStrips() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRefOffsetsSource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReferenceOffsets() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAdjustmentSource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAdjustmentFactors() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeequipment() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResultsSourceIDs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAimsSourceIDs() As Boolean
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
        Dim ds As dsResultsTransfer = New dsResultsTransfer()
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
    
End Class
End Namespace
