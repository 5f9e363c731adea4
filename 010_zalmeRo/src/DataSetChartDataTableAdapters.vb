Option Strict Off
Option Explicit On

Namespace DataSetChartDataTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class DataTableChartDataTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first use by InitAdapter, which gives it only a SelectCommand; GetData fills
        ''' through it and nothing here writes back to the database.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until it is first read through Connection or replaced through the
        ''' Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Because the adapter is built lazily, its SelectCommand binds to whatever
                ' Connection holds at first use, so a connection assigned before the first GetData
                ' is picked up without any repointing.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A new OleDbConnection has an empty ConnectionString, so queries fail until a
                ' configured connection is assigned through the setter.
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Once the adapter exists, its command keeps the old connection object, so it must
                ' be repointed here; before that, InitAdapter reads Me.Connection itself.
                If (Not (Me._adapter) Is Nothing) Then
                    Me._adapter.SelectCommand.Connection = value
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' OleDb binds the ? placeholders by position, so the three parameters below must stay
            ' in the order EquipmentID, ControlStripID, Step. The inner joins drop any result that
            ' lacks a Calculations or AimsSource row, and ORDER BY returns the rows oldest first.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT Format(ResultsSource.[DateTime],'dd-mmm/hh:nn') AS SDate, AimsSource.Aim, ResultsSource.Comment, Calculations.DDensity AS DPoint, Calculations.DRed AS RPoint, Calculations.DGreen AS GPoint, Calculations.DBlue AS BPoint, ResultsSource.[DateTime] AS longDate, ResultsSource.id, ResultsSource.AimsSourceID, AimsSource.Code, ResultsSource.Diagnostic FROM (ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID WHERE (ResultsSource.EquipmentID = ?) AND (AimsSource.ControlStripID = ?) AND (Calculations.Step = ?) ORDER BY ResultsSource.[DateTime]", Me.Connection)
            Me._adapter.SelectCommand.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID")
            Me._adapter.SelectCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.SelectCommand.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData(ByVal EquipmentID As Integer, ByVal ControlStripID As Integer, ByVal [Step] As Short) As DataSetChartData.DataTableChartDataDataTable
            ' Each call overwrites the values left on the shared command. A new table is filled
            ' every time, so results from earlier calls are never merged in.
            Me.Adapter.SelectCommand.Parameters(0).Value = EquipmentID
            Me.Adapter.SelectCommand.Parameters(1).Value = ControlStripID
            Me.Adapter.SelectCommand.Parameters(2).Value = [Step]
            Dim dataTable As DataSetChartData.DataTableChartDataDataTable = New DataSetChartData.DataTableChartDataDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
