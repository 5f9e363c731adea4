''' <summary>
''' Pulls settings from a web service and merges them into a local Jet database: control strips with
''' their variants, process inputs, results and limits, then equipment master entries and processes.
''' getUpdates is the only public entry point. It fetches all three web datasets first, then calls
''' the private update methods in a fixed order. Each of those methods loads one local table through
''' a typed table adapter, merges the web rows into it in memory using filtered DataViews, and
''' writes the changes back with a single adapter Update call. The connection string built by the
''' constructor is the only shared state. Equipment and process rows that are absent from the web
''' data are deleted locally, while the control strip tables only gain or change rows.
''' </summary>
Public Class update
    ''' <summary>
    ''' Built once in New. Every update method assigns it to its adapter's connection before calling
    ''' GetData, so all reads and writes go to the database file passed to the constructor.
    ''' </summary>
    Private myConnString As String

    ''' <summary>
    ''' Returns True with totCount set to the summed affected-row counts, or False with msg set to a
    ''' fixed error code. The three phases each have their own Try, and a failure stops the later
    ''' phases. Rows already saved by an earlier phase stay saved, because each adapter Update has
    ''' run by then. totCount is reset to 0 only when the control strip phase fails; after a fetch
    ''' or equipment/process failure it keeps whatever the caller passed in. msg is not touched on
    ''' success.
    ''' </summary>
    Public Function getUpdates(ByVal LabID As String, ByVal RegCode As String, ByRef totCount As Integer, ByRef msg As String) As Boolean

        Dim WebServiceProxy As New zalmeroData.QCDataService
        Dim ThisRecCount As Integer
        ' These stay unassigned until the first Try succeeds. Every failure path there returns
        ' before they are read.
        Dim ControlStripDataset As zalmeroData.sqlControlStrips, EquipmentDataset As zalmeroData.sqlMasterEquipment, ProcessDataset As zalmeroData.dsProcess
        Dim updated As Integer
        Dim processUpdated As Integer

        'get local site data
        Try
            ' All three datasets are fetched before any local write, so a failure in any of these
            ' calls returns False with the local database unchanged.
            ControlStripDataset = WebServiceProxy.CSSpecifications8(LabID, RegCode)
            EquipmentDataset = WebServiceProxy.Equipment(LabID, RegCode)
            ProcessDataset = WebServiceProxy.Process(LabID, RegCode)
        Catch ex As Exception
            msg = "Error UP0016"
            Return False
        Finally
            ' The proxy is disposed on both the success and failure paths, before any local table
            ' is opened.
            WebServiceProxy.Dispose()
        End Try

        'Update local database
        Try
            ' Strips are merged first, then the variants, inputs, results and limits, each of
            ' which carries a ControlStripID.
            ThisRecCount = updateCS(ControlStripDataset)
            ' The value from updateCSVariants is not captured, so variant rows it saves are not
            ' included in totCount.
            updateCSVariants(ControlStripDataset)
            ' Running total of affected rows. For example, 2 strips, 3 inputs, 0 results and 1
            ' limit give ThisRecCount = 6.
            ThisRecCount = ThisRecCount + updateCSInputs(ControlStripDataset)
            ThisRecCount = ThisRecCount + updateCSResults(ControlStripDataset)
            ThisRecCount = ThisRecCount + updateCSLimits(ControlStripDataset)
        Catch ex As Exception
            totCount = 0
            msg = "Error UP0032"
            Return False
        End Try

        Try
            ' Equipment is merged before processes. If updateEquipment throws, updateProcess does
            ' not run and the equipment rows are not counted.
            updated = updateEquipment(EquipmentDataset)
            processUpdated = updateProcess(ProcessDataset)
        Catch ex As Exception
            msg = "Error UP0042"
            Return False
        End Try


        ' Continuing the example, 6 control strip rows plus 4 equipment rows plus 1 process row
        ' give totCount = 11.
        totCount = ThisRecCount + updated + processUpdated

        Return True

    End Function

#Region "Update Equipment"
    ''' <summary>
    ''' Makes the local EquipmentMaster table mirror the web table, matching rows on the Model,
    ''' Process and NPR triple. Since only those three columns are copied, a matched row has nothing
    ''' to change, so rows are only deleted or inserted. The result is the adapter's affected-row
    ''' count, which covers both deletions and insertions.
    ''' </summary>
    Private Function updateEquipment(ByVal UpdateEqDataset As zalmeroData.sqlMasterEquipment) As Integer
        Dim EqDataset As dsEquipment.EquipmentMasterDataTable
        Dim adp As New dsEquipmentTableAdapters.EquipmentMasterTableAdapter
        adp.Connection.ConnectionString = myConnString
        EqDataset = adp.GetData

        ' First pass: each local row with no matching triple in the web table is marked for
        ' deletion. Rows loaded by GetData are Unchanged, so Delete only marks them Deleted and
        ' does not remove them from Rows while the loop enumerates it.
        For Each dr As dsEquipment.EquipmentMasterRow In EqDataset.Rows
            ''''''''''''''delete all uneccesary rows
            Dim tempDV As New DataView(UpdateEqDataset.Tables("EquipmentMaster"))
            With tempDV
                ' Embedded single quotes are doubled so the value stays a valid filter literal.
                ' For example, a model named A'B is filtered as 'A''B'.
                .RowFilter = "Model='" & dr.Model.Replace("'", "''") & "' AND Process='" & dr.Process.Replace("'", "''") & "' AND NPR='" & dr.NPR.Replace("'", "''") & "'"
            End With
            If tempDV.Count = 0 Then
                dr.Delete()
            End If
        Next

        ' Second pass: each web row whose triple is not found locally is appended. The DataView is
        ' rebuilt per row and includes rows added earlier in this loop, so a triple repeated in
        ' the web data is inserted only once.
        For Each dr As zalmeroData.sqlMasterEquipment.EquipmentMasterRow In UpdateEqDataset.Tables("EquipmentMaster").Rows
            ''''''''''''''Add missing records
            Dim tempDV As New DataView(EqDataset)
            With tempDV
                .RowFilter = "Model='" & dr.Model.Replace("'", "''") & "' AND Process='" & dr.Process.Replace("'", "''") & "' AND NPR='" & dr.NPR.Replace("'", "''") & "'"
            End With
            If tempDV.Count = 0 Then
                Dim drNew As dsEquipment.EquipmentMasterRow
                drNew = EqDataset.NewEquipmentMasterRow
                drNew.Model = dr.Model
                drNew.NPR = dr.NPR
                drNew.Process = dr.Process
                EqDataset.AddEquipmentMasterRow(drNew)
            End If
        Next
        ' Sends the Deleted and Added rows to the database in one call.
        Return adp.Update(EqDataset)
    End Function

#End Region


#Region "Update Control Strips"
    ''' <summary>
    ''' Upserts the local ControlStripVariants table keyed on Index. For existing rows,
    ''' ControlStripID, Name and Sort are assigned without comparing them first, unlike the other
    ''' control strip merges. Any exception during the save propagates to getUpdates, which then
    ''' reports the control strip phase error.
    ''' </summary>
    Private Function updateCSVariants(ByVal UpdateCSDataset As zalmeroData.sqlControlStrips) As Integer
        Dim webDS As zalmeroData.sqlControlStrips.ControlStripVariantsDataTable
        webDS = UpdateCSDataset.Tables("ControlStripVariants")
        Using adp As New dsControlStripsTableAdapters.ControlStripVariantsTableAdapter
            adp.Connection.ConnectionString = myConnString

            Using localDS As dsControlStrips.ControlStripVariantsDataTable = adp.GetData()

                For Each lr As zalmeroData.sqlControlStrips.ControlStripVariantsRow In webDS
                    Dim tempDV As New DataView(localDS)
                    ' The Index value is placed in the filter unquoted.
                    tempDV.RowFilter = "Index=" & lr.Index.ToString
                    'Find in localDS
                    Dim newRow As dsControlStrips.ControlStripVariantsRow
                    If tempDV.Count = 0 Then
                        newRow = localDS.NewControlStripVariantsRow
                        newRow.Index = lr.Index
                    Else
                        ' If several local rows share the same Index, only the first match
                        ' receives the web values.
                        newRow = tempDV.Item(0).Row  'assign the existing row
                    End If

                    'Assign field values
                    newRow.ControlStripID = lr.ControlStripID
                    newRow.Name = lr.Name
                    newRow.Sort = lr.Sort
                    'Add new row if needed
                    If tempDV.Count = 0 Then
                        localDS.AddControlStripVariantsRow(newRow)
                    End If
                Next
                Try
                    adp.Update(localDS)
                Catch ex As Exception
                    Throw
                End Try

            End Using
        End Using

    End Function
    ''' <summary>
    ''' Upserts the local ControlStrips table keyed on Index and returns the adapter's affected-row
    ''' count. A new row gets every field from the web row, skipping the nullable fields that are
    ''' null on the web so they stay unset locally. An existing row is handed to updateCSRow.
    ''' </summary>
    Private Function updateCS(ByVal UpdateCSDataset As zalmeroData.sqlControlStrips) As Integer
        'updateCS will return the number of updated records in the local database
        'get data from update servei
        'compare data with local data.

        Using t As New dsControlStripsTableAdapters.ControlStripsTableAdapter
            t.Connection.ConnectionString = myConnString

            Using localControlStripTable As dsControlStrips.ControlStripsDataTable = t.GetData() 'local data contained here


                ' The table is looked up by name in the web dataset. The lower-case name still
                ' resolves because DataTableCollection lookup ignores case when the name is
                ' unique.
                For Each dr As zalmeroData.sqlControlStrips.controlstripsRow In UpdateCSDataset.Tables("controlstrips").Rows
                    'update records found in webservice that already exist in local database as updates
                    'find strip in local database
                    Dim csDV As New DataView(localControlStripTable)
                    csDV.RowFilter = "Index=" & dr.Index.ToString
                    'Find in localControlStripTable
                    Dim newRow As dsControlStrips.ControlStripsRow
                    If csDV.Count = 0 Then
                        newRow = localControlStripTable.NewControlStripsRow
                        newRow.Index = dr.Index
                        newRow.Aim = dr.Aim
                        newRow.Reference = dr.Reference
                        If Not dr.IsDescriptionNull Then
                            newRow.Description = dr.Description
                        End If
                        If Not dr.IsHiddenNull Then
                            newRow.Hidden = dr.Hidden
                        End If
                        If Not dr.IsInstructionsNull Then
                            newRow.Instructions = dr.Instructions
                        End If
                        newRow.Manufacturer = dr.Manufacturer
                        newRow.Name = dr.Name
                        newRow.NPR = dr.NPR
                        ' The web column ReversOffsets feeds the local column ReverseOffsets.
                        If Not dr.IsReversOffsetsNull Then
                            newRow.ReverseOffsets = dr.ReversOffsets
                        End If
                        localControlStripTable.AddControlStripsRow(newRow)
                    Else
                        ' The row stays in the local table, so changes made by updateCSRow are
                        ' included in the Update below.
                        newRow = csDV.Item(0).Row  'assign the existing row
                        updateCSRow(newRow, dr)

                    End If
                Next

                Return t.Update(localControlStripTable)
            End Using
        End Using

    End Function

    ''' <summary>
    ''' Copies web values onto an existing local strip row, assigning a column only when its value
    ''' differs. Where the web value of Description, Hidden, Instructions or ReverseOffsets is null,
    ''' the local value is left as it is rather than cleared. This differs from the input, result
    ''' and limit merges, which null the local field.
    ''' </summary>
    Private Sub updateCSRow(ByVal newrow As dsControlStrips.ControlStripsRow, ByVal dr As zalmeroData.sqlControlStrips.controlstripsRow)
        If newrow.Aim <> dr.Aim Then
            newrow.Aim = dr.Aim
        End If
        If newrow.Reference <> dr.Reference Then
            newrow.Reference = dr.Reference
        End If

        If Not dr.IsDescriptionNull Then
            ' A local null counts as different, so a web description always replaces an empty
            ' local one.
            If newrow.IsDescriptionNull OrElse newrow.Description <> dr.Description Then
                newrow.Description = dr.Description
            End If
        End If

        If Not dr.IsHiddenNull Then
            If newrow.Hidden <> dr.Hidden Then
                newrow.Hidden = dr.Hidden
            End If
        End If
        If newrow.Manufacturer <> dr.Manufacturer Then
            newrow.Manufacturer = dr.Manufacturer
        End If
        If newrow.Name <> dr.Name Then
            newrow.Name = dr.Name
        End If
        If newrow.NPR <> dr.NPR Then
            newrow.NPR = dr.NPR
        End If

        If Not dr.IsInstructionsNull Then
            If newrow.IsInstructionsNull OrElse newrow.Instructions <> dr.Instructions Then
                newrow.Instructions = dr.Instructions
            End If
        End If
        If Not dr.IsReversOffsetsNull Then
            If newrow.ReverseOffsets <> dr.ReversOffsets Then
                newrow.ReverseOffsets = dr.ReversOffsets
            End If
        End If
    End Sub
    ''' <summary>
    ''' Upserts the local ProcessInputs table keyed on the ControlStripID plus Step pair and returns
    ''' the adapter's affected-row count. Density, Red, Green and Blue are nullable. On insert a
    ''' null web value leaves the field unset. On update a null web value clears the local one, so
    ''' the local row ends up matching the web row, nulls included.
    ''' </summary>
    Private Function updateCSInputs(ByVal UpdateCSDataset As zalmeroData.sqlControlStrips) As Integer
        Using adp As New dsControlStripsTableAdapters.ProcessInputsTableAdapter
            adp.Connection.ConnectionString = myConnString

            Using localDS As dsControlStrips.ProcessInputsDataTable = adp.GetData()
                For Each dr As zalmeroData.sqlControlStrips.ProcessInputsRow In UpdateCSDataset.Tables("processinputs").Rows
                    Dim tempDV As New DataView(localDS)
                    ' _Step is the generated property for the Step column, since Step is a
                    ' reserved word in Visual Basic. The filter uses the column name itself.
                    tempDV.RowFilter = "ControlStripID=" & dr.ControlStripID.ToString & " AND Step=" & dr._Step
                    If tempDV.Count = 0 Then
                        'insert row into database
                        Dim newRow As dsControlStrips.ProcessInputsRow
                        newRow = localDS.NewProcessInputsRow
                        newRow.ControlStripID = dr.ControlStripID
                        If Not dr.IsDensityNull Then
                            newRow.Density = dr.Density
                        End If
                        If Not dr.IsRedNull Then
                            newRow.Red = dr.Red
                        End If
                        If Not dr.IsGreenNull Then
                            newRow.Green = dr.Green
                        End If
                        If Not dr.IsBlueNull Then
                            newRow.Blue = dr.Blue
                        End If
                        newRow.DisplayOrder = dr.DisplayOrder
                        newRow._Step = dr._Step
                        newRow.StepName = dr.StepName

                        localDS.AddProcessInputsRow(newRow)
                    Else
                        'update row values
                        Dim newRow As dsControlStrips.ProcessInputsRow
                        ' The first local row with this key is updated. Each field is compared
                        ' before it is assigned, so a row whose values already match is left
                        ' unchanged.
                        newRow = tempDV.Item(0).Row
                        If newRow.ControlStripID <> dr.ControlStripID Then newRow.ControlStripID = dr.ControlStripID
                        If Not dr.IsDensityNull Then
                            If newRow.IsDensityNull OrElse newRow.Density <> dr.Density Then
                                newRow.Density = dr.Density
                            End If
                        Else
                            ' Example: the web Red is null and the local Red holds 120, so the
                            ' local Red is set to null.
                            If Not newRow.IsDensityNull Then
                                newRow.SetDensityNull()
                            End If
                        End If
                        If Not dr.IsRedNull Then
                            If newRow.IsRedNull OrElse newRow.Red <> dr.Red Then
                                newRow.Red = dr.Red
                            End If
                        Else
                            If Not newRow.IsRedNull Then
                                newRow.SetRedNull()
                            End If
                        End If
                        If Not dr.IsGreenNull Then
                            If newRow.IsGreenNull OrElse newRow.Green <> dr.Green Then
                                newRow.Green = dr.Green
                            End If
                        Else
                            If Not newRow.IsGreenNull Then
                                newRow.SetGreenNull()
                            End If
                        End If
                        If Not dr.IsBlueNull Then
                            If newRow.IsBlueNull OrElse newRow.Blue <> dr.Blue Then
                                newRow.Blue = dr.Blue
                            End If
                        Else
                            If Not newRow.IsBlueNull Then
                                newRow.SetBlueNull()
                            End If
                        End If
                        If newRow._Step <> dr._Step Then newRow._Step = dr._Step
                        If newRow.DisplayOrder <> dr.DisplayOrder Then newRow.DisplayOrder = dr.DisplayOrder
                        If newRow.StepName <> dr.StepName Then newRow.StepName = dr.StepName

                    End If
                Next

                ' Saves the Added and Modified rows. No local input rows are deleted, even if they
                ' are absent from the web data.
                Return adp.Update(localDS)
            End Using 'locaDS
        End Using 'adp
    End Function

    ''' <summary>
    ''' Same merge as updateCSInputs, keyed on ControlStripID plus Step, applied to ProcessResults.
    ''' Parameter takes the place of StepName. Null web values for density and colour clear the
    ''' local ones on update.
    ''' </summary>
    Private Function updateCSResults(ByVal UpdateCSDataset As zalmeroData.sqlControlStrips) As Integer
        Using adp As New dsControlStripsTableAdapters.ProcessResultsTableAdapter
            adp.Connection.ConnectionString = myConnString

            Using localDS As dsControlStrips.ProcessResultsDataTable = adp.GetData()
                For Each dr As zalmeroData.sqlControlStrips.ProcessResultsRow In UpdateCSDataset.Tables("processresults").Rows
                    Dim tempDV As New DataView(localDS)
                    tempDV.RowFilter = "ControlStripID=" & dr.ControlStripID.ToString & " AND Step=" & dr._Step
                    If tempDV.Count = 0 Then
                        'insert row into database
                        Dim newRow As dsControlStrips.ProcessResultsRow
                        newRow = localDS.NewProcessResultsRow
                        newRow.ControlStripID = dr.ControlStripID
                        If Not dr.IsDensityNull Then
                            newRow.Density = dr.Density
                        End If
                        If Not dr.IsRedNull Then
                            newRow.Red = dr.Red
                        End If
                        If Not dr.IsGreenNull Then
                            newRow.Green = dr.Green
                        End If
                        If Not dr.IsBlueNull Then
                            newRow.Blue = dr.Blue
                        End If
                        newRow.DisplayOrder = dr.DisplayOrder
                        newRow._Step = dr._Step
                        newRow.Parameter = dr.Parameter
                        localDS.AddProcessResultsRow(newRow)
                    Else
                        'update row values
                        Dim newRow As dsControlStrips.ProcessResultsRow
                        ' The first local row matching the key is the one updated.
                        newRow = tempDV.Item(0).Row
                        If newRow.ControlStripID <> dr.ControlStripID Then newRow.ControlStripID = dr.ControlStripID
                        If Not dr.IsDensityNull Then
                            If newRow.IsDensityNull OrElse newRow.Density <> dr.Density Then
                                newRow.Density = dr.Density
                            End If
                        Else
                            If Not newRow.IsDensityNull Then
                                newRow.SetDensityNull()
                            End If
                        End If
                        If Not dr.IsRedNull Then
                            If newRow.IsRedNull OrElse newRow.Red <> dr.Red Then
                                newRow.Red = dr.Red
                            End If
                        Else
                            If Not newRow.IsRedNull Then
                                newRow.SetRedNull()
                            End If
                        End If

                        If Not dr.IsGreenNull Then
                            If newRow.IsGreenNull OrElse newRow.Green <> dr.Green Then
                                newRow.Green = dr.Green
                            End If
                        Else
                            If Not newRow.IsGreenNull Then
                                newRow.SetGreenNull()
                            End If
                        End If

                        If Not dr.IsBlueNull Then
                            If newRow.IsBlueNull OrElse newRow.Blue <> dr.Blue Then
                                newRow.Blue = dr.Blue
                            End If
                        Else
                            If Not newRow.IsBlueNull Then
                                newRow.SetBlueNull()
                            End If
                        End If

                        If newRow.DisplayOrder <> dr.DisplayOrder Then newRow.DisplayOrder = dr.DisplayOrder
                        If newRow._Step <> dr._Step Then newRow._Step = dr._Step
                        If newRow.Parameter <> dr.Parameter Then newRow.Parameter = dr.Parameter

                    End If
                Next

                ' Returns the count of inserted and changed rows. Local result rows missing from
                ' the web data are kept.
                Return adp.Update(localDS)
            End Using 'locaDS
        End Using 'adp
    End Function
    ''' <summary>
    ''' Same upsert pattern for ProcessLimits, keyed on ControlStripID plus Step. Each of the five
    ''' limit fields is copied when present. On update, a field that is null on the web clears the
    ''' local field.
    ''' </summary>
    Private Function updateCSLimits(ByVal UpdateCSDataset As zalmeroData.sqlControlStrips) As Integer
        Using adp As New dsControlStripsTableAdapters.ProcessLimitsTableAdapter
            adp.Connection.ConnectionString = myConnString

            Using localDS As dsControlStrips.ProcessLimitsDataTable = adp.GetData()
                For Each dr As zalmeroData.sqlControlStrips.ProcessLimitsRow In UpdateCSDataset.Tables("processlimits").Rows
                    Dim tempDV As New DataView(localDS)
                    tempDV.RowFilter = "ControlStripID=" & dr.ControlStripID.ToString & " AND Step=" & dr._Step
                    If tempDV.Count = 0 Then
                        'insert row into database
                        Dim newRow As dsControlStrips.ProcessLimitsRow
                        newRow = localDS.NewProcessLimitsRow
                        newRow.ControlStripID = dr.ControlStripID
                        If Not dr.IsLActionNull Then
                            newRow.LAction = dr.LAction
                        End If
                        If Not dr.IsUActionNull Then
                            newRow.UAction = dr.UAction
                        End If
                        If Not dr.IsLControlNull Then
                            newRow.LControl = dr.LControl
                        End If
                        If Not dr.IsUControlNull Then
                            newRow.UControl = dr.UControl
                        End If
                        If Not dr.IsSPREADLimitNull Then
                            newRow.SPREADLimit = dr.SPREADLimit
                        End If
                        newRow._Step = dr._Step
                        localDS.AddProcessLimitsRow(newRow)
                    Else
                        'update row values
                        Dim newRow As dsControlStrips.ProcessLimitsRow
                        ' Each limit field follows the same rule: set it if the web value is
                        ' present and the local one differs or is null, and clear it if the web
                        ' value is null.
                        newRow = tempDV.Item(0).Row
                        If newRow.ControlStripID <> dr.ControlStripID Then newRow.ControlStripID = dr.ControlStripID
                        If Not dr.IsLActionNull Then
                            If newRow.IsLActionNull OrElse newRow.LAction <> dr.LAction Then
                                newRow.LAction = dr.LAction
                            End If
                        Else
                            If Not newRow.IsLActionNull Then
                                newRow.SetLActionNull()
                            End If
                        End If
                        If Not dr.IsUActionNull Then
                            If newRow.IsUActionNull OrElse newRow.UAction <> dr.UAction Then
                                newRow.UAction = dr.UAction
                            End If
                        Else
                            If Not newRow.IsUActionNull Then
                                newRow.SetUActionNull()
                            End If
                        End If
                        If Not dr.IsLControlNull Then
                            If newRow.IsLControlNull OrElse newRow.LControl <> dr.LControl Then
                                newRow.LControl = dr.LControl
                            End If
                        Else
                            If Not newRow.IsLControlNull Then
                                newRow.SetLControlNull()
                            End If
                        End If
                        If Not dr.IsUControlNull Then
                            If newRow.IsUControlNull OrElse newRow.UControl <> dr.UControl Then
                                newRow.UControl = dr.UControl
                            End If
                        Else
                            If Not newRow.IsUControlNull Then
                                newRow.SetUControlNull()
                            End If
                        End If
                        If Not dr.IsSPREADLimitNull Then
                            If newRow.IsSPREADLimitNull OrElse newRow.SPREADLimit <> dr.SPREADLimit Then
                                newRow.SPREADLimit = dr.SPREADLimit
                            End If
                        Else
                            If Not newRow.IsSPREADLimitNull Then
                                newRow.SetSPREADLimitNull()
                            End If
                        End If

                        If newRow._Step <> dr._Step Then newRow._Step = dr._Step

                    End If
                Next

                ' Returns the count of inserted and changed limit rows. No local limit rows are
                ' deleted.
                Return adp.Update(localDS)
            End Using 'locaDS
        End Using 'adp
    End Function
#End Region

    ''' <summary>
    ''' Makes the local Process table mirror the web one, matching on the ProcessName plus NPR pair.
    ''' It first marks unmatched local rows for deletion, then inserts missing rows or updates
    ''' Description on matched ones. The returned count from the single Update call includes
    ''' deletions, insertions and modifications.
    ''' </summary>
    Private Function updateProcess(ByVal UpdateProcessDataset As zalmeroData.dsProcess) As Integer
        Dim UpdateProcesTable As zalmeroData.dsProcess.ProcessDataTable = UpdateProcessDataset.Tables("Process")
        Using adp As New dsEquipmentTableAdapters.ProcessTableAdapter
            adp.Connection.ConnectionString = myConnString
            Using lDS As dsEquipment.ProcessDataTable = adp.GetData


                'first clean up processes not used here
                For Each dr As dsEquipment.ProcessRow In lDS.Rows
                    Dim tmpDv As New DataView(UpdateProcesTable)
                    ' Quotes are doubled as in updateEquipment. Marking rows Deleted inside the
                    ' loop is allowed because loaded rows stay in Rows until Update runs.
                    tmpDv.RowFilter = "ProcessName='" & dr.ProcessName.Replace("'", "''") & "' AND NPR='" & dr.NPR.Replace("'", "''") & "'"
                    If tmpDv.Count = 0 Then
                        dr.Delete()
                    End If
                Next

                'Second copy/update processes from the web to local database
                For Each dr As zalmeroData.dsProcess.ProcessRow In UpdateProcesTable.Rows
                    'Find record in local database
                    Dim tmpDv As New DataView(lDS)
                    ' Rows marked Deleted in the first pass are excluded from this view. Those
                    ' rows had no web match anyway, so no web row can match them here.
                    tmpDv.RowFilter = "ProcessName='" & dr.ProcessName.Replace("'", "''") & "' AND NPR='" & dr.NPR.Replace("'", "''") & "'"
                    'If missing, add it
                    If tmpDv.Count = 0 Then
                        Dim newRow As dsEquipment.ProcessRow = lDS.NewProcessRow
                        ' The timestamp is written only when a process is first inserted locally.
                        ' Updates keep the stored DateTime.
                        newRow.DateTime = Now
                        If Not dr.IsDescriptionNull Then
                            newRow.Description = dr.Description
                        End If
                        newRow.NPR = dr.NPR
                        newRow.ProcessName = dr.ProcessName
                        lDS.AddProcessRow(newRow)
                    Else
                        'If it already exists, update values
                        Dim newRow As dsEquipment.ProcessRow
                        newRow = tmpDv.Item(0).Row
                        ' A null web description leaves the local description untouched instead of
                        ' clearing it.
                        If Not dr.IsDescriptionNull Then
                            If newRow.IsDescriptionNull OrElse newRow.Description <> dr.Description Then
                                newRow.Description = dr.Description
                            End If
                        End If
                        If newRow.NPR <> dr.NPR Then newRow.NPR = dr.NPR
                        If newRow.ProcessName <> dr.ProcessName Then newRow.ProcessName = dr.ProcessName
                    End If
                Next
                ' Sends the deletions, insertions and description changes in one call.
                Return adp.Update(lDS)
            End Using 'lDS
        End Using 'adp
    End Function

    ''' <summary>
    ''' fileName is the path of the Jet database used by every update method. No connection is
    ''' opened here; each adapter opens its own connection when it runs.
    ''' </summary>
    Public Sub New(ByVal fileName As String)
        MyBase.New()
        ' The doubled quotes in the literal produce a single quote character on each side, so the
        ' path is wrapped in quotes and a path containing spaces or semicolons stays one Data
        ' Source value.
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
    End Sub
End Class
