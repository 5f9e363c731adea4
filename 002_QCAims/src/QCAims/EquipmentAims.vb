' Keeps the equipment index, which links each piece of equipment to control strip types and their
' aims, in a Jet OLE DB database through generated table adapters. The constructor builds one
' connection string from the database file name. Every method creates its own adapter and sets
' that string on it before querying, so no connection stays open between calls. The remove, hide
' and assign methods load the index rows for one equipment ID and change them in memory, asking
' the user where the change is visible. They then save with a single adapter Update, and a failed
' Update is reported with a message box and False instead of an exception.
Imports System.Windows.Forms

Namespace QCAims
Public Class EquipmentAims
    Private myConnString As String
    ''' <summary>
    ''' The file name goes inside double quotes in the Data Source value, so a path containing
    ''' spaces or semicolons is read as one value.
    ''' </summary>
    Public Sub New(ByVal filename As String)
        myConnString = _
          "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" _
          & filename & """"
    End Sub

    ''' <summary>
    ''' Returns the rows from the adapter's GetDatabyEnabled query. A database error is shown as
    ''' A1790 and the method returns Nothing, so callers must check for Nothing before binding or
    ''' iterating.
    ''' </summary>
    Public Function EquipmentAimsIndex() As dsEquipmentIndex.EquipmentAimsDataTable

        Using equipmentAimsAdapter As New dsEquipmentIndexTableAdapters.EquipmentAimsTableAdapter
            equipmentAimsAdapter.Connection.ConnectionString = myConnString
            Dim eqtable As dsEquipmentIndex.EquipmentAimsDataTable
            Try
                eqtable = equipmentAimsAdapter.GetDatabyEnabled()
            Catch ex As Exception
                MessageBox.Show("Error A1790: Cannot retrieve data from database.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try

            Return eqtable
        End Using
    End Function
    ''' <summary>
    ''' Gives True when the count query finds at least one index row pairing this equipment with
    ''' this aim source, and False only for a count of 0. It reads and never writes.
    ''' </summary>
    Public Function isAimAssigned(ByVal eqID As Integer, ByVal AimsSourceid As Integer) As Boolean

        Using myEquipmentIndexAdapter As New dsEquipmentIndexTableAdapters.EquipmentIndexTableAdapter
            myEquipmentIndexAdapter.Connection.ConnectionString = myConnString
            Dim i As Integer = CInt(myEquipmentIndexAdapter.ScalarQueryCountofEqAims(eqID, AimsSourceid))
            If i = 0 Then Return False
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Unlinks an aim from one equipment/control strip pair. iCnt counts every index row for the
    ''' equipment, not just those for this control strip, and it chooses between clearing and
    ''' deleting. With a single row the equipment must stay listed, so only its link fields are
    ''' nulled. It returns False when the equipment has no rows, no row matches the control strip,
    ''' or the save fails.
    ''' </summary>
    Public Function RemoveShareTable(ByVal eqID As Integer, ByVal csid As Integer, ByVal AimsSourceid As Integer) As Boolean

        Using myEquipmentIndexTableAdapter As New dsEquipmentIndexTableAdapters.EquipmentIndexTableAdapter
            myEquipmentIndexTableAdapter.Connection.ConnectionString = myConnString
            Dim iCnt As Integer = CInt(myEquipmentIndexTableAdapter.ScalarQueryCountOfEq(eqID))
            If iCnt = 0 Then Return False
            Using equipmentIndexDataTable As dsEquipmentIndex.EquipmentIndexDataTable = myEquipmentIndexTableAdapter.GetDataByEqIDCSID(eqID, csid)
                If equipmentIndexDataTable.Rows.Count > 0 Then
                    ' determine number of occurences of this equipment to determine clear row or delete
                    If iCnt = 1 Then 'keep the row and delete content where aim = this Aim
                        ' Only the first row for the pair is examined. Its link fields are nulled
                        ' only if it holds the aim being removed; otherwise the unchanged table is
                        ' saved and the method still returns True.
                        Dim myrow As dsEquipmentIndex.EquipmentIndexRow = CType(equipmentIndexDataTable.Rows(0), dsEquipmentIndex.EquipmentIndexRow)
                        ' Compare aims to verify that aim is to be cleared
                        If myrow.AimsSourceID = AimsSourceid Then
                            myrow.SetControlStripIDNull()
                            myrow.SetControlStripNameNull()
                            myrow.SetVariantIDNull()
                            myrow.SetAimsSourceIDNull()
                        End If

                    Else
                        ' With more than one row for the equipment, the first matching row is
                        ' deleted without comparing its aim. For example, equipment with rows for
                        ' two control strips has iCnt = 2, so removing either strip deletes that
                        ' row and keeps the other.
                        equipmentIndexDataTable.Rows(0).Delete()
                    End If
                    Try
                        myEquipmentIndexTableAdapter.Update(equipmentIndexDataTable)
                    Catch ex As Exception
                        ' A failed update shows A1495 and the method returns False.
                        MessageBox.Show("Error A1495", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End Try
                Else
                    Return False
                End If
            End Using

        End Using
        Return True
    End Function

    ''' <summary>
    ''' Works like RemoveShareTable but never deletes, because stored results exist for the pair.
    ''' With several rows for the equipment the row is hidden; with a single row only its aim is
    ''' cleared, so the equipment stays visible. csName is used only in the prompt text, and
    ''' declining either prompt returns False before anything is saved.
    ''' </summary>
    Public Function hideShareTable(ByVal eqID As Integer, ByVal csid As Integer, ByVal AimsSourceid As Integer, ByVal csName As String) As Boolean
        Using myEquipmentIndexTableAdapter As New dsEquipmentIndexTableAdapters.EquipmentIndexTableAdapter
            myEquipmentIndexTableAdapter.Connection.ConnectionString = myConnString
            Dim iCnt As Integer = CInt(myEquipmentIndexTableAdapter.ScalarQueryCountOfEq(eqID))
            If iCnt = 0 Then Return False
            Using myTable As dsEquipmentIndex.EquipmentIndexDataTable = myEquipmentIndexTableAdapter.GetDataByEqIDCSID(eqID, csid)
                If myTable.Rows.Count > 0 Then
                    ' determine number of occurrences of this equipment to determine clear row or delete
                    Dim myrow As dsEquipmentIndex.EquipmentIndexRow = CType(myTable.Rows(0), dsEquipmentIndex.EquipmentIndexRow)
                    If iCnt > 1 Then
                        ' If the first row holds a different aim, neither branch changes it and
                        ' the unchanged table is saved, returning True.
                        If myrow.AimsSourceID = AimsSourceid Then 'and verify aim matches
                            Dim ANS As DialogResult = MessageBox.Show("There are stored results for this equipment/control strip type:" & csName & vbCrLf _
                                         & "Unchecking this aim will hide the equipment/control strip type on the equipment list." & vbCrLf _
                                         & "It can be restored by re-checking an aim for this control strip type." & vbCrLf _
                                         & vbCrLf & "Do you wish to continue?.", "Remove assigned aim", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                            If ANS = Windows.Forms.DialogResult.Yes Then
                                ' Hidden keeps the row and its control strip link.
                                ' UpdateAddShareTable sets Hidden back to False when an aim is
                                ' assigned to this control strip again.
                                myrow.Hidden = True
                            Else
                                Return False
                            End If
                        End If
                    Else
                        If myrow.AimsSourceID = AimsSourceid Then ' and verify aim matches
                            Dim ANS As DialogResult = MessageBox.Show("There are stored results for this equipment/control strip type:" & csName & vbCrLf _
                                           & "Unchecking this aim will clear the aim; no aim will be assigned." & vbCrLf _
                                           & "It can be restored by re-checking an aim for this control strip type." & vbCrLf _
                                           & vbCrLf & "Do you wish to continue?.", "Remove assigned aim", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                            If ANS = Windows.Forms.DialogResult.Yes Then
                                ' Only AimsSourceID is nulled, and the control strip and variant
                                ' stay. UpdateAddShareTable matches rows by ControlStripID, so
                                ' re-checking an aim for this strip refills this same row.
                                myrow.SetAimsSourceIDNull()
                            Else
                                Return False
                            End If
                        End If
                    End If
                    Try
                        myEquipmentIndexTableAdapter.Update(myTable)
                    Catch ex As Exception
                        ' A failed update shows A2027 and the method returns False.
                        MessageBox.Show("Error A2027", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End Try
                Else
                    Return False
                End If
            End Using
        End Using
        Return True

    End Function

    ''' <summary>
    ''' Assigns an aim in three tiers, each tried only if the one before assigned nothing. It first
    ''' updates rows already linked to this control strip, then fills rows with no aim, and finally
    ''' adds a new row. VarID is written only when positive, so 0 leaves an existing variant
    ''' unchanged.
    ''' </summary>
    Public Function UpdateAddShareTable(ByVal CSID As Integer, ByVal npr As String, ByVal CSName As String, ByVal VarID As Integer, ByVal AimsSourceid As Integer, ByVal eqID As Integer) As Boolean

        Using myEquipmentIndexTableAdapter As New dsEquipmentIndexTableAdapters.EquipmentIndexTableAdapter
            myEquipmentIndexTableAdapter.Connection.ConnectionString = myConnString
            Dim AimsAssigned As Boolean = False
            Using eqTable As dsEquipmentIndex.EquipmentIndexDataTable = myEquipmentIndexTableAdapter.GetDataByEqID(eqID)
                ' Every row with this ControlStripID is updated, not just the first. Hidden is
                ' cleared, so a row hidden by hideShareTable shows again.
                For Each er As dsEquipmentIndex.EquipmentIndexRow In eqTable.Rows
                    If er.IsControlStripIDNull = False Then
                        If er.ControlStripID = CSID Then
                            er.AimsSourceID = AimsSourceid
                            If VarID > 0 Then
                                er.VariantID = VarID
                            End If
                            er.NPR = npr
                            er.ControlStripName = CSName
                            er.Hidden = False
                            AimsAssigned = True
                        End If
                    End If
                Next
                ' Populate empty rows before adding new row
                If Not AimsAssigned Then
                    ' Every empty row receives the same assignment with Status 3. For example,
                    ' equipment with row A (aim null) and row B (aim 0) and no row for CSID ends
                    ' with both A and B pointing at CSID.
                    For Each er As dsEquipmentIndex.EquipmentIndexRow In eqTable.Rows
                        If er.IsAimsSourceIDNull OrElse er.AimsSourceID = 0 Then
                            er.ControlStripID = CSID
                            er.ControlStripName = CSName
                            er.Status = 3
                            er.AimsSourceID = AimsSourceid
                            er.NPR = npr
                            If VarID > 0 Then
                                er.VariantID = VarID
                            End If
                            er.ControlStripName = CSName
                            er.Hidden = False
                            AimsAssigned = True
                        End If
                    Next

                End If
                ' The new row is added to the in-memory table before the user is asked. If the
                ' user cancels, the method returns before Update, so nothing is saved.
                If AimsAssigned = False Then
                    Dim newRow As dsEquipmentIndex.EquipmentIndexRow = eqTable.NewEquipmentIndexRow()
                    ' populate row
                    newRow.EquipmentID = eqID
                    newRow.AimsSourceID = AimsSourceid
                    newRow.ControlStripName = CSName
                    newRow.ControlStripID = CSID
                    newRow.NPR = npr
                    newRow.Status = 3  ' Frequency method as default since it will not have a legacy reference
                    If VarID > 0 Then
                        newRow.VariantID = VarID
                    End If
                    eqTable.AddEquipmentIndexRow(newRow)

                End If

                ' Only the new-row case asks for confirmation; changes to existing rows are saved
                ' without a prompt.
                If AimsAssigned = False Then
                    If MessageBox.Show(CSName & vbCrLf & _
                        "This is a new Control Strip type assignment for this equipment" & vbCrLf & _
                        "so a new row will added to the equipment list.", "New control strip aim assignment", _
                        MessageBoxButtons.OKCancel, MessageBoxIcon.Information) <> _
                        Windows.Forms.DialogResult.OK Then Return False


                End If
                Try
                    myEquipmentIndexTableAdapter.Update(eqTable)
                Catch ex As Exception
                    MessageBox.Show("Error updating aims. Error code:A1560", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' As in the remove and hide methods, a failed update here returns False.
                    Return False
                End Try
            End Using

        End Using
        Return True
    End Function

End Class
End Namespace
