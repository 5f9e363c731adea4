Option Strict Off
Option Explicit On

Namespace DataSetLastResultTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class DataTableDResultsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Connection creates this lazily and reuses it for every GetData call on this instance.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A connection made here has no connection string yet, so the caller sets one on
                ' Connection before GetData runs.
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        '''<summary>The newest result of the equipment for the strip's step first.</summary>
        Public Overridable Function GetData(ByVal EquipmentID As Integer, ByVal ControlStripID As Integer, ByVal [Step] As Short) As DataSetLastResult.DataTableDResultsDataTable
            ' The inner joins keep only results that have a Calculations row, an AimsSource row
            ' and an Equipment row. The result reaches a strip only through AimsSource, so the
            ' strip filter is applied there. Sorting DateTime descending before TOP 1 is what puts
            ' the latest result first.
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT TOP 1 ResultsSource.DateTime, Calculations.DDensity, Calculations.DRed, Calculations.DGreen, Calculations.DBlue, Equipment.Name FROM ((ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN Equipment ON ResultsSource.EquipmentID = Equipment.ID WHERE (ResultsSource.EquipmentID = ?) AND (AimsSource.ControlStripID = ?) AND (Calculations.Step = ?) ORDER BY ResultsSource.DateTime DESC", Me.Connection)
            ' The three parameters are added in the same order as the three ? marks in the WHERE
            ' clause: equipment, strip, step. OleDb ignores the names, so reordering these lines
            ' would swap the filters.
            command.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID").Value = EquipmentID
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            ' Step is bound as SmallInt to match the Short argument. For example, EquipmentID 4,
            ' ControlStripID 2 and Step 1 return the newest matching result for step 1 of strip 2
            ' on equipment 4, or an empty table if there is none.
            command.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step").Value = [Step]
            Dim dataTable As DataSetLastResult.DataTableDResultsDataTable = New DataSetLastResult.DataTableDResultsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class EquipmentTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        ''' <summary>
        ''' Lists the equipment registered under one NPR. The returned ID is the value that
        ''' DataTableDResultsTableAdapter.GetData compares with ResultsSource.EquipmentID.
        ''' </summary>
        Public Overridable Function GetData(ByVal NPR As String) As DataSetLastResult.EquipmentDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Name, NPR, ID FROM Equipment WHERE (NPR = ?)", Me.Connection)
            command.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarWChar, 1, "NPR").Value = NPR
            Dim dataTable As DataSetLastResult.EquipmentDataTable = New DataSetLastResult.EquipmentDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                ' Fill manages the connection itself, opening it if it is closed and closing it
                ' again when done.
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class
End Namespace
