Option Strict Off
Option Explicit On

Namespace zalmeroData
Partial Public Class dsResultsTransfer
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CalculationsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGreenNull()
            Me(Me.tableCalculations.CGreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCBlueNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.CBlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCBlueNull()
            Me(Me.tableCalculations.CBlueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDDensityNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.DDensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDDensityNull()
            Me(Me.tableCalculations.DDensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDRedNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.DRedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDRedNull()
            Me(Me.tableCalculations.DRedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDGreenNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.DGreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDGreenNull()
            Me(Me.tableCalculations.DGreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDBlueNull() As Boolean
            Return Me.IsNull(Me.tableCalculations.DBlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDBlueNull()
            Me(Me.tableCalculations.DBlueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AimsNewRow
        Inherits Global.System.Data.DataRow
        
        Private tableAimsNew As AimsNewDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAimsNew = CType(Me.Table,AimsNewDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableAimsNew.idColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsNew.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AimsSourceID() As Integer
            Get
                Return CType(Me(Me.tableAimsNew.AimsSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsNew.AimsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Density() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAimsNew.DensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'AimsNew' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsNew.DensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Red() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAimsNew.RedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Red' in table 'AimsNew' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsNew.RedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Green() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAimsNew.GreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Green' in table 'AimsNew' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsNew.GreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Blue() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAimsNew.BlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Blue' in table 'AimsNew' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsNew.BlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableAimsNew.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsNew.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableAimsNew.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsNew.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessStep() As Short
            Get
                Return CType(Me(Me.tableAimsNew.ProcessStepColumn),Short)
            End Get
            Set
                Me(Me.tableAimsNew.ProcessStepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AimsSourceRow() As AimsSourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AimsNew_AimsSource")),AimsSourceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AimsNew_AimsSource"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensityNull() As Boolean
            Return Me.IsNull(Me.tableAimsNew.DensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensityNull()
            Me(Me.tableAimsNew.DensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRedNull() As Boolean
            Return Me.IsNull(Me.tableAimsNew.RedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRedNull()
            Me(Me.tableAimsNew.RedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGreenNull() As Boolean
            Return Me.IsNull(Me.tableAimsNew.GreenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGreenNull()
            Me(Me.tableAimsNew.GreenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlueNull() As Boolean
            Return Me.IsNull(Me.tableAimsNew.BlueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlueNull()
            Me(Me.tableAimsNew.BlueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AimsSourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableAimsSource As AimsSourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAimsSource = CType(Me.Table,AimsSourceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableAimsSource.idColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsSource.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableAimsSource.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsSource.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Return CType(Me(Me.tableAimsSource.DateTimeColumn),Date)
            End Get
            Set
                Me(Me.tableAimsSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAimsSource.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAimsSource.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Return CType(Me(Me.tableAimsSource.ControlStripIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsSource.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlVariantID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.ControlVariantIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlVariantID' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.ControlVariantIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenceStripID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.ReferenceStripIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferenceStripID' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.ReferenceStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenceOffsetID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.ReferenceOffsetIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferenceOffsetID' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.ReferenceOffsetIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpiryDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.ExpiryDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpiryDate' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.ExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableAimsSource.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAimsSource.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aim() As String
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.AimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aim' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.AimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustmentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.AdjustmentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustmentID' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.AdjustmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateSent() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAimsSource.DateSentColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateSent' in table 'AimsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAimsSource.DateSentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlVariantIDNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.ControlVariantIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlVariantIDNull()
            Me(Me.tableAimsSource.ControlVariantIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenceStripIDNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.ReferenceStripIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenceStripIDNull()
            Me(Me.tableAimsSource.ReferenceStripIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenceOffsetIDNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.ReferenceOffsetIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenceOffsetIDNull()
            Me(Me.tableAimsSource.ReferenceOffsetIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpiryDateNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.ExpiryDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpiryDateNull()
            Me(Me.tableAimsSource.ExpiryDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.CommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            Me(Me.tableAimsSource.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAimNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.AimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAimNull()
            Me(Me.tableAimsSource.AimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjustmentIDNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.AdjustmentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjustmentIDNull()
            Me(Me.tableAimsSource.AdjustmentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateSentNull() As Boolean
            Return Me.IsNull(Me.tableAimsSource.DateSentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateSentNull()
            Me(Me.tableAimsSource.DateSentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAimsNewRows() As AimsNewRow()
            If (Me.Table.ChildRelations("FK_AimsNew_AimsSource") Is Nothing) Then
                Return New AimsNewRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AimsNew_AimsSource")),AimsNewRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RefStripsSourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableRefStripsSource As RefStripsSourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRefStripsSource = CType(Me.Table,RefStripsSourceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableRefStripsSource.idColumn),Integer)
            End Get
            Set
                Me(Me.tableRefStripsSource.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableRefStripsSource.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRefStripsSource.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Return CType(Me(Me.tableRefStripsSource.DateTimeColumn),Date)
            End Get
            Set
                Me(Me.tableRefStripsSource.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As String
            Get
                Return CType(Me(Me.tableRefStripsSource.CodeColumn),String)
            End Get
            Set
                Me(Me.tableRefStripsSource.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlStripID() As Integer
            Get
                Return CType(Me(Me.tableRefStripsSource.ControlStripIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRefStripsSource.ControlStripIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DensitometerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRefStripsSource.DensitometerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DensitometerID' in table 'RefStripsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRefStripsSource.DensitometerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Average() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRefStripsSource.AverageColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Average' in table 'RefStripsSource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRefStripsSource.AverageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableRefStripsSource.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRefStripsSource.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitometerIDNull() As Boolean
            Return Me.IsNull(Me.tableRefStripsSource.DensitometerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitometerIDNull()
            Me(Me.tableRefStripsSource.DensitometerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAverageNull() As Boolean
            Return Me.IsNull(Me.tableRefStripsSource.AverageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAverageNull()
            Me(Me.tableRefStripsSource.AverageColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReferenceStripsRow
        Inherits Global.System.Data.DataRow
        
        Private tableReferenceStrips As ReferenceStripsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReferenceStrips = CType(Me.Table,ReferenceStripsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableReferenceStrips.idColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceStrips.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefStripsSourceID() As Integer
            Get
                Return CType(Me(Me.tableReferenceStrips.RefStripsSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceStrips.RefStripsSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Density() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceStrips.DensityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'ReferenceStrips' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceStrips.DensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Red() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceStrips.RedColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Red' in table 'ReferenceStrips' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceStrips.RedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Green() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceStrips.GreenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Green' in table 'ReferenceStrips' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceStrips.GreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Blue() As Short
            Get
                Try 
                    Return CType(Me(Me.tableReferenceStrips.BlueColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Blue' in table 'ReferenceStrips' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReferenceStrips.BlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabSourceID() As Integer
            Get
                Return CType(Me(Me.tableReferenceStrips.LabSourceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceStrips.LabSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LabDetailsID() As Integer
            Get
                Return CType(Me(Me.tableReferenceStrips.LabDetailsIDColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceStrips.LabDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessStep() As Integer
            Get
                Return CType(Me(Me.tableReferenceStrips.ProcessStepColumn),Integer)
            End Get
            Set
                Me(Me.tableReferenceStrips.ProcessStepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensityNull() As Boolean
            Return Me.IsNull(Me.tableReferenceStrips.DensityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensityNull()
            Me(Me.tableReferenceStrips.DensityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRedNull() As Boolean
            Return Me.IsNull(Me.tableReferenceStrips.RedColumn)
        End Function
        
    End Class
    
End Class
End Namespace
