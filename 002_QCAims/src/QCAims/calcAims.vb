' Recomputes an aim's stored step values from its reference, offset and adjustment sources, and
' saves them only when they differ. reCalculateAim reads the source IDs through a generated
' adapter and loads step tables through StepAims and the reference, offset and adjustment step
' classes, each built from the same file name. It combines the tables, passes them to
' Specs.csSpecs.CalcResult, and lets tableCompare count the differences. openDescAims is a
' separate read-only listing of aims with their control strip and variant names.
Imports System.Windows.Forms

Namespace QCAims
Public Class calcAims
    Private myConnString As String
    Private myFileName As String

    ''' <summary>
    ''' The file name is stored as well as the connection string because the step classes are
    ''' constructed from the file name.
    ''' </summary>
    Public Sub New(ByVal filename As String)
        myFileName = filename
        myConnString = _
          "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" _
          & filename & """"

    End Sub

    ''' <summary>
    ''' The inner join drops aims whose ControlStripID matches no control strip. The right join
    ''' keeps every remaining aim and leaves VariantName null when ControlVariantID matches no
    ''' variant. Errors show A0009 and return Nothing.
    ''' </summary>
    Public Function openDescAims() As DataTable
        Dim sql As String = "SELECT AimsSource.ID as AimsSourceID,AimsSource.Code,AimsSource.Aim, AimsSource.DateTime, ControlStrips.NPR, ControlStripVariants.Name as VariantName, ControlStrips.Name, AimsSource.ControlStripID, AimsSource.ReferenceStripID, AimsSource.ReferenceOffsetID, AimsSource.ControlVariantID"
        sql &= " FROM ControlStripVariants RIGHT JOIN (ControlStrips INNER JOIN AimsSource ON ControlStrips.Index = AimsSource.ControlStripID) ON ControlStripVariants.Index = AimsSource.ControlVariantID;"
        Dim dtb As New DataTable
        Using adpt As New OleDb.OleDbDataAdapter
            Using conn As New OleDb.OleDbConnection(myConnString)
                adpt.SelectCommand = New OleDb.OleDbCommand(sql, conn)
                Try
                    adpt.Fill(dtb)
                Catch ex As Exception
                    MessageBox.Show("Error opening aims. Error code:A0009", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End Try
            End Using
        End Using
        Return dtb

    End Function

    ''' <summary>
    ''' Returns -1 when the aim row or its step table cannot be loaded; otherwise it returns the
    ''' number of changed values. Only a positive count saves newTable and sets msg to the aim name
    ''' plus the change list; otherwise msg is left as passed in.
    ''' </summary>
    Public Function reCalculateAim(ByVal aimsSourceID As Integer, ByRef msg As String) As Integer

        Dim adjustmentID As Nullable(Of Integer) = Nothing
        Dim offsetID As Nullable(Of Integer) = Nothing
        Dim referenceID As Nullable(Of Integer) = Nothing
        Dim aA As Integer = 0
        Using myAdapter As New dsAllAimsTableAdapters.DataTableAimsTableAdapter()
            myAdapter.Connection.ConnectionString = myConnString
            Using myTable As dsAllAims.DataTableAimsDataTable = myAdapter.GetDataByID(aimsSourceID)
                If myTable.Rows.Count > 0 Then
                    Dim reft As dsAllAims.DataTableAimsRow = CType(myTable.Rows(0), dsAllAims.DataTableAimsRow)
                    If Not reft.IsReferenceStripIDNull Then
                        referenceID = reft.ReferenceStripID
                    End If
                    If Not reft.IsReferenceOffsetIDNull Then
                        offsetID = reft.ReferenceOffsetID
                    End If
                    If Not reft.IsAdjustmentIDNull Then
                        adjustmentID = reft.AdjustmentID
                    End If
                Else
                    Return -1
                End If
            End Using
        End Using
        Dim aimSteps As New StepAims(myFileName)
        Dim aimTable As DataTable = aimSteps.getAimsStepsByID(aimsSourceID)
        If IsNothing(aimTable) Then Return -1
        Dim cs As Integer = aimSteps.ControlStripID
        Dim refTable As DataTable = Nothing
        ' A recalculation needs a reference table. Without one, newTable becomes aimTable itself,
        ' so the comparison finds 0 changes and nothing is saved, even if offsets or adjustments
        ' exist.
        If aimSteps.Reference AndAlso referenceID.HasValue AndAlso referenceID.Value > 0 Then
            Dim refSteps As New StepReferences(myFileName)
            refTable = refSteps.GetRefsByID(referenceID.Value)
            refSteps = Nothing
        End If
        Dim offsetTable As DataTable = Nothing
        If offsetID.HasValue AndAlso offsetID.Value > 0 Then
            Dim offsetSteps As New StepOffsets(myFileName)
            offsetTable = offsetSteps.GetOffsets(offsetID.Value)
            offsetSteps = Nothing
        End If
        Dim adjTable As DataTable = Nothing
        If adjustmentID.HasValue AndAlso adjustmentID.Value > 0 Then
            Dim ADJ As New StepAdjustments(myFileName)
            adjTable = ADJ.GetAdjustments(adjustmentID.Value)
            ADJ = Nothing
        End If
        ' newTable starts as the step layout for the aim's control strip. CalcResult fills it from
        ' the reference table combined with the offset and adjustment tables, either of which may
        ' be Nothing.
        Dim newTable As DataTable = aimSteps.newAimTable(cs)
        If Not IsNothing(refTable) Then
            Dim fulltable As DataTable = aimSteps.AddTables(refTable, offsetTable, adjTable)
            Specs.csSpecs.CalcResult(fulltable, newTable)
        Else
            newTable = aimTable
        End If
        Dim msg2 As String = ""
        aA = tableCompare(aimTable, newTable, msg2)
        If aA > 0 Then
            msg = aimSteps.Aim & vbCrLf & msg2
            aimSteps.UpdateAimSteps(newTable, aimsSourceID)
        End If
        aimSteps = Nothing
        Return aA


    End Function

    ''' <summary>
    ''' Pairs rows by index and skips column 0, which supplies the parameter label. Cells that are
    ''' null on either side are skipped, and values are compared as integers. For example, row P1
    ''' with column D changing from 120 to 123 adds "Parameter: P1, Value: D from 120 to 123" and
    ''' counts 1. newTable needs at least as many rows as aimTable and the same column order.
    ''' </summary>
    Private Function tableCompare(ByVal aimTable As DataTable, ByVal newTable As DataTable, ByRef msg As String) As Integer

        Dim iCnt As Integer = 0
        For k = 0 To aimTable.Rows.Count - 1
            For j = 1 To aimTable.Columns.Count - 1
                If IsDBNull(aimTable.Rows(k).Item(j)) = False AndAlso _
                       IsDBNull(aimTable.Rows(k).Item(j)) = False AndAlso IsDBNull(newTable.Rows(k).Item(j)) = False Then
                    If CInt(aimTable.Rows(k).Item(j)) <> CInt(newTable.Rows(k).Item(j)) Then
                        msg = msg & " Parameter: " & aimTable.Rows(k).Item(0).ToString & ", Value: " & aimTable.Columns(j).ColumnName & " from " & CStr(aimTable.Rows(k).Item(j)) & " to " & CStr(newTable.Rows(k).Item(j)) & vbCrLf
                        iCnt += 1
                    End If
                End If
            Next j
        Next
        Return iCnt
    End Function

End Class
End Namespace
