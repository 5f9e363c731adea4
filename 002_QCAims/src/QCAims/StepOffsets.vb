' Moves reference offset values between the RefOffsetsSource and ReferenceOffsets tables and
' DataTables shaped for display and editing. Both GetOffsets overloads get the strip's
' input-column flags through Specs and return Parameter, DisplayOrder and only the enabled
' Density, Red, Green and Blue columns, in step order. newOffsetsTable builds an empty table of
' the same shape, and updateOffsetTable writes an edited table back. It saves the source row first
' and gets its ID, either from the row itself or, after an insert, through the RowUpdated handler.
' It then writes one ReferenceOffsets row per step under that ID, using the single connection made
' in the constructor.
Imports System.Data.OleDb

Namespace QCAims
''' <summary>
''' Contains the code for transferring data to or from the RefOffsets
''' tables a datatable. 
''' </summary>
Public Class StepOffsets

    ''' <summary>
    ''' Holds the table built by the latest GetOffsets call; each call assigns a new DataTable
    ''' instead of refilling the old one.
    ''' </summary>
    Private tOffsets As DataTable 'this is the main adjustment table
    Private _code As String
    Private _OfsID, _CSID, _VARID As Integer

    Private myConnString As String
    Private aimsFileName As String
    ''' <summary>
    ''' Set by updateOffsetTable before the source update runs, because HandleRowUpdatedOfs uses it
    ''' during that update to read the new autonumber.
    ''' </summary>
    Private cmdGetIdentityOfs As OleDbCommand

    Private myConnection As OleDbConnection
    'get the name of the aimsfile for subsequent processing
    Sub New(ByVal fileName As String)
        aimsFileName = fileName
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        myConnection = New OleDbConnection(myConnString)
    End Sub
    ''' <summary>
    ''' return the offsetID associated with code, ControlstripID and Variant
    ''' </summary>
    Public Function OffsetsID(ByVal ofsCode As String, ByVal CSID As Integer, ByVal iVarID As Integer) As Integer
        Dim iOfsID As Integer?
        Using taOfsID As New dsOffsetsTableAdapters.RefOffsetsSourceTableAdapter
            taOfsID.Connection.ConnectionString = myConnString
            ' FillByID takes the code, strip and variant; a Nothing result becomes 0, the same id
            ' that updateOffsetTable treats as a request to create new records.
            iOfsID = taOfsID.FillByID(ofsCode, CSID, iVarID)
        End Using
        If iOfsID.HasValue Then
            Return iOfsID.Value
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' load the table of offsets with the values in the OffsetsSourceID 
    ''' this returns the step values but not the bias.
    ''' </summary>
    Public Function GetOffsets(ByVal ofsID As Integer) As DataTable
        Dim csid As Integer
        Dim cmdGetCode As OleDbCommand
        Dim strSQL As String
        strSQL = "SELECT ControlStripID FROM RefOffsetsSource WHERE ID=" & ofsID.ToString
        cmdGetCode = New OleDbCommand(strSQL, myConnection)
        Using drCD As OleDbDataReader = OpenClosingReader(cmdGetCode)
            Try
                ' If several rows match, the last one wins; with no match csid stays 0 and is
                ' still used for the spec lookup.
                While drCD.Read()
                    csid = drCD("ControlStripID")
                End While
            Catch ex As Exception
                MessageBox.Show("Database Error code:A0002", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A read failure is shown to the user, and the caller gets Nothing instead of a
                ' table.
                Return Nothing
            End Try
        End Using

        Specs.getCSSPecs(aimsFileName, csid)
        Dim inputColumns() As Boolean = Specs.csSpecs.inputColumns

        strSQL = "SELECT ProcessInputs.StepName AS Parameter,ProcessInputs.DisplayOrder, ReferenceOffsets.Density, ReferenceOffsets.Red, ReferenceOffsets.Green, ReferenceOffsets.Blue"
        strSQL += " FROM ReferenceOffsets INNER JOIN ((RefOffsetsSource INNER JOIN ControlStrips ON RefOffsetsSource.ControlStripID = ControlStrips.Index)" _
        & " INNER JOIN ProcessInputs ON ControlStrips.Index = ProcessInputs.ControlStripID) ON (ProcessInputs.Step = ReferenceOffsets.Step)" _
        & " AND (ReferenceOffsets.RefOffsetsSourceID = RefOffsetsSource.ID)"

        strSQL += " WHERE (((RefOffsetsSource.ID)=" & ofsID.ToString & "))"
        ' The joins keep only the steps found both in the strip's ProcessInputs and in this
        ' source's ReferenceOffsets.
        strSQL += " ORDER BY ReferenceOffsets.Step;"

        Using OfsAdapter As New OleDbDataAdapter
            OfsAdapter.SelectCommand = New OleDbCommand(strSQL, myConnection)
            tOffsets = New DataTable
            OfsAdapter.Fill(tOffsets)
        End Using
        myConnection.Close()
        ' Flags 0 to 3 map to Density, Red, Green and Blue; a false flag drops that column from
        ' the result.
        If inputColumns(0) = False Then
            tOffsets.Columns.Remove("Density")
        End If
        If inputColumns(1) = False Then
            tOffsets.Columns.Remove("Red")
        End If
        If inputColumns(2) = False Then
            tOffsets.Columns.Remove("Green")
        End If
        If inputColumns(3) = False Then
            tOffsets.Columns.Remove("Blue")
        End If
        Return tOffsets
    End Function
    ''' <summary>
    ''' used by multivariant report
    ''' </summary>
    Public Function GetOffsets(ByVal code As String, ByVal iCSID As Integer, ByVal varID As Integer) As DataTable
        Dim OfsAdapter As OleDbDataAdapter
        Dim myCom As OleDbCommand
        Dim strSQL As String
        Specs.getCSSPecs(aimsFileName, iCSID)
        Dim inputColumns() As Boolean = Specs.csSpecs.inputColumns
        strSQL = "SELECT ProcessInputs.StepName AS Parameter,ProcessInputs.DisplayOrder,ReferenceOffsets.Density, ReferenceOffsets.Red, ReferenceOffsets.Green, ReferenceOffsets.Blue"
        strSQL += " FROM ((RefOffsetsSource INNER JOIN ControlStrips ON RefOffsetsSource.ControlStripID = ControlStrips.Index) INNER JOIN ProcessInputs ON ControlStrips.Index = ProcessInputs.ControlStripID) INNER JOIN ReferenceOffsets ON (ProcessInputs.Step = ReferenceOffsets.Step) AND (ReferenceOffsets.RefOffsetsSourceID = RefOffsetsSource.ID)"
        ' Strip and variant go into the SQL text, while the code goes through the single ?
        ' placeholder; OleDb binds parameters by position, so the one parameter added below fills
        ' it, with Nothing sent as an empty string.
        strSQL += " WHERE ((RefOffsetsSource.ControlStripID=" & iCSID.ToString & ") AND (RefOffsetsSource.Code=?) AND RefOffsetsSource.VariantID=" & varID.ToString & ")"
        strSQL += " ORDER BY ReferenceOffsets.Step;"
        OfsAdapter = New OleDbDataAdapter
        Try
            OfsAdapter.SelectCommand = New OleDbCommand(strSQL, myConnection)
            OfsAdapter.SelectCommand.Parameters.AddWithValue("@Code", If(code, String.Empty))

            tOffsets = New DataTable
            OfsAdapter.Fill(tOffsets)
        Finally
            ' Disposing in Finally releases the adapter even when Fill throws.
            OfsAdapter.Dispose()
        End Try
        If inputColumns(0) = False Then
            tOffsets.Columns.Remove("Density")
        End If
        If inputColumns(1) = False Then
            tOffsets.Columns.Remove("Red")
        End If
        If inputColumns(2) = False Then
            tOffsets.Columns.Remove("Green")
        End If
        If inputColumns(3) = False Then
            tOffsets.Columns.Remove("Blue")
        End If
        Return tOffsets
    End Function

    ''' <summary>
    ''' creates a new datatable for adding new offset values
    ''' </summary>
    Public Function newOffsetsTable(ByVal iCSID As Integer) As DataTable
        Dim offsetTable As New DataTable
        Dim dr As DataRow
        Specs.getCSSPecs(aimsFileName, iCSID)

        Dim inputColumns() As Boolean = Specs.csSpecs.inputColumns
        ' Parameter and DisplayOrder are added without a type, so they hold strings; each enabled
        ' colour column is Int32, so edited values stay numeric.
        offsetTable.Columns.Add("Parameter")
        offsetTable.Columns.Add("DisplayOrder")
        If inputColumns(0) Then
            offsetTable.Columns.Add("Density", Type.GetType("System.Int32"))
        End If
        If inputColumns(1) Then
            offsetTable.Columns.Add("Red", Type.GetType("System.Int32"))
        End If
        If inputColumns(2) Then
            offsetTable.Columns.Add("Green", Type.GetType("System.Int32"))
        End If
        If inputColumns(3) Then
            offsetTable.Columns.Add("Blue", Type.GetType("System.Int32"))
        End If
        ' Adds one row per input step in Specs order and leaves the colour cells empty; for
        ' example, InputSteps = 3 gives rows 0 to 2, which updateOffsetTable later saves as steps
        ' 1 to 3.
        For sNum As Integer = 0 To Specs.csSpecs.InputSteps - 1
            dr = offsetTable.NewRow
            dr.Item("Parameter") = Specs.csSpecs.CSInputStepName(sNum)
            dr.Item("DisplayOrder") = Specs.csSpecs.CSInputDisplayOrder(sNum)
            offsetTable.Rows.Add(dr)
        Next
        Return offsetTable
    End Function

    ''' <summary>
    ''' Update the table of offset data.  
    ''' </summary>
    Public Function updateOffsetTable(ByVal tblUpdate As DataTable, ByVal id As Integer, ByVal code As String, _
                                        ByVal csid As Integer, ByVal varID As Integer) As Integer
        Dim drOfs, drStrips As DataRow
        Dim srcTable, stripTable As DataTable
        Dim strTotal As String
        _code = code
        _CSID = csid


        strTotal = "SELECT * FROM RefOffsetsSource"
        ' With id = 0 no WHERE clause is added, so the whole source table is loaded; only the row
        ' appended below is new, and Update does not send the unchanged loaded rows.
        If id > 0 Then
            strTotal = strTotal & " WHERE id=" & id.ToString
        End If
        srcTable = New DataTable
        Dim daTotalOfs As New OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Try
            daTotalOfs.SelectCommand = New OleDbCommand(strTotal, myConnection)
            ' The bracket quotes wrap every column name in the commands the builder generates.
            cb = New OleDbCommandBuilder(daTotalOfs)
            cb.QuotePrefix = "["
            cb.QuoteSuffix = "]"
            daTotalOfs.UpdateCommand = cb.GetUpdateCommand
            cmdGetIdentityOfs = New OleDbCommand
            cmdGetIdentityOfs.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityOfs.Connection = myConnection
            ' The handler must be attached before Update, since it is what sets _OfsID for an
            ' inserted source row.
            AddHandler daTotalOfs.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf HandleRowUpdatedOfs)

            daTotalOfs.Fill(srcTable)
            'for a new adjustment, the table will be empty
            If id = 0 Then
                drOfs = srcTable.NewRow
                drOfs.Item("DateTime") = Now
            Else
                ' A positive id must match an existing row; its ID is kept here because there is
                ' no insert, and so no identity read by the handler.
                drOfs = srcTable.Rows(0)
                _OfsID = drOfs.Item("id")
            End If
            drOfs.Item("Code") = code
            drOfs.Item("ControlStripID") = csid
            drOfs.Item("VariantID") = varID
            If id = 0 Then
                srcTable.Rows.Add(drOfs)
            End If
            ' Must finish before the step rows are built, since a new source row only gets its ID,
            ' and _OfsID its value, during this call.
            daTotalOfs.Update(srcTable)
        Finally
            daTotalOfs.Dispose()
        End Try

        'this gets the row of offsets for assigning to the step
        strTotal = "SELECT * FROM ReferenceOffsets"
        If id > 0 Then
            ' For an existing source the steps are ordered by Step, so row k of tblUpdate lines up
            ' with the k-th stored step.
            strTotal = strTotal & " WHERE RefOffsetsSourceID=" & _OfsID.ToString
            strTotal += " ORDER by Step"
        End If
        stripTable = New DataTable
        Dim AdaptOfs As OleDbDataAdapter
        Dim cmdBuilder As OleDbCommandBuilder
        Try
            AdaptOfs = New OleDbDataAdapter
            AdaptOfs.SelectCommand = New OleDbCommand(strTotal, myConnection)

            cmdBuilder = New OleDbCommandBuilder(AdaptOfs)
            AdaptOfs.UpdateCommand = cmdBuilder.GetUpdateCommand
            AdaptOfs.Fill(stripTable)
            'step through the datatable.rows and enter the values from tblUpdate
            For rowCtr As Integer = 0 To tblUpdate.Rows.Count - 1
                If id = 0 Then
                    drStrips = stripTable.NewRow
                    ' New rows take the source ID just obtained and are numbered from step 1.
                    drStrips.Item("RefOffsetsSourceID") = _OfsID
                    drStrips.Item("Step") = rowCtr + 1
                Else
                    drStrips = stripTable.Rows(rowCtr)
                End If
                ' Only channels present in tblUpdate are copied, so columns it lacks keep whatever
                ' the stripTable row already holds.
                If tblUpdate.Columns.Contains("Density") Then
                    drStrips.Item("Density") = tblUpdate.Rows(rowCtr).Item("Density")
                End If
                If tblUpdate.Columns.Contains("Red") Then
                    drStrips.Item("Red") = tblUpdate.Rows(rowCtr).Item("Red")
                End If
                If tblUpdate.Columns.Contains("Green") Then
                    drStrips.Item("Green") = tblUpdate.Rows(rowCtr).Item("Green")
                End If
                If tblUpdate.Columns.Contains("Blue") Then
                    drStrips.Item("Blue") = tblUpdate.Rows(rowCtr).Item("Blue")
                End If
                If id = 0 Then
                    stripTable.Rows.Add(drStrips)

                End If

            Next
            ' Update returns the number of rows written; zero brings up a warning box, but the
            ' method still returns the source ID.
            If AdaptOfs.Update(stripTable) = 0 Then
                MessageBox.Show("Offsets", "No changes made", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Finally
            AdaptOfs.Dispose()

        End Try

        ' Holds the existing ID when a record is updated, or the autonumber read by the handler
        ' when a source is new.
        Return _OfsID


    End Function

    'get the autonumber value from the refoffsetssource table
    Private Sub HandleRowUpdatedOfs(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
        ' Runs for each row the adapter sends; only a successful INSERT needs its new autonumber
        ' read back.
        If e.Status = UpdateStatus.Continue AndAlso _
        e.StatementType = StatementType.Insert Then
            ' Get the Identity column value and store it in the
            ' ID column of the DataRow.
            e.Row.Item("ID") = _
                Int32.Parse(cmdGetIdentityOfs.ExecuteScalar.ToString)
            ' @@IDENTITY is read on the connection the insert just used, which the adapter keeps
            ' open during Update; the value is also stored in _OfsID for the step rows.
            _OfsID = e.Row.Item("ID")
            ' Marks the row Unchanged after the ID is written, so the ID assignment is not left as
            ' a pending change.
            e.Row.AcceptChanges()
        End If
    End Sub
End Class
End Namespace
