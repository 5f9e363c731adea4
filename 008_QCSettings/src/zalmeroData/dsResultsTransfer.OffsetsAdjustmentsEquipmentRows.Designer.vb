Option Strict Off
Option Explicit On

Namespace zalmeroData
Partial Public Class dsResultsTransfer
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReferenceStripsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRedNull()
            Me(Me.tableReferenceStrips.RedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGreenNull() As Boolean
            Return Me.IsNull(Me.tableReferenceStrips.GreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGreenNull()
            Me(Me.tableReferenceStrips.GreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlueNull() As Boolean
            Return Me.IsNull(Me.tableReferenceStrips.BlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlueNull()
            Me(Me.tableReferenceStrips.BlueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RefOffsetsSourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableRefOffsetsSource As RefOffsetsSourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRefOffsetsSource = CType(Me.Table,RefOffsetsSourceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableRefOffsetsSource.idColumn),Integer)
            End Get
            Set
                Me(Me.tableRefOffsetsSource.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Return CType(Me(Me.tableRefOffsetsSource.DateTimeColumn),Date)
            End Get
            Set
                Me(Me.tableRefOffsetsSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Return CType(Me(Me.tableRefOffsetsSource.ControlStripIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRefOffsetsSource.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VariantID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRefOffsetsSource.VariantIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VariantID' in table 'RefOffsetsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRefOffsetsSource.VariantIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Return CType(Me(Me.tableRefOffsetsSource.CodeColumn),String)
            End Get
            Set
                Me(Me.tableRefOffsetsSource.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableRefOffsetsSource.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRefOffsetsSource.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableRefOffsetsSource.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRefOffsetsSource.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVariantIDNull() As Boolean
            Return Me.IsNull(Me.tableRefOffsetsSource.VariantIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVariantIDNull()
            Me(Me.tableRefOffsetsSource.VariantIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReferenceOffsetsRow
        Inherits Global.System.Data.DataRow
        
        Private tableReferenceOffsets As ReferenceOffsetsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReferenceOffsets = CType(Me.Table,ReferenceOffsetsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableReferenceOffsets.idColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceOffsets.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefOffsetsSourceID() As Integer
            Get
                Return CType(Me(Me.tableReferenceOffsets.RefOffsetsSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceOffsets.RefOffsetsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Red() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceOffsets.RedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Red' in table 'ReferenceOffsets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceOffsets.RedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Green() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceOffsets.GreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Green' in table 'ReferenceOffsets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceOffsets.GreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Blue() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceOffsets.BlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Blue' in table 'ReferenceOffsets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceOffsets.BlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableReferenceOffsets.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceOffsets.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableReferenceOffsets.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceOffsets.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Density() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceOffsets.DensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'ReferenceOffsets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceOffsets.DensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessStep() As Integer
            Get
                Return CType(Me(Me.tableReferenceOffsets.ProcessStepColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceOffsets.ProcessStepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRedNull() As Boolean
            Return Me.IsNull(Me.tableReferenceOffsets.RedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRedNull()
            Me(Me.tableReferenceOffsets.RedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGreenNull() As Boolean
            Return Me.IsNull(Me.tableReferenceOffsets.GreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGreenNull()
            Me(Me.tableReferenceOffsets.GreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlueNull() As Boolean
            Return Me.IsNull(Me.tableReferenceOffsets.BlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlueNull()
            Me(Me.tableReferenceOffsets.BlueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensityNull() As Boolean
            Return Me.IsNull(Me.tableReferenceOffsets.DensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensityNull()
            Me(Me.tableReferenceOffsets.DensityColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AdjustmentSourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableAdjustmentSource As AdjustmentSourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAdjustmentSource = CType(Me.Table,AdjustmentSourceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentSource.idColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentSource.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Return CType(Me(Me.tableAdjustmentSource.DateTimeColumn),Date)
            End Get
            Set
                Me(Me.tableAdjustmentSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentSource.ControlStripIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentSource.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustName() As String
            Get
                Return CType(Me(Me.tableAdjustmentSource.AdjustNameColumn),String)
            End Get
            Set
                Me(Me.tableAdjustmentSource.AdjustNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAdjustmentSource.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'AdjustmentSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdjustmentSource.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentSource.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentSource.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentSource.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentSource.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAdjustmentSource.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableAdjustmentSource.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAdjustmentFactorsRows() As AdjustmentFactorsRow()
            If (Me.Table.ChildRelations("FK_AdjustmentFactors_AdjustmentSource") Is Nothing) Then
                Return New AdjustmentFactorsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AdjustmentFactors_AdjustmentSource")),AdjustmentFactorsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AdjustmentFactorsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAdjustmentFactors As AdjustmentFactorsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAdjustmentFactors = CType(Me.Table,AdjustmentFactorsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentFactors.idColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentFactors.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustmentSourceID() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentFactors.AdjustmentSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentFactors.AdjustmentSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Density() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAdjustmentFactors.DensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdjustmentFactors.DensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Red() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAdjustmentFactors.RedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Red' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdjustmentFactors.RedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Green() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAdjustmentFactors.GreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Green' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdjustmentFactors.GreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Blue() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAdjustmentFactors.BlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Blue' in table 'AdjustmentFactors' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAdjustmentFactors.BlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentFactors.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentFactors.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableAdjustmentFactors.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAdjustmentFactors.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessStep() As Short
            Get
                Return CType(Me(Me.tableAdjustmentFactors.ProcessStepColumn),Short)
            End Get
            Set
                Me(Me.tableAdjustmentFactors.ProcessStepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustmentSourceRow() As AdjustmentSourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AdjustmentFactors_AdjustmentSource")),AdjustmentSourceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AdjustmentFactors_AdjustmentSource"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensityNull() As Boolean
            Return Me.IsNull(Me.tableAdjustmentFactors.DensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensityNull()
            Me(Me.tableAdjustmentFactors.DensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRedNull() As Boolean
            Return Me.IsNull(Me.tableAdjustmentFactors.RedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRedNull()
            Me(Me.tableAdjustmentFactors.RedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGreenNull() As Boolean
            Return Me.IsNull(Me.tableAdjustmentFactors.GreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGreenNull()
            Me(Me.tableAdjustmentFactors.GreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlueNull() As Boolean
            Return Me.IsNull(Me.tableAdjustmentFactors.BlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlueNull()
            Me(Me.tableAdjustmentFactors.BlueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class equipmentRow
        Inherits Global.System.Data.DataRow
        
        Private tableequipment As equipmentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableequipment = CType(Me.Table,equipmentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabID() As String
            Get
                Return CType(Me(Me.tableequipment.LabIDColumn),String)
            End Get
            Set
                Me(Me.tableequipment.LabIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EquipmentID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableequipment.EquipmentIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EquipmentID' in table 'equipment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableequipment.EquipmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableequipment.NameColumn),String)
            End Get
            Set
                Me(Me.tableequipment.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableequipment.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'equipment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableequipment.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Process() As String
            Get
                Try 
                    Return CType(Me(Me.tableequipment.ProcessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Process' in table 'equipment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableequipment.ProcessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Return CType(Me(Me.tableequipment.TypeColumn),String)
            End Get
            Set
                Me(Me.tableequipment.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MasterID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableequipment.MasterIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterID' in table 'equipment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableequipment.MasterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableequipment.idColumn),Integer)
            End Get
            Set
                Me(Me.tableequipment.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableequipment.LabDetailsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LabDetailsID' in table 'equipment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableequipment.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEquipmentIDNull() As Boolean
            Return Me.IsNull(Me.tableequipment.EquipmentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEquipmentIDNull()
            Me(Me.tableequipment.EquipmentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableequipment.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableequipment.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessNull() As Boolean
            Return Me.IsNull(Me.tableequipment.ProcessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessNull()
            Me(Me.tableequipment.ProcessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMasterIDNull() As Boolean
            Return Me.IsNull(Me.tableequipment.MasterIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMasterIDNull()
            Me(Me.tableequipment.MasterIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLabDetailsIDNull() As Boolean
            Return Me.IsNull(Me.tableequipment.LabDetailsIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLabDetailsIDNull()
            Me(Me.tableequipment.LabDetailsIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ResultsSourceIDsRow
        Inherits Global.System.Data.DataRow
        
        Private tableResultsSourceIDs As ResultsSourceIDsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResultsSourceIDs = CType(Me.Table,ResultsSourceIDsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResultsSourceIDs.idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id' in table 'ResultsSourceIDs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResultsSourceIDs.idColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
