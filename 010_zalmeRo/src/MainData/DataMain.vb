' Reads main equipment data and seeds the equipment index in a Jet database file whose name is
' given to the constructor. The constructor builds the connection string that both methods give to
' their typed table adapters; an empty file name only shows an error and leaves it unset.
' MainDataTable returns the adapter's rows for the argument True, or Nothing after a message when
' the query fails. checkEqIndex fills an empty EquipmentIndex table with one row per Equipment
' row.
Namespace MainData
Public Class DataMain

    Public Function MainDataTable() As dsMain.MainDataTable
        ' get equipment across multiple labs - must allow for labid 1000
        Using da As New zalmeRo.dsMainTableAdapters.MainTableAdapter
            da.Connection.ConnectionString = myConnString
            Try
                Return da.GetData(True)
            Catch ex As Exception
                MessageBox.Show("Error code: M0021" & vbCrLf & "Database error. Try rebuilding database.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try
        End Using
    End Function

#Region "Implementation"
    Private myConnString As String
    Private Sub checkEqIndex()
        Using da As New zalmeRo.dsMainTableAdapters.EquipmentIndexTableAdapter
            da.Connection.ConnectionString = myConnString

            ' check where index table is empty
            ' must have equipment conf
            Dim dtIndex As dsMain.EquipmentIndexDataTable = da.GetData
            ' Any existing index row ends the method, so rows are added only when the table is
            ' completely empty.
            If dtIndex.Rows.Count > 0 Then Exit Sub


            Dim daEquip As New zalmeRo.datasetEquipmentTableAdapters.EquipmentTableAdapter
            daEquip.Connection.ConnectionString = myConnString
            Dim dtEquip As datasetEquipment.EquipmentDataTable = daEquip.GetData

            For Each equ As datasetEquipment.EquipmentRow In dtEquip.Rows
                Dim indexRow As dsMain.EquipmentIndexRow = dtIndex.NewEquipmentIndexRow
                indexRow.EquipmentID = equ.ID
                ' Status 3 is the same value Status.getStatus assigns when no result row exists,
                ' and Monitors starts at 0.
                indexRow.Status = 3
                indexRow.Monitors = 0
                dtIndex.AddEquipmentIndexRow(indexRow)

            Next
            Try
                da.Update(dtIndex)
            Catch ex As Exception
                MessageBox.Show("Error updating index data file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

        End Using

    End Sub
#End Region

#Region "Constructors"
    Public Sub New(ByVal fileName As String)
        If fileName <> "" Then
            myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" + fileName + """"
        Else
            MessageBox.Show("Error code: M0111", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region

End Class
End Namespace
