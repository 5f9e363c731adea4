' Collects lab results from an OLE DB database into one typed dataset on a BackgroundWorker,
' uploads the dataset to a web service, and then stamps DateSent on the rows that were sent.
' StartWork sets the date window and starts the worker. DoWork then runs the collection steps in a
' fixed order, because each later query is filtered by ID lists taken from tables filled earlier:
' ResultsSource, Results and Calculations, aim IDs, AimsSource, refs and offsets, adjustments,
' Aims, Equipment and the ID lists. All steps share dsUploadDataset and the connection string,
' which the caller must set beforehand. The outcome is reported through the Progress event and
' through the success, message and record-count properties.
Imports System.ComponentModel
Imports System.Text
Imports System.Data.OleDb
Imports QCSettings.zalmeroData

Public Class comLabResults
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    ''' <summary>
    ''' The designer constructor chains to the parameterless one so the worker is created first,
    ''' then joins the container so the container disposes it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (Not container Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Because the base Dispose runs in Finally, it still runs if disposing the component list
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    Friend WithEvents BackgroundWorkerResults As System.ComponentModel.BackgroundWorker
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BackgroundWorkerResults = New System.ComponentModel.BackgroundWorker
        '
        'comLabResults
    End Sub

#End Region

#Region " Background worker "
    Public Event Progress(ByVal msg As String)
    ''' <summary>
    ''' This runs on a thread-pool thread, so it calls no UI method directly except the message
    ''' boxes inside the collection helpers. Each Exit Sub leaves success at the 0 set below.
    ''' </summary>
    Private Sub BackgroundWorkerResults_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerResults.DoWork
        BackgroundWorkerResults.ReportProgress(0, "Collecting results")
        ' Resetting here keeps a 2 from an earlier run from surviving a failed run.
        success = 0

        ' A fresh dataset per run keeps tables from the previous run from piling up. With
        ' EnforceConstraints off, tables can be filled in any order and with partial column sets
        ' without the typed dataset's constraints being checked.
        dsUploadDataset = New dsResultsTransfer
        dsUploadDataset.EnforceConstraints = False

        'read source results
        If GetResultsSource() = 0 Then
            ' GetResultsSource also returns 0 after an empty connection string or a failed fill.
            ' Those cases are therefore reported here as no new results and end with success 1.
            BackgroundWorkerResults.ReportProgress(0, "No new results to send")
            ' success is 1 when there is nothing to send, 2 when results were sent and marked, and
            ' 0 when sending failed. Cancelling or a collection error leaves it at 0.
            success = 1
        Else
            If BackgroundWorkerResults.CancellationPending Then
                Exit Sub
            End If

            ' The result is -1 only when either fill throws. Zero Results rows still continues to
            ' the next steps.
            If GetResultsCalculations() < 0 Then
                BackgroundWorkerResults.ReportProgress(0, "Error while collecting data")
                Exit Sub
            End If
            If BackgroundWorkerResults.CancellationPending Then
                Exit Sub
            End If


            ' from retrieved results, get the different Aims used (by searching through the AimLogSourceID list
            Dim alAimIDs As New ArrayList
            ' The list is passed ByRef and replaced inside, so alAimIDs afterwards refers to the
            ' list that was built there.
            GetAimsSourceIDs(alAimIDs)
            If BackgroundWorkerResults.CancellationPending Then Exit Sub

            ' Then go and retrieve the corresponding Aims source to get the list of Refs and Ofs sources
            Dim alRefID As New ArrayList
            Dim alOfsID As New ArrayList
            Dim myAdjIDs As New ArrayList
            ' Fills the three lists ByRef. Each list holds distinct positive IDs taken from the
            ' AimsSource rows just loaded.
            GetAimsSource(alAimIDs, alRefID, alOfsID, myAdjIDs)
            If BackgroundWorkerResults.CancellationPending Then Exit Sub


            If BackgroundWorkerResults.CancellationPending Then Exit Sub
            'Then go and retrieve the corresponding Refs and Ofs
            If Not getRefsOfs(alRefID, alOfsID) Then
                BackgroundWorkerResults.ReportProgress(0, "Error while collecting data")
                Exit Sub

            End If


            ' This receives the adjustment IDs collected by GetAimsSource and returns True at once
            ' when there are none.
            If Not getAdjustment(myAdjIDs) Then
                BackgroundWorkerResults.ReportProgress(0, "Error while collecting data")
                Exit Sub
            End If
            ' Then go and retrieve the corresponding Aims
            GetAims(alAimIDs)
            If BackgroundWorkerResults.CancellationPending Then Exit Sub


            ' Equipment is filtered only by DateSent and the bSendAll flag, with no date window.
            GetEquipment(bSendAll)
            If BackgroundWorkerResults.CancellationPending Then Exit Sub


            ' Loads the ID of every ResultsSource and AimsSource row, sent or not. This call has
            ' no Try, so a failure here ends DoWork with an exception and success stays 0.
            GetIDs()

            BackgroundWorkerResults.ReportProgress(10, "Sending results to web service...")
            ' This call blocks the worker thread until the service's completion handler sets ret
            ' or cancellation is requested.
            If SendToServiceData() Then
                BackgroundWorkerResults.ReportProgress(100, "Sending results to web service... complete")
                ' DateSent is stamped only after a successful send, so a failed run leaves the
                ' rows Null and the next run picks them up again.
                SetSendData()
                success = 2
            Else
                ' message holds whatever SendToServiceData or processReturnData last stored. The
                ' completion handler does not set it on a service error.
                BackgroundWorkerResults.ReportProgress(10, "Error sending to web service: " & message)
                success = 0
            End If

        End If

    End Sub
    ''' <summary>
    ''' BackgroundWorker raises ProgressChanged on the context that called RunWorkerAsync. The
    ''' percentage is dropped and only the string in UserState is forwarded.
    ''' </summary>
    Private Sub BackgroundWorkerResults_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerResults.ProgressChanged
        RaiseEvent Progress(CStr(e.UserState))
    End Sub
    Private Sub BackgroundWorkerResults_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerResults.RunWorkerCompleted
        ' This is raised whatever the outcome, including cancellation and exceptions, so listeners
        ' must read success and message to learn the result.
        RaiseEvent Progress("Complete")
    End Sub

#End Region

    Private _message As String
    Public Property message() As String
        Get
            Return _message
        End Get
        Private Set(ByVal value As String)
            _message = value
        End Set
    End Property

    Private _success As Integer
    ''' <summary>
    ''' 0 means failed, cancelled or not run, 1 means nothing to send, and 2 means sent and marked.
    ''' Only DoWork writes it.
    ''' </summary>
    Public Property success() As Integer
        Get
            Return _success
        End Get
        Private Set(ByVal value As Integer)
            _success = value
        End Set
    End Property

    Private _connection As String
    ''' <summary>
    ''' The getter is private, so callers can only set the string. Each query opens its own
    ''' connection from it.
    ''' </summary>
    Public Property connection() As String
        Private Get
            Return _connection
        End Get
        Set(ByVal value As String)
            _connection = value
        End Set
    End Property

    Private _mode As Boolean
    ''' <summary>
    ''' True drops the DateSent Is Null filter, so rows already sent inside the date window are sent
    ''' again.
    ''' </summary>
    Public Property bSendAll() As Boolean
        Get
            Return _mode
        End Get
        Set(ByVal value As Boolean)
            _mode = value
        End Set
    End Property


    Private _labID As String
    ''' <summary>
    ''' Passed with the dataset to SendResults8Async.
    ''' </summary>
    Public Property labID() As String
        Private Get
            Return _labID
        End Get
        Set(ByVal value As String)
            _labID = value
        End Set
    End Property

    Private _fileRegister As String
    Public Property fileRegister() As String
        Private Get
            Return _fileRegister
        End Get
        Set(ByVal value As String)
            _fileRegister = value
        End Set
    End Property

    Private _siteRegister As String
    Public Property siteRegister() As String
        Private Get
            Return _siteRegister
        End Get
        Set(ByVal value As String)
            _siteRegister = value
        End Set
    End Property

    Private _recordsAdded As Integer
    ''' <summary>
    ''' Set from the service's reply by processReturnData. Nothing resets it, so a Null in the reply
    ''' leaves the previous run's count.
    ''' </summary>
    Public Property recordsAdded() As Integer
        Get
            Return _recordsAdded
        End Get
        Private Set(ByVal value As Integer)
            _recordsAdded = value
        End Set
    End Property

    Private _recordsUpdated As Integer
    Public Property recordsUpdated() As Integer
        Get
            Return _recordsUpdated
        End Get
        Private Set(ByVal value As Integer)
            _recordsUpdated = value
        End Set
    End Property

    Private _recordsRemoved As Integer
    Public Property recordsRemoved() As Integer
        Get
            Return _recordsRemoved
        End Get
        Private Set(ByVal value As Integer)
            _recordsRemoved = value
        End Set
    End Property


    Public Sub cancel()
        ' CancelAsync only raises CancellationPending, which DoWork and the send loop poll. It
        ' throws if WorkerSupportsCancellation is still False, which happens when it is called
        ' before StartWork.
        BackgroundWorkerResults.CancelAsync()
    End Sub

    ''' <summary>
    ''' This dataset is shared by every collection step and by the upload. Each Fill adds or extends
    ''' a named table.
    ''' </summary>
    Private dsUploadDataset As dsResultsTransfer
    Public Sub StartWork()
        ' A Nothing connection returns silently. An empty string gets through and is rejected
        ' later by GetResultsSource.
        If IsNothing(connection) = True Then
            Return
        End If

        BackgroundWorkerResults.WorkerReportsProgress = True
        BackgroundWorkerResults.WorkerSupportsCancellation = True

        ' Only ResultsSource rows dated after this point are collected. For example, a run started
        ' now takes rows newer than 365 days ago, and a row dated exactly at the cutoff is
        ' excluded by the ">" test.
        lastDate = Now.AddDays(-365)
        ' RunWorkerAsync throws if the worker is still busy from an earlier call.
        BackgroundWorkerResults.RunWorkerAsync()

    End Sub
    ''' <summary>
    ''' Written by sendResultsHandler with the service's reply, then read by processReturnData.
    ''' </summary>
    Private retDS As dsTransfer

    Private lastDate As Date
    ''' <summary>
    ''' Returns the number of ResultsSource rows loaded. It returns 0 after showing a message box
    ''' when the connection string is empty or the fill fails.
    ''' </summary>
    Private Function GetResultsSource() As Integer
        If connection = "" Then
            MessageBox.Show("Invalid file specification", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End If

        Using aimbssCmd As New OleDbCommand
            aimbssCmd.Connection = New OleDbConnection(connection)
            Dim sqlString As New StringBuilder
            ' The Access Format call builds a short label such as 05-Mar/14:30. ID is selected a
            ' second time as LabSourceID.
            sqlString.Append("SELECT (Format([ResultsSource!DateTime],'dd-mmm/hh:nn')) AS [DtString],ResultsSource.ID, ResultsSource.ID as LabSourceID, ResultsSource.DateTime as [DateTime],ResultsSource.EquipmentID,ResultsSource.AimsSourceID,ResultsSource.Comment,ResultsSource.Status,ResultsSource.Score,ResultsSource.DateSent,ResultsSource.DateEntered,ResultsSource.Hidden")
            sqlString.Append(" FROM ResultsSource")


            If bSendAll = False Then
                ' OLE DB binds "?" placeholders by position, so the parameter added below fills
                ' this one whatever its name.
                sqlString.Append(" WHERE (((ResultsSource.DateSent) Is Null) AND ResultsSource.DateTime >?)")
            Else
                sqlString.Append(" WHERE (ResultsSource.DateTime >?)")
            End If

            aimbssCmd.CommandText = sqlString.ToString
            aimbssCmd.Parameters.Add("datetime1", OleDbType.DBDate, 0, "datetime")
            aimbssCmd.Parameters("datetime1").Value = lastDate

            Using adapt As New OleDbDataAdapter
                adapt.SelectCommand = aimbssCmd

                Try
                    adapt.Fill(dsUploadDataset, "ResultsSource")
                    ' Unspecified makes the values serialize without a time-zone offset, so they
                    ' are not shifted on the way to the service. The switch from the default
                    ' UnspecifiedLocal is allowed even after rows are loaded.
                    dsUploadDataset.Tables("ResultsSource").Columns("DateTime").DateTimeMode() = DataSetDateTime.Unspecified
                    dsUploadDataset.Tables("ResultsSource").Columns("DateSent").DateTimeMode() = DataSetDateTime.Unspecified
                    dsUploadDataset.Tables("ResultsSource").Columns("DateEntered").DateTimeMode() = DataSetDateTime.Unspecified
                Catch e As Exception
                    MessageBox.Show("Invalid database", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End Try

            End Using

        End Using
        Return dsUploadDataset.Tables("ResultsSource").Rows.Count
    End Function
    ''' <summary>
    ''' Both queries join on ResultsSource with the same filter and date as GetResultsSource, so the
    ''' child rows belong to the parent rows already loaded. The function returns the Results row
    ''' count, or -1 if either fill throws.
    ''' </summary>
    Private Function GetResultsCalculations() As Integer
        Using calcCmd As New OleDbCommand
            calcCmd.Connection = New OleDbConnection(connection)


            Dim sqlString As New StringBuilder
            sqlString.Append("SELECT Results.*, Results.ResultsSourceid as LabSourceID,Step as ProcessStep")
            sqlString.Append(" FROM ResultsSource INNER JOIN Results ON ResultsSource.id = Results.ResultsSourceID")

            If bSendAll = False Then
                sqlString.Append(" WHERE (((ResultsSource.DateSent) Is Null) AND ResultsSource.DateTime >?)")
            Else
                sqlString.Append(" WHERE (ResultsSource.DateTime >?)")
            End If


            calcCmd.CommandText = sqlString.ToString
            calcCmd.Parameters.Add("datetime1", OleDbType.DBDate, 0, "datetime")
            calcCmd.Parameters("datetime1").Value = lastDate

            Using adapt As New OleDbDataAdapter
                adapt.SelectCommand = calcCmd

                Try
                    adapt.Fill(dsUploadDataset, "Results")
                Catch e As Exception
                    MessageBox.Show("Invalid database", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                End Try

            End Using

        End Using


        ' The second block reuses the variable name in a new Using scope and loads Calculations in
        ' the same way.
        Using calcCmd As New OleDbCommand
            calcCmd.Connection = New OleDbConnection(connection)


            Dim sqlString As New StringBuilder
            sqlString.Append("SELECT Calculations.*, Calculations.ResultsSourceid as LabSourceID,Step as ProcessStep")
            sqlString.Append(" FROM ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID")

            If bSendAll = False Then
                sqlString.Append(" WHERE (((ResultsSource.DateSent) Is Null) AND ResultsSource.DateTime >?)")
            Else
                sqlString.Append(" WHERE (ResultsSource.DateTime >?)")
            End If

            calcCmd.CommandText = sqlString.ToString
            calcCmd.Parameters.Add("datetime1", OleDbType.DBDate, 0, "datetime")
            calcCmd.Parameters("datetime1").Value = lastDate

            Using adapt As New OleDbDataAdapter
                adapt.SelectCommand = calcCmd

                Try
                    adapt.Fill(dsUploadDataset, "Calculations")
                Catch e As Exception
                    MessageBox.Show("Invalid database", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                End Try

            End Using

        End Using


        Return dsUploadDataset.Tables("Results").Rows.Count
    End Function

    ''' <summary>
    ''' Both fills use adapters that open and close their own connection from the string.
    ''' </summary>
    Private Function GetIDs() As Boolean
        Dim sqlstring As String = "SELECT  ResultsSource.ID from ResultsSource"
        Using adapt As New OleDbDataAdapter(sqlstring, connection)
            adapt.Fill(dsUploadDataset, "ResultsSourceIDs")
        End Using


        sqlstring = "SELECT  AimsSource.ID from AimsSource"
        Using adapt2 As New OleDbDataAdapter(sqlstring, connection)
            adapt2.Fill(dsUploadDataset, dsUploadDataset.AimsSourceIDs.TableName)
        End Using

    End Function
    ''' <summary>
    ''' Walks the loaded ResultsSource rows and collects distinct AimsSourceID values. For example,
    ''' rows with 4, 4 and 7 give [4, 7]. Each row needs a non-Null AimsSourceID, because CInt of
    ''' DBNull throws.
    ''' </summary>
    Private Function GetAimsSourceIDs(ByRef alAimIDs As ArrayList) As Integer
        Dim mytable As DataTable
        If Not IsNothing(dsUploadDataset) Then
            mytable = dsUploadDataset.Tables("ResultsSource")
        Else
            Return 0
        End If


        alAimIDs = New ArrayList
        For i As Integer = 0 To mytable.Rows.Count - 1
            Dim myAimID As Integer
            myAimID = CInt(mytable.Rows(i)("AimsSourceID"))
            If alAimIDs.Count = 0 OrElse alAimIDs.Contains(myAimID) = False Then
                ' With bSendAll False, only rows whose DateSent is Null contribute. The query in
                ' GetResultsSource already applies the same filter.
                If bSendAll = True OrElse IsDBNull(mytable.Rows(i)("DateSent")) = True Then
                    alAimIDs.Add(CInt(mytable.Rows(i)("AimsSourceID")))
                End If
            End If
        Next
        Return alAimIDs.Count
    End Function
    ''' <summary>
    ''' Builds one OR chain from the aim IDs; for example, [4, 7] gives "WHERE AimsSource.ID=4 OR
    ''' AimsSource.ID=7". DoWork only calls this after ResultsSource returned rows, and each of
    ''' those rows contributes an ID, so the list is not empty.
    ''' </summary>
    Private Function GetAimsSource(ByVal alAimIDs As ArrayList, ByRef alRefIds As ArrayList, ByRef alOfsIds As ArrayList, ByRef alAdjIds As ArrayList) As Integer
        Dim sqlstr As New StringBuilder
        sqlstr.Append("Select AimsSource.*, AimsSource.ID as LabSourceID from AimsSource")
        sqlstr.Append(" WHERE AimsSource.ID=")

        For i As Integer = 0 To alAimIDs.Count - 1
            sqlstr.Append(CStr(alAimIDs.Item(i)))
            If i < alAimIDs.Count - 1 Then
                sqlstr.Append(" OR AimsSource.ID=")
            End If
        Next

        Dim adapter As New OleDbDataAdapter(sqlstr.ToString, connection)
        adapter.Fill(dsUploadDataset, "AimsSource")
        ' As with ResultsSource, the dates are sent without time-zone conversion. This fill has no
        ' Try, so an error propagates out of DoWork.
        dsUploadDataset.Tables("AimsSource").Columns("DateTime").DateTimeMode() = DataSetDateTime.Unspecified
        dsUploadDataset.Tables("AimsSource").Columns("ExpiryDate").DateTimeMode() = DataSetDateTime.Unspecified
        dsUploadDataset.Tables("AimsSource").Columns("DateSent").DateTimeMode() = DataSetDateTime.Unspecified

        alRefIds = New ArrayList
        alOfsIds = New ArrayList
        alAdjIds = New ArrayList
        ' Null or non-positive reference, offset and adjustment IDs are skipped, and duplicates
        ' are added once, so each list holds distinct positive values.
        For Each row As DataRow In dsUploadDataset.Tables("AimsSource").Rows

            'Collect the Refs IDs
            If IsDBNull(row("ReferenceStripID")) = False Then
                Dim refID As Integer
                refID = CInt(row("ReferenceStripID"))
                If refID > 0 AndAlso alRefIds.Contains(refID) = False Then
                    alRefIds.Add(refID)
                End If
            End If

            'Collect the Ofs IDs
            If IsDBNull(row("ReferenceOffsetID")) = False Then
                Dim ofsID As Integer
                ofsID = CInt(row("ReferenceOffsetID"))
                If ofsID > 0 AndAlso alOfsIds.Contains(ofsID) = False Then
                    alOfsIds.Add(ofsID)
                End If
            End If

            'Collect the adjustment IDs
            If IsDBNull(row("AdjustmentID")) = False Then
                Dim adjID As Integer
                adjID = CInt(row("AdjustmentID"))
                If adjID > 0 AndAlso alAdjIds.Contains(adjID) = False Then
                    alAdjIds.Add(adjID)
                End If
            End If


        Next

        Return dsUploadDataset.Tables("AimsSource").Rows.Count

    End Function

    ''' <summary>
    ''' Loads the Aims rows of the collected sources into the AimsNew table, using the same OR chain
    ''' on AimsSourceID.
    ''' </summary>
    Private Function GetAims(ByVal alAimIDs As ArrayList) As Integer
        Dim sqlstr As New StringBuilder
        sqlstr.Append("Select * ,Aims.id as LabSourceID,Aims.Step as ProcessStep from Aims")
        sqlstr.Append(" WHERE AimsSourceID=")

        For i As Integer = 0 To alAimIDs.Count - 1
            sqlstr.Append(CStr(alAimIDs.Item(i)))
            If i < alAimIDs.Count - 1 Then
                sqlstr.Append(" OR AimsSourceID=")
            End If
        Next

        Dim adapter As New OleDbDataAdapter(sqlstr.ToString, connection)
        adapter.Fill(dsUploadDataset, "AimsNew")

        Return dsUploadDataset.Tables("AimsNew").Rows.Count()


    End Function

    ''' <summary>
    ''' Runs up to four queries. An empty ID list skips both of its queries, and any fill that
    ''' throws makes the function return False at once, leaving the tables filled so far in place.
    ''' </summary>
    Private Function getRefsOfs(ByVal myRefsID As ArrayList, ByVal myOfsID As ArrayList) As Boolean
        Dim sourceDt As DataTable = dsUploadDataset.Tables("AimsSource")

        If myRefsID.Count > 0 Then
            Dim sb As New StringBuilder
            sb.Append("Select *, RefStripsSource.id as LabSourceID from RefStripsSource")
            sb.Append(" WHERE id=")
            For i As Integer = 0 To myRefsID.Count - 1
                sb.Append(CStr(myRefsID.Item(i)))
                If i < myRefsID.Count - 1 Then
                    sb.Append(" OR id=")
                End If
            Next

            Using adaptRefs As New OleDbDataAdapter(sb.ToString, connection)
                ' Here the mode is set before Fill, on the typed dataset's still-empty table.
                dsUploadDataset.Tables("RefStripsSource").Columns("DateTime").DateTimeMode() = DataSetDateTime.Unspecified
                Try


                    adaptRefs.Fill(dsUploadDataset, "RefStripsSource")

                Catch ex As Exception
                    Return False
                End Try

            End Using

        End If

        If myOfsID.Count > 0 Then
            Dim sb As New StringBuilder
            sb.Append("Select *, RefOffsetsSource.id as LabSourceID from RefOffsetsSource")
            sb.Append(" WHERE id=")
            For i As Integer = 0 To myOfsID.Count - 1
                sb.Append(CStr(myOfsID.Item(i)))
                If i < myOfsID.Count - 1 Then
                    sb.Append(" OR id=")
                End If
            Next

            Using adaptOfs As New OleDbDataAdapter(sb.ToString, connection)
                dsUploadDataset.Tables("RefOffsetsSource").Columns("DateTime").DateTimeMode() = DataSetDateTime.Unspecified
                Try

                    adaptOfs.Fill(dsUploadDataset, "RefOffsetsSource")

                Catch ex As Exception
                    Return False
                End Try

            End Using
        End If

        '***********************************************************************
        '* Get the separate Ref dataset
        '***********************************************************************


        If myRefsID.Count > 0 Then
            Dim sb As New StringBuilder
            ' Only the density and colour columns plus keys are loaded, with Step aliased to
            ' ProcessStep as in the other detail tables.
            sb.Append("Select ReferenceStrips.RefStripsSourceID, ReferenceStrips.Density,ReferenceStrips.Red,ReferenceStrips.Green ,ReferenceStrips.Blue,ReferenceStrips.id as LabSourceID,ReferenceStrips.Step as ProcessStep from ReferenceStrips")
            sb.Append(" WHERE RefStripsSourceID=")
            For i As Integer = 0 To myRefsID.Count - 1
                sb.Append(CStr(myRefsID.Item(i)))
                If i < myRefsID.Count - 1 Then
                    sb.Append(" OR RefStripsSourceID=")
                End If
            Next


            Using adaptRefs As New OleDbDataAdapter(sb.ToString, connection)
                Try
                    adaptRefs.Fill(dsUploadDataset, "ReferenceStrips")

                Catch ex As Exception
                    Return False
                End Try

            End Using
        End If

        If myOfsID.Count > 0 Then
            Dim sb As New StringBuilder
            sb.Append("Select ReferenceOffsets.RefOffsetsSourceID, ReferenceOffsets.Density,ReferenceOffsets.Red,ReferenceOffsets.Green ,ReferenceOffsets.Blue ,ReferenceOffsets.id as LabSourceID,ReferenceOffsets.Step as ProcessStep from ReferenceOffsets")
            sb.Append(" WHERE RefOffsetsSourceID=")
            For i As Integer = 0 To myOfsID.Count - 1
                sb.Append(CStr(myOfsID.Item(i)))
                If i < myOfsID.Count - 1 Then
                    sb.Append(" OR RefOffsetsSourceID=")
                End If
            Next

            Using adaptOfs As New OleDbDataAdapter(sb.ToString, connection)
                Try
                    adaptOfs.Fill(dsUploadDataset, "ReferenceOffsets")

                Catch ex As Exception
                    Return False
                End Try

            End Using
        End If


        Return True


    End Function
    ''' <summary>
    ''' The list comes from the AdjustmentID column of AimsSource. The first query loads the
    ''' adjustment headers and the second their factor rows, and each returns False on a fill error.
    ''' </summary>
    Private Function getAdjustment(ByVal myAImIDs As ArrayList) As Boolean


        If myAImIDs.Count = 0 Then Return True

        Dim sb As String = selectBuild("Select AdjustmentSource.* ,AdjustmentSource.id as LabSourceID from AdjustmentSource", "ID=", myAImIDs)

        Using adapter As New OleDbDataAdapter(sb, connection)
            Try

                adapter.Fill(dsUploadDataset, "AdjustmentSource")

            Catch ex As Exception
                Return False
            End Try

        End Using

        sb = selectBuild("Select AdjustmentFactors.* ,AdjustmentFactors.id as LabSourceID,AdjustmentFactors.Step as ProcessStep from AdjustmentFactors", "AdjustmentSourceID=", myAImIDs)
        Using adapter As New OleDbDataAdapter(sb, connection)
            Try
                adapter.Fill(dsUploadDataset, "AdjustmentFactors")

            Catch ex As Exception
                Return False
            End Try
        End Using
        Return True
    End Function
    ''' <summary>
    ''' Joins the IDs into an OR chain. For example, ("Select X from T", "ID=", [3, 9]) gives
    ''' "Select X from T WHERE ID=3 OR ID=9". An empty list leaves a trailing "ID=", so
    ''' getAdjustment checks Count first.
    ''' </summary>
    Private Function selectBuild(ByVal sel As String, ByVal sel1 As String, ByVal al As ArrayList) As String
        Dim sqlstr As New StringBuilder
        sqlstr.Append(sel & " WHERE " & sel1)

        For i As Integer = 0 To al.Count - 1
            sqlstr.Append(CStr(al.Item(i)))
            If i < al.Count - 1 Then
                sqlstr.Append(" OR " & sel1)
            End If
        Next

        Return sqlstr.ToString
    End Function


    ''' <summary>
    ''' GROUP BY over all selected columns gives one row per piece of equipment used by the matching
    ''' results.
    ''' </summary>
    Private Function GetEquipment(ByVal bMode As Boolean) As Integer
        Dim sqlstr As New StringBuilder
        sqlstr.Append("SELECT ResultsSource.EquipmentID, Equipment.Name, Equipment.Model, Equipment.ProcessName as [Process], Equipment.NPR as [Type]")
        sqlstr.Append(" FROM ResultsSource INNER JOIN Equipment ON ResultsSource.EquipmentID = Equipment.ID")
        If bMode = False Then
            sqlstr.Append(" WHERE((ResultsSource.DateSent) Is Null)")
        End If
        sqlstr.Append(" GROUP BY ResultsSource.EquipmentID, Equipment.Name, Equipment.Model, Equipment.ProcessName, Equipment.NPR;")

        Dim adapter As New OleDbDataAdapter(sqlstr.ToString, connection)
        adapter.Fill(dsUploadDataset, "Equipment")

        Return dsUploadDataset.Tables("Equipment").Rows.Count()
    End Function
    ''' <summary>
    ''' Shared between the completion handler and the polling loop. notComplete means the reply has
    ''' not arrived yet.
    ''' </summary>
    Private ret As enumSend
    Public Enum enumSend
        success
        cancelled
        senderror
        notComplete
    End Enum
    ''' <summary>
    ''' Starts the asynchronous upload and then spins with Application.DoEvents until
    ''' sendResultsHandler changes ret. It returns True only when no exception occurred and ret is
    ''' success.
    ''' </summary>
    Public Function SendToServiceData() As Boolean
        Cursor.Current = Cursors.Default
        Dim bReturn As Boolean = True
        Dim returnDS As dsTransfer = Nothing

        Dim qcService As QCDataService = New QCDataService


        qcService.Url = pubSettings.DataWebService
        AddHandler qcService.SendResults8Completed, AddressOf Me.sendResultsHandler
        ' The request carries the current Windows user's credentials. The timeout is 60000 ms,
        ' which is 60 seconds.
        qcService.UseDefaultCredentials = True
        qcService.Timeout = 60000

        ret = enumSend.notComplete
        returnDS = Nothing
        Try

            qcService.SendResults8Async(dsUploadDataset, labID, fileRegister)
            Do

                Application.DoEvents()
                If Me.BackgroundWorkerResults.CancellationPending = True Then
                    ' Abort drops the pending request. The Return still runs the Finally block, so
                    ' the proxy is disposed.
                    qcService.Abort()
                    message = "Cancelled. "
                    Return False
                End If
            Loop Until ret <> enumSend.notComplete


        Catch ex As Threading.ThreadAbortException
            bReturn = False

        Catch ex As Exception
            message = "Error sending results. "
            bReturn = False
        Finally
            qcService.Dispose()
        End Try

        ' A cancelled or errored completion yields False here even when no exception was thrown.
        Return bReturn AndAlso ret = enumSend.success

    End Function

    ''' <summary>
    ''' Maps the completion state onto ret. processReturnData runs before ret becomes success, so
    ''' the counters and message are in place by the time the polling loop exits.
    ''' </summary>
    Private Sub sendResultsHandler(ByVal sender As Object, ByVal e As SendResults8CompletedEventArgs)
        If IsNothing(e.Error) = True Then
            If e.Cancelled = True Then
                retDS = Nothing
                ret = enumSend.cancelled
            Else
                retDS = e.Result
                processReturnData()
                ret = enumSend.success
            End If
        Else
            ret = enumSend.senderror

        End If
    End Sub

    ''' <summary>
    ''' Reads only the first row of the reply's first table. A missing reply or empty table changes
    ''' nothing, Null fields keep their earlier values, and an empty message from the service does
    ''' not overwrite the local one.
    ''' </summary>
    Public Sub processReturnData()
        If IsNothing(retDS) = True Then Return
        If retDS.Tables.Count = 0 Then Return

        Dim dt As dsTransfer.DataTableTransferDataTable = retDS.Tables(0)
        If dt.Rows.Count = 0 Then Return

        Dim row As dsTransfer.DataTableTransferRow = dt.Rows(0)
        If row.IsrecordsAddedNull = False Then
            recordsAdded = row.recordsAdded
        End If
        If row.IsrecordsRemovedNull = False Then
            recordsRemoved = row.recordsRemoved
        End If
        If row.IsrecordsUpdatedNull = False Then
            recordsUpdated = row.recordsUpdated
        End If

        If row.IsmessageNull = False AndAlso row.message <> "" Then
            message = row.message
        End If
    End Sub
    ''' <summary>
    ''' Reloads all of AimsSource and then ResultsSource, sets DateSent to Now on every row whose ID
    ''' is in the uploaded table, and writes the rows back through an OleDbCommandBuilder update.
    ''' The builder needs a primary key on each table to generate that update. A failed update only
    ''' shows a warning, and DoWork still sets success to 2.
    ''' </summary>
    Private Sub SetSendData()
        ' Update the Send records in AimsSource
        Using aimCon As New OleDbConnection(connection)

            Dim aimsda As New OleDbDataAdapter("select * from AimsSource", aimCon)
            Dim custCB As New OleDbCommandBuilder(aimsda)
            aimsda.UpdateCommand = custCB.GetUpdateCommand

            Dim table As New DataTable
            aimsda.Fill(table)

            ' The nested loop compares every uploaded ID with every stored row and stops at the
            ' first match.
            For Each srcRow As DataRow In dsUploadDataset.Tables("AimsSource").Rows
                For Each myrow As DataRow In table.Rows
                    If CInt(myrow("ID")) = CInt(srcRow("ID")) Then
                        myrow("DateSent") = Now
                        Exit For
                    End If
                Next
            Next

            Try
                aimsda.Update(table)
            Catch ex As Exception
                MessageBox.Show("Error updating results", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                ' The adapter is disposed here, and the Using block closes the connection.
                aimsda.Dispose()
            End Try
        End Using

        ' Update the Send records in ResultsSource
        Using rslCon As New OleDbConnection(connection)

            Dim rsl As New OleDbDataAdapter("select * from ResultsSource", rslCon)
            Dim custCB As New OleDbCommandBuilder(rsl)
            rsl.UpdateCommand = custCB.GetUpdateCommand

            Dim table As New DataTable
            rsl.Fill(table)

            For Each srcRow As DataRow In dsUploadDataset.Tables("ResultsSource").Rows
                For Each myrow As DataRow In table.Rows
                    If CInt(myrow("ID")) = CInt(srcRow("ID")) Then
                        myrow("DateSent") = Now
                        Exit For
                    End If
                Next
            Next

            Try
                ' Only rows whose DateSent was changed are written back, because Update sends
                ' modified rows only.
                rsl.Update(table)
            Catch ex As Exception
                MessageBox.Show("Error updating results", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                rsl.Dispose()
            End Try

        End Using

    End Sub

End Class
