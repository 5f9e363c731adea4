''' <summary>
''' Wraps a password-protected Jet database file behind table-adapter calls for an equipment table
''' and its equipment index table. Every method builds its own adapter, points it at the connection
''' string set in the constructor, and disposes it on exit, so no connection stays open between
''' calls. Equipment is removed either softly, by clearing its Enabled flag so RestoreEquipment can
''' bring it back, or permanently, by deleting the equipment row and then its index rows. Adding
''' inserts the equipment row first, then looks up its ID by name to create the matching index row.
''' Failures surface as message boxes and a False, Nothing or zero result.
''' </summary>
Public Class DataEquipment

    ''' <summary>
    ''' Connection string shared by every adapter the methods create; it is set once in the
    ''' constructor and never changed.
    ''' </summary>
    Private myConnString As String

    Public Sub New(ByVal fileName As String)
        ' The file name is wrapped in double quotes inside the Data Source value, so a path
        ' containing spaces or semicolons stays one value.
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" & fileName & """"
    End Sub

    ''' <summary>
    ''' Adds equipment name to db.
    ''' </summary>
    ''' <param name="sName">Equipment name</param>
    ''' <param name="sModel">Equipment Model</param>
    ''' <param name="sProcessName">Process name for this equipment</param>
    ''' <param name="sNPR">NPR for this piece of equipment</param>
    ''' <param name="iProcID">ID of the process which manages this equipment</param>
    Public Function AddEquipment(ByVal sName As String, ByVal sModel As String, _
                                 ByVal sProcessName As String, ByVal sNPR As String, _
                                 ByVal iProcID As Integer) _
    As Boolean

        Using adpt As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            adpt.Connection.ConnectionString = myConnString
            ' A DateTime with no value, passed later as the index row's date argument so that
            ' column starts out null.
            Dim dtmTemp As New Nullable(Of DateTime)
            ' The row is stamped with the current time and inserted with the flags True and False.
            ' A result of zero affected rows is treated as failure before any index row is
            ' written.
            If adpt.InsertQuery(Now(), _
                                sName, sModel, sNPR, _
                                sProcessName, iProcID, True, False) = 0 Then
                MessageBox.Show("Error encountered while adding equipment" _
                                , "Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Else
                ' The new ID is read back by name rather than returned by the insert. If several
                ' rows share sName, the scalar query decides which ID the index row is linked to.
                Dim eqID As Nullable(Of Integer) = adpt.ScalarQueryName(sName)
                If eqID.HasValue Then
                    Using eiAdpt As New dsMainTableAdapters.EquipmentIndexTableAdapter
                        eiAdpt.Connection.ConnectionString = myConnString
                        ' These empty nullables, the empty string and dtmTemp leave most index
                        ' columns null; only the equipment ID and the NPR carry data.
                        Dim iTmp As New Nullable(Of Integer)
                        Dim shTmp As New Nullable(Of Short)
                        If eiAdpt.InsertQuery(eqID.Value, iTmp, "", _
                                              iTmp, iTmp, shTmp, shTmp, iTmp, _
                                              dtmTemp, sNPR) _
                                              = 0 Then
                            ' The equipment row already exists here, so a False result leaves it
                            ' in the table without an index row.
                            Return False
                        End If
                    End Using
                Else
                    Return False
                End If
            End If

        End Using
        Return True
    End Function

    ''' <summary>
    ''' With bPermanentRemove False, only Enabled is cleared, so the row drops out of EqTable and
    ''' into EqDeletedTable. With True, the equipment row is deleted and then its index rows.
    ''' </summary>
    Public Function RemoveEquipment(ByVal eqID As Integer, ByVal bPermanentRemove As Boolean) As Boolean
        Dim Result As Boolean = True
        Using adpt As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            adpt.Connection.ConnectionString = myConnString
            If Not bPermanentRemove Then
                Using dt As datasetEquipment.EquipmentDataTable = _
                    adpt.GetDataByID(eqID)
                    ' An unknown ID yields an empty table, so nothing changes and the method still
                    ' returns True.
                    If dt.Rows.Count > 0 Then
                        Dim er As datasetEquipment.EquipmentRow
                        er = CType(dt.Rows(0), datasetEquipment.EquipmentRow)
                        er.Enabled = False
                        Try
                            ' Update writes the changed Enabled flag back through the same adapter
                            ' that read the row.
                            adpt.Update(dt)
                        Catch ex As Exception
                            MessageBox.Show("Error updating equipment database" _
                                            , "Error", _
                                            MessageBoxButtons.OK, _
                                            MessageBoxIcon.Error)
                            Return False
                        End Try
                    End If
                End Using
            Else
                Try
                    adpt.DeleteQueryID(eqID)
                Catch ex As Exception
                    MessageBox.Show("Error while deleting equipment" _
                                     , "Error", _
                                     MessageBoxButtons.OK, _
                                     MessageBoxIcon.Error)
                End Try
            End If
        End Using

        ' Index rows are deleted only on permanent removal; a soft-removed item keeps its index
        ' rows, so restoring it needs no index work.
        If bPermanentRemove Then
            Using eiAdpt As New dsMainTableAdapters.EquipmentIndexTableAdapter
                eiAdpt.Connection.ConnectionString = myConnString
                Try
                    eiAdpt.DeleteQueryEqID(eqID)
                Catch ex As Exception
                    MessageBox.Show("Error while deleting equipment index" _
                                     , "Error", _
                                     MessageBoxButtons.OK, _
                                     MessageBoxIcon.Error)
                End Try

            End Using
        End If

        Return True

    End Function

    ''' <summary>
    ''' Fetches the whole equipment table, sets Enabled on every row, and writes all changes back in
    ''' one Update. Rows that were already enabled are included.
    ''' </summary>
    Public Function RestoreEquipment() As Boolean

        Using adpt As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            adpt.Connection.ConnectionString = myConnString
            Using dt As datasetEquipment.EquipmentDataTable = adpt.GetData()
                For Each er As datasetEquipment.EquipmentRow In dt.Rows
                    er.Enabled = True
                Next
                Try
                    adpt.Update(dt)
                Catch ex As Exception
                    MessageBox.Show("Error updating equipment database" _
                                    , "Error", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                    Return False
                End Try
            End Using
        End Using
        Return True

    End Function

    ''' <summary>
    ''' The name is always replaced. The model is replaced only when sModel is non-empty, and the
    ''' process ID only when sModel is non-empty and iProcId is not negative. For example, sModel ""
    ''' with iProcId 3 leaves both model and process unchanged.
    ''' </summary>
    Public Function RenameEquipment(ByVal id As Integer, ByVal sNewName As String, ByVal sModel As String, ByVal iProcId As Integer) As Boolean

        Using adpt As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            adpt.Connection.ConnectionString = myConnString
            Using dt As datasetEquipment.EquipmentDataTable = _
                    adpt.GetDataByID(id)
                Dim er As datasetEquipment.EquipmentRow
                If dt.Rows.Count > 0 Then
                    er = CType(dt.Rows(0), datasetEquipment.EquipmentRow)
                    er.Name = sNewName
                    If sModel <> "" Then
                        er.Model = sModel
                        If iProcId > -1 Then
                            er.ProcessID = iProcId
                        End If
                    End If
                    Try
                        ' Zero updated rows gives False, while an ID with no row skips this block
                        ' and returns True.
                        If adpt.Update(dt) = 0 Then Return False
                    Catch ex As Exception
                        MessageBox.Show("Error while updating equipment name", "Error", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End Try


                End If
            End Using
        End Using
        Return True
    End Function

    ''' <summary>
    ''' The whole master table, or Nothing on any load error, so callers must check for Nothing
    ''' before use.
    ''' </summary>
    Public Function EqMaster() As datasetEquipment.EquipmentMasterDataTable
        Using EqMAp As New datasetEquipmentTableAdapters.EquipmentMasterTableAdapter
            EqMAp.Connection.ConnectionString = myConnString
            Try
                EqMaster = EqMAp.GetData
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Same as the parameterless overload, but filtered by NPR through the adapter's NPR query.
    ''' </summary>
    Public Function EqMaster(ByVal sNPR As String) As datasetEquipment.EquipmentMasterDataTable
        Using EqMAp As New datasetEquipmentTableAdapters.EquipmentMasterTableAdapter
            EqMAp.Connection.ConnectionString = myConnString
            Try
                EqMaster = EqMAp.GetDataByNPR(sNPR)
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Only rows with Enabled True; EqDeletedTable below returns the soft-removed rows with Enabled
    ''' False.
    ''' </summary>
    Public Function EqTable() As datasetEquipment.EquipmentDataTable
        Using EqMAp As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            EqMAp.Connection.ConnectionString = myConnString
            Try
                EqTable = EqMAp.GetDataByEnabled(True)
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function

    Public Function EqDeletedTable() As datasetEquipment.EquipmentDataTable
        Using EqMAp As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            EqMAp.Connection.ConnectionString = myConnString
            Try
                EqDeletedTable = EqMAp.GetDataByEnabled(False)
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Counts rows whose Enabled matches bEnabled. Both a query error and a null scalar give 0, so
    ''' a result of 0 cannot tell a failure from an empty table.
    ''' </summary>
    Public Function eqCount(ByVal bEnabled As Boolean) As Integer
        Dim iCount As New Nullable(Of Integer)
        Using eqAdpt As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            eqAdpt.Connection.ConnectionString = myConnString
            Try
                iCount = eqAdpt.ScalarQueryEnabled(bEnabled)
            Catch ex As Exception
                Return 0
            End Try
            If iCount.HasValue Then
                Return iCount.Value
            Else
                Return 0
            End If
        End Using
    End Function

End Class
