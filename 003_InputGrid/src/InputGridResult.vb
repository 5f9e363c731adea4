' Shows a result grid that colours each data cell by the value in the same cell of another
' InputGrid. Initialize stores the per-row limits and the reference grid, and can apply a signed
' number format. CellPainting then chooses a colour for each cell: gray when it is disabled, pink
' or pale yellow when a limit is exceeded, and green otherwise.
Imports System.Data.OleDb

Public Class InputGridResult

    Inherits InputGrid

    Private dgv As System.Windows.Forms.DataGridView


    Public Overloads Sub Initialize(ByVal datasource As DataTable, ByVal enableresult As DataTable, ByVal limits(,) As Short, ByVal refDGV As InputGrid, ByVal sHeader As String, ByVal format As Boolean, ByVal mHeight As Integer)

        MyBase.Initialize(datasource, enableresult, sHeader, mHeight)
        inputLimits = limits
        If refDGV Is Nothing Then
            dgv = Nothing
        Else
            dgv = refDGV.dgvInput
        End If

        ' Formatting is optional; the other grid settings are applied whether or not it is used.
        If format Then formatCells()
    End Sub
    Private Sub formatCells()

        For i As Integer = 1 To dgvInput.ColumnCount - 1
            ' Signed format for numeric cells: 5 shows as +05, -3 as -03 and 0 as 0.
            dgvInput.Columns(i).DefaultCellStyle.Format = "+00;-00;0"

        Next



    End Sub

    Public Sub ClearSelection()
        dgvInput.ClearSelection()

    End Sub

#Region "Grid"
    Private Sub dgvResult_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvInput.CellPainting
        If e.ColumnIndex < 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub

        If e.ColumnIndex > 0 Then
            ' The enable table has no label column, so grid column c reads entry c-1.
            If Not IsNothing(inputEnableResult) AndAlso Not CBool(inputEnableResult(e.RowIndex)(e.ColumnIndex - 1)) Then
                e.CellStyle.BackColor = Color.LightGray
            ElseIf Not IsNothing(dgv) AndAlso (IsNothing(inputLimits) OrElse inputLimits.Length = 0) Then
                If IsNumeric(dgv.Item(e.ColumnIndex, e.RowIndex).Value) Then
                    e.CellStyle.BackColor = Color.LightGreen
                End If

            ElseIf Not IsNothing(dgv) Then
                If IsNumeric(dgv.Item(e.ColumnIndex, e.RowIndex).Value) Then
                    Dim value As Integer = dgv.Item(e.ColumnIndex, e.RowIndex).Value
                    ' Positive values are checked against upper limits in rows 0 and 1, and other
                    ' values against lower limits in rows 3 and 2. A limit of 0 counts as unset.
                    ' For example, with limit 0 = 10 and limit 1 = 5, a value of 12 is pink, 7 is
                    ' pale yellow and 3 is green.
                    If value > 0 Then

                        If inputLimits(0, e.RowIndex) <> 0 AndAlso value > inputLimits(0, e.RowIndex) Then
                            e.CellStyle.BackColor = Color.LightPink
                        ElseIf inputLimits(1, e.RowIndex) <> 0 AndAlso value > inputLimits(1, e.RowIndex) Then
                            e.CellStyle.BackColor = Color.FromArgb(255, 255, 200)
                        Else
                            e.CellStyle.BackColor = Color.LightGreen
                        End If

                    Else

                        If inputLimits(3, e.RowIndex) <> 0 AndAlso value < inputLimits(3, e.RowIndex) Then
                            e.CellStyle.BackColor = Color.LightPink
                        ElseIf inputLimits(2, e.RowIndex) <> 0 AndAlso value < inputLimits(2, e.RowIndex) Then
                            e.CellStyle.BackColor = Color.FromArgb(255, 255, 200)

                        Else
                            e.CellStyle.BackColor = Color.LightGreen
                        End If
                    End If
                End If
            End If

        End If


    End Sub


#End Region


#Region "Events"


#End Region

End Class
