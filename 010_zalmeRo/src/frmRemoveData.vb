' Removes old records from the QC database for the categories the user ticks: disabled equipment,
' results, aims, reference strips and correction factors. The Remove handler confirms the date,
' offers a backup, then runs each ticked category's delete routine in a fixed order. Results go
' through a data adapter and command builder, aims through the QCAims helpers, and the other
' categories through direct OleDb DELETE statements. Every routine asks for confirmation and opens
' its own connections from pubDataConnect.oleConnection. Each category that finishes is unticked,
' so pressing Remove again after a stop resumes with the categories that are still ticked.
Imports QCHistory.QCHistory
Imports QCAims
Imports System.Data.OleDb

Public Class frmRemoveData
    ''' <summary>
    ''' Backing field for DataDeleted. It holds the result of the last equipment step: the number of
    ''' rows deleted, 0 when nothing was deleted, or -1 when that step was cancelled.
    ''' </summary>
    Private _DataDeleted As Integer = 0
    Private Sub frmRemoveData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The instructions are built by appending lines, so their order here is the order shown on
        ' screen.
        lblInstructions.Text = "Select date and items to be deleted. Note: Aims will not be deleted if they are in use."
        lblInstructions.Text += ControlChars.CrLf & "Reference strips and correction factors will not be deleted if they are in use."
        lblInstructions.Text += ControlChars.CrLf & "Equipment that has been removed under equipment setup can be permanently removed."
        ' Preselects the date six months back so the default purge keeps the most recent half
        ' year.
        MonthCalendarRemove.SetDate(Today.AddMonths(-6))
        ' Stays disabled until a category checkbox is ticked; chkResults_CheckedChanged keeps it
        ' in step with the boxes.
        btnRemove.Enabled = False
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim selectedDate As Date
        ' Moves the cutoff back one day because every delete routine tests datetime <
        ' delDate.AddDays(1). For example, selecting 10 March gives 9 March here, so records dated
        ' before 10 March 00:00 are removed and the selected day itself is kept.
        selectedDate = MonthCalendarRemove.SelectionStart.AddDays(-1)
        Dim ts As TimeSpan
        ' TimeSpan.Days truncates toward zero, so a negative gap of less than one day gives 0. The
        ' future prompt therefore appears only when selectedDate is a full day or more after Now;
        ' smaller gaps fall into the under-90-days prompt.
        ts = Now - selectedDate
        If ts.Days < 0 Then ' if date is in the future ask
            If MessageBox.Show("Selected date is in the future, are you sure you wish to delete all data?", "Data delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        ElseIf ts.Days < 90 Then ' if date is fairly recent ask
            If MessageBox.Show("Selected date is recent, are you sure you wish to delete this much data?", "Data delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        ' Cancel aborts the whole run, Yes aborts if cBackup.Backup(True) reports failure, and No
        ' goes straight on to deleting without a backup.
        Select Case MessageBox.Show("Backup file before deleting records?", "Backup", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
            Case Windows.Forms.DialogResult.Cancel
                Exit Sub
            Case Windows.Forms.DialogResult.Yes
                Dim thisBackup As New cBackup
                If thisBackup.Backup(True) = False Then
                    Exit Sub
                End If
        End Select
        ' Equipment is handled first. Its routine returns a count rather than a success flag, and
        ' only -1 (the user pressed Cancel) stops the run.
        If chkEquipment.Checked Then
            DataDeleted = deleteEquipment()
            If DataDeleted = -1 Then
                Exit Sub
            End If
            ' Each category that completes is unticked. When every box is cleared, the
            ' CheckedChanged handler disables Remove, and a later retry skips the categories
            ' already done.
            chkEquipment.Checked = False
        End If
        ' For the remaining categories, False means either Cancel or a failure. Both show the
        ' generic error message and leave the later categories ticked and unprocessed.
        If chkResults.Checked Then
            If deleteResults(selectedDate) Then
                chkResults.Checked = False
            Else
                errorDelete()
                Exit Sub
            End If
        End If
        If chkAims.Checked Then
            If deleteAims(selectedDate) Then
                chkAims.Checked = False
            Else
                errorDelete()
                Exit Sub
            End If
        End If
        If chkReference.Checked Then
            If deleteReferences(selectedDate) Then
                chkReference.Checked = False
            Else
                errorDelete()
                Exit Sub
            End If
        End If
        If chkCorrectionFactors.Checked Then
            If deleteOffsets(selectedDate) Then
                chkCorrectionFactors.Checked = False
            Else
                errorDelete()
                Exit Sub
            End If
        End If
        MessageBox.Show("Data deleted", "Deletion", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub errorDelete()
        MessageBox.Show("Error encountered while deleting data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes every equipment row whose Enabled flag is False, after listing their names for
    ''' confirmation. It returns the number of rows deleted, 0 when there is nothing to delete, when
    ''' the user answers No or when the delete command throws, and -1 on Cancel.
    ''' </summary>
    Private Function deleteEquipment() As Integer
        Dim confirmDR As DialogResult
        Dim i As Integer
        Dim names As String = ""

        Dim sql As String

        sql = "select name from equipment where Enabled=False"

        Dim conn As New OleDbConnection(pubDataConnect.oleConnection)
        Dim cmd As New OleDbCommand(sql, conn)
        conn.Open()
        ' CommandBehavior.CloseConnection closes conn when the reader is disposed at End Using, so
        ' the later conn.Close does nothing further.
        Using reader As OleDbDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While reader.Read()
                ' Counts the rows while building the newline-separated name list, so the name list
                ' and the empty check come from the same query.
                i += 1
                names &= reader.Item("Name").ToString & vbCrLf
            End While
        End Using
        conn.Close()
        If i = 0 Then
            MessageBox.Show("No equipment will be deleted", "Equipment", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return 0
        End If
        ' Button2 makes No the default, so pressing Enter does not delete.
        confirmDR = MessageBox.Show(names & " This equipment will be deleted. Are you sure?", "Delete equipment", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        Select Case confirmDR
            Case DialogResult.Yes
                Me.Cursor = Cursors.WaitCursor
                Dim conn2 As New OleDbConnection(pubDataConnect.oleConnection)
                Dim cmd2 As OleDbCommand
                Dim myException As Exception

                Try
                    cmd2 = New OleDbCommand("delete from equipment where Enabled=False", conn2)
                    conn2.Open()
                    Try
                        ' i is reused here: it changes from the count of rows listed to the number
                        ' of rows the DELETE reports, and that number becomes the function's
                        ' return value.
                        i = cmd2.ExecuteNonQuery()
                    Catch myException
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("Error: RD0144", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return 0
                    End Try
                    If i = 0 Then
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("No equipment deleted.")
                    End If
                    conn2.Close()
                Finally
                    If conn2 IsNot Nothing Then
                        conn2.Dispose()
                    End If
                End Try
                Me.Cursor = Cursors.Default
                MessageBox.Show("Equipment deletion complete", "Equipment deletion", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return i
            Case DialogResult.No
                Return 0
            Case DialogResult.Cancel
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' Loads every ResultsSource row older than the cutoff, marks each one deleted and lets the
    ''' adapter send the deletes. It returns True when the rows were deleted, when there was nothing
    ''' to delete or when the user answered No, and False on Cancel or when Update throws.
    ''' </summary>
    Private Function deleteResults(ByVal delDate As Date) As Boolean
        Dim result As Boolean = True
        Dim PhotoLabResults As New DataSet
        Dim res As DialogResult
        Dim myDataAdapter As New OleDbDataAdapter
        Dim myCmd As New OleDbCommand
        myCmd.CommandText = "select * from ResultsSource where datetime <?"
        ' The query uses a positional ? placeholder, so this single parameter binds to it by order
        ' and not by name. Its value is delDate.AddDays(1), which gives the same exclusive cutoff
        ' used by the other routines.
        myCmd.Parameters.Add("datetime1", OleDbType.DBDate, 0, "datetime")
        myCmd.Parameters("datetime1").Value = delDate.AddDays(1)
        myDataAdapter.SelectCommand = myCmd

        Dim myConnection As New OleDbConnection(pubDataConnect.oleConnection)
        myCmd.Connection = myConnection
        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter)
        ' Square-bracket quoting makes the generated DELETE wrap column names such as datetime, so
        ' they are not read as reserved words by the database.
        myCommandBuilder.QuotePrefix = "["
        myCommandBuilder.QuoteSuffix = "]"

        ' The connection is opened before GetDeleteCommand and Fill so the builder can read the
        ' select's schema. Fill then leaves the connection open for Update, and it is closed at
        ' the end or in the Catch block.
        myConnection.Open()

        ' GetDeleteCommand builds a DELETE keyed on the columns returned by the select, so each
        ' marked row becomes one matching DELETE when Update runs.
        myDataAdapter.DeleteCommand = myCommandBuilder.GetDeleteCommand
        myDataAdapter.Fill(PhotoLabResults, "ResultsSource")
        Dim results As DataTable = PhotoLabResults.Tables("ResultsSource")
        Dim selectedDates As ArrayList = New ArrayList ' array of dates to be deleted
        For Each row As DataRow In results.Rows
            selectedDates.Add(row("id"))
        Next

        If results.Rows.Count > 0 Then
            Me.Cursor = Cursors.Default
            res = MessageBox.Show(results.Rows.Count & " records will be deleted, Are you sure?", "Delete records", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case res
                Case DialogResult.Yes
                    Me.Cursor = Cursors.WaitCursor
                    ' Row.Delete only marks rows in the DataTable. Nothing reaches the database
                    ' until myDataAdapter.Update below.
                    For Each row As DataRow In results.Rows
                        row.Delete()
                    Next
                    Try
                        myDataAdapter.Update(results)
                    Catch myException As Exception
                        Me.Cursor = Cursors.Default
                        MessageBox.Show(myException.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        myConnection.Close()
                        Return False
                    End Try
                    result = True
                Case DialogResult.No
                    result = True
                Case DialogResult.Cancel
                    result = False
            End Select
        Else
            Me.Cursor = Cursors.Default
            MessageBox.Show("There are no results to delete in this date range.", "Delete results", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        myConnection.Close()
        Me.Cursor = Cursors.Default
        Return result
    End Function

    ''' <summary>
    ''' Selects aims older than the cutoff that no monitor uses and that no equipment refers to,
    ''' then deletes them one at a time through DataAims.DeleteAim after confirmation. It returns
    ''' False on Cancel or if any single delete fails.
    ''' </summary>
    Private Function deleteAims(ByVal delDate As Date) As Boolean
        Dim result As Boolean = True ' True indicates that records either deleted or does not need to be deleted
        Me.Cursor = Cursors.WaitCursor
        Dim myAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from aimssource", pubDataConnect.oleConnection)
        Dim myDT As New DataTable
        ' The aims are filtered in memory, so every aim row is loaded whatever the cutoff.
        myAdapter.Fill(myDT)
        Dim totcnt As Integer = myDT.Rows.Count
        Dim i As Integer
        Dim sel As ArrayList = New ArrayList
        Dim theseAims As QCAims.QCAims.CountAims
        theseAims = New QCAims.QCAims.CountAims(pubSettings.FileName)

        Dim refName As String = ""
        For Each row As DataRow In myDT.Rows
            ' i counts every aim row, not just the old ones, so the prompt reads "selected out of
            ' total aims".
            i += 1
            If CDate(row("datetime")) < delDate.AddDays(1) Then
                ' An aim qualifies only if MonitorCount is 0, EquipmentAimReference returns True
                ' and refName comes back empty. If any of these checks fails, the aim is kept.
                If theseAims.MonitorCount(CInt(row("id"))) = 0 Then
                    If theseAims.EquipmentAimReference(CInt(row("id")), refName) Then
                        If refName = "" Then ' if no references to this date then add to selection
                            sel.Add(CInt(row("id")))
                        End If
                    End If
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
        If sel.Count = 0 Then
            MessageBox.Show("No aims to delete", "Delete aims", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        Select Case MessageBox.Show(sel.Count.ToString & " out of " & i & " aims can be deleted. Delete them?", "Delete aims", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Case DialogResult.Yes
                Me.Cursor = Cursors.WaitCursor

                Dim myError As String = ""
                Dim myData As QCAims.QCAims.DataAims
                myData = New QCAims.QCAims.DataAims(pubSettings.FileName)
                ' i is reused as the index into sel. The total shown in the prompt is no longer
                ' needed by this point.
                For i = 0 To sel.Count - 1
                    ' A failed DeleteAim is reported, the loop carries on with the remaining ids,
                    ' and the function returns False.
                    If myData.DeleteAim(CInt(sel(i)), myError) < 1 Then
                        MessageBox.Show("Error deleting aims" & ControlChars.CrLf & myError, "Aim deletion", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        result = False
                    End If
                Next i
                myData = Nothing

                Me.Cursor = Cursors.Default
                If result Then MessageBox.Show("Aims deletion complete", "Aim deletion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case DialogResult.No
                result = True
            Case DialogResult.Cancel
                result = False
        End Select
        myDT.Dispose()
        myAdapter.Dispose()
        Return result
    End Function

    ''' <summary>
    ''' Deletes reference strips dated before the cutoff whose id does not appear in any aim's
    ''' ReferenceStripID, after confirmation. It returns False if any per-id DELETE throws.
    ''' </summary>
    Private Function deleteReferences(ByVal delDate As Date) As Boolean
        Dim myDeleted As Boolean = True
        Me.Cursor = Cursors.WaitCursor
        ' Every aim is loaded so that each old strip can be checked against all ReferenceStripID
        ' values. The cost grows with strips multiplied by aims.
        Dim myAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from aimssource", pubDataConnect.oleConnection)
        Dim myDT As New DataTable
        myAdapter.Fill(myDT)
        Dim myRefAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from RefStripsSource", pubDataConnect.oleConnection)
        Dim myRefDT As New DataTable
        myRefAdapter.Fill(myRefDT)
        Dim totcnt As Integer = myRefDT.Rows.Count
        Dim i As Integer
        Dim sel As ArrayList = New ArrayList
        Dim bfound As Boolean = False
        For Each myrefrow As DataRow In myRefDT.Rows
            i += 1
            ' bfound here means "can be deleted". It starts True for each strip and is cleared
            ' when the strip is not old enough or when an aim refers to it.
            bfound = True
            If CDate(myrefrow("datetime")) < delDate.AddDays(1) Then
                For Each aimsrow As DataRow In myDT.Rows
                    ' Aims with a null ReferenceStripID refer to no strip and are skipped. CInt on
                    ' a DBNull would throw.
                    If Not IsDBNull(aimsrow("ReferenceStripID")) Then
                        If CInt(aimsrow("ReferenceStripID")) = CInt(myrefrow("id")) Then
                            bfound = False
                            Exit For
                        End If
                    End If
                Next
            Else
                bfound = False
            End If
            If bfound Then
                sel.Add(CInt(myrefrow("id")))
            End If
        Next myrefrow
        myRefDT.Dispose()
        myRefAdapter.Dispose()
        Me.Cursor = Cursors.Default
        If sel.Count = 0 Then
            MessageBox.Show("No references to delete", "Delete references", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        ' The dialog offers only Yes and No, so only the first two branches below can be chosen.
        Select Case MessageBox.Show(sel.Count.ToString & " out of " & i & " reference strips can be deleted. Delete them?", "Delete aims", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Case DialogResult.Yes
                Me.Cursor = Cursors.WaitCursor

                Dim sql As String

                Dim conn2 As New OleDbConnection(pubDataConnect.oleConnection)
                Dim cmd2 As OleDbCommand
                Dim myException As Exception
                Dim cnt As Integer
                Try
                    conn2.Open()
                    ' One DELETE per id is sent on a shared open connection. The ids are integers
                    ' from CInt, so the concatenated SQL contains only numbers. A failure on one
                    ' id is reported and the loop carries on with the rest.
                    For i = 0 To sel.Count - 1
                        sql = "DELETE from RefStripsSource WHERE ID=" & sel(i).ToString
                        cmd2 = New OleDbCommand(sql, conn2)
                        Try
                            cnt = cmd2.ExecuteNonQuery()
                        Catch myException
                            MessageBox.Show(myException.Message)
                            myDeleted = False
                        End Try
                        If cnt = 0 Then
                            MessageBox.Show("No reference deleted.")
                        End If
                    Next i
                    conn2.Close()
                Finally
                    If conn2 IsNot Nothing Then
                        conn2.Dispose()
                    End If
                End Try
                Me.Cursor = Cursors.Default
                If myDeleted Then MessageBox.Show("Reference deletion complete", "Reference deletion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case DialogResult.No
                myDeleted = True
            Case DialogResult.Cancel
                myDeleted = False
        End Select
        Return myDeleted
    End Function

    ''' <summary>
    ''' Uses the same selection and deletion steps as deleteReferences, but for correction factors
    ''' in RefOffsetsSource, which count as in use when an aim's ReferenceOffsetID matches their id.
    ''' </summary>
    Private Function deleteOffsets(ByVal delDate As Date) As Boolean
        Dim myDeleted As Boolean = True
        Me.Cursor = Cursors.WaitCursor
        Dim myAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from aimssource", pubDataConnect.oleConnection)
        Dim myDT As New DataTable
        myAdapter.Fill(myDT)
        Dim myRefAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from RefOffsetsSource", pubDataConnect.oleConnection)
        Dim myRefDT As New DataTable
        myRefAdapter.Fill(myRefDT)
        Dim totcnt As Integer = myRefDT.Rows.Count
        Dim i As Integer
        Dim sel As ArrayList = New ArrayList
        Dim bfound As Boolean = False
        For Each myrefrow As DataRow In myRefDT.Rows
            i += 1
            bfound = True
            If CDate(myrefrow("datetime")) < delDate.AddDays(1) Then
                For Each aimsrow As DataRow In myDT.Rows
                    ' Aims with a null ReferenceOffsetID are skipped before CInt, which would
                    ' otherwise throw on DBNull.
                    If Not IsDBNull(aimsrow("ReferenceOffsetID")) Then
                        If CInt(aimsrow("ReferenceOffsetID")) = CInt(myrefrow("id")) Then
                            bfound = False
                            Exit For
                        End If
                    End If
                Next
            Else
                bfound = False
            End If
            If bfound Then
                sel.Add(CInt(myrefrow("id")))
            End If
        Next myrefrow
        myRefDT.Dispose()
        myRefAdapter.Dispose()
        Me.Cursor = Cursors.Default
        If sel.Count = 0 Then
            MessageBox.Show("No correction factors to delete", "Delete correstion factors", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        ' Like the reference prompt, this offers only Yes and No, so the result depends on the
        ' first two branches and on any delete failures.
        Select Case MessageBox.Show(sel.Count.ToString & " out of " & i & " correction factors strips can be deleted. Delete them?", "Delete correction factors", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Case DialogResult.Yes
                Me.Cursor = Cursors.WaitCursor

                Dim sql As String

                Dim conn2 As New OleDbConnection(pubDataConnect.oleConnection)
                Dim cmd2 As OleDbCommand
                Dim myException As Exception
                Dim cnt As Integer
                Try
                    conn2.Open()
                    ' Each id is deleted on its own. myDeleted becomes False if any of these
                    ' DELETEs throws, which suppresses the completion message and makes the caller
                    ' stop.
                    For i = 0 To sel.Count - 1
                        sql = "DELETE from RefOffsetsSource WHERE ID=" & sel(i).ToString
                        cmd2 = New OleDbCommand(sql, conn2)
                        Try
                            cnt = cmd2.ExecuteNonQuery()
                        Catch myException
                            MessageBox.Show(myException.Message)
                            myDeleted = False
                        End Try
                        If cnt = 0 Then
                            Me.Cursor = Cursors.Default
                            MessageBox.Show("No correction factors deleted.")
                        End If
                    Next i
                    conn2.Close()
                Finally
                    If conn2 IsNot Nothing Then
                        conn2.Dispose()
                    End If
                End Try
                Me.Cursor = Cursors.Default
                If myDeleted Then MessageBox.Show("correction factors deletion complete", "Correction factors deletion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case DialogResult.No
                myDeleted = True
            Case DialogResult.Cancel
                myDeleted = False
        End Select
        Return myDeleted
    End Function

    Private Sub MonthCalendarRemove_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendarRemove.DateChanged
        ShowDate()
    End Sub
    Private Sub ShowDate()
        ' Shows the day picked on the calendar, not the shifted selectedDate used in
        ' btnRemove_Click.
        lblSelectedDate.Text = "Selected date: " & MonthCalendarRemove.SelectionStart
    End Sub

    ''' <summary>
    ''' A single handler serves every category checkbox. Remove stays enabled only while at least
    ''' one box is ticked, which also means it disables itself once btnRemove_Click has unticked
    ''' every completed category.
    ''' </summary>
    Private Sub chkResults_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkResults.CheckedChanged, chkAims.CheckedChanged, chkEquipment.CheckedChanged, chkReference.CheckedChanged, chkCorrectionFactors.CheckedChanged, chkEquipment.CheckedChanged
        If chkResults.Checked Or chkAims.Checked Or chkReference.Checked Or chkCorrectionFactors.Checked Or chkEquipment.Checked Then
            btnRemove.Enabled = True
        Else
            btnRemove.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Exposes the last equipment-step result stored by btnRemove_Click: the number of rows
    ''' deleted, 0, or -1 after a Cancel. No other category changes it.
    ''' </summary>
    Public Property DataDeleted() As Integer
        Get
            Return _DataDeleted
        End Get
        Set(ByVal value As Integer)
            _DataDeleted = value
        End Set
    End Property
End Class
