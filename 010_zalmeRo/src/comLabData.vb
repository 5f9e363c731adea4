' Sends a laboratory's details, along with pending changes of lab ID and file register, to a SOAP
' data web service in the background, then stores what the service returns. StartWork runs
' BackgroundWorkerLabData. Its DoWork reads the LabDetails table through GetLabDetails, passes the
' filled dataset to SendToServiceLab, and records the outcome in success and errorMessage; status
' text reaches callers through the Progress event. SendToServiceLab starts an asynchronous service
' call and polls the shared ret field, which labDataHandler sets together with dsReturn and
' sMessage. Check separately asks the service on a second worker whether it answers, and waits for
' the result.
Imports System.Data.OleDb
Imports System.Web.Services.Protocols
Imports System.Net

Public Class comLabData
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' MyClass.New runs this class's parameterless constructor, so both workers exist before
        ' the component is added to the container.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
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
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Kept in Finally so base disposal still runs if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer.
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    Friend WithEvents BackgroundWorkerLabData As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorkerCheck As System.ComponentModel.BackgroundWorker
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BackgroundWorkerLabData = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorkerCheck = New System.ComponentModel.BackgroundWorker
        '
        'comLabData
        '

    End Sub

#End Region

    ''' <summary>
    ''' Completion state of the current service call: set to notComplete before the call and changed
    ''' by labDataHandler, which ends the polling loop in SendToServiceLab.
    ''' </summary>
    Private ret As enumSend
    Public Event Progress(ByVal msg As String)
    ''' <summary>
    ''' Result of the last reachability test, written by the check worker and returned by Check.
    ''' </summary>
    Private bCheck As Boolean
    Private dtLabStatus As QCSettings.zalmeroData.dsLabReturn.LabStatusDataTable
    ''' <summary>
    ''' Passed into the async call and replaced by the returned dataset in labDataHandler;
    ''' SendToServiceLab reads it after polling ends.
    ''' </summary>
    Private dsReturn As QCSettings.zalmeroData.dsLabReturn
    ''' <summary>
    ''' Message text from the service, or the error text of a failed call.
    ''' </summary>
    Private sMessage As String

    ''' <summary>
    ''' Starts the check worker and pumps the Windows message loop until it finishes, so the caller
    ''' waits while the UI stays responsive and the error box from ProgressChanged can appear.
    ''' Calling Check again while a check is still running makes RunWorkerAsync throw.
    ''' </summary>
    Public Function Check() As Boolean
        BackgroundWorkerCheck.WorkerReportsProgress = True
        BackgroundWorkerCheck.WorkerSupportsCancellation = True
        BackgroundWorkerCheck.RunWorkerAsync()
        Do
            System.Windows.Forms.Application.DoEvents()
            If BackgroundWorkerCheck.CancellationPending Then
                Return False
            End If
        Loop While BackgroundWorkerCheck.IsBusy
        Return bCheck
    End Function

    Private Sub BackgroundWorkerLabData_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerLabData.DoWork
        Dim l As Integer
        ' Starting at notComplete means a caller that reads success while the worker runs can see
        ' that no result is decided yet.
        success = enumSend.notComplete
        BackgroundWorkerLabData.WorkerReportsProgress = True
        BackgroundWorkerLabData.WorkerSupportsCancellation = True
        BackgroundWorkerLabData.ReportProgress(0, "Starting")
        Dim dsLabDetails As New QCSettings.zalmeroData.dsLabTransfer
        ' GetLabDetails runs outside the Try below, so a database exception ends DoWork here and
        ' the worker passes it to RunWorkerCompleted; success then stays notComplete.
        l = GetLabDetails(dsLabDetails)
        ' The value is the LabDetails row count; zero rows means nothing to send, so the run is
        ' reported as senderror without contacting the service.
        Select Case l
            Case Is <= 0
                BackgroundWorkerLabData.ReportProgress(100, "No lab details!")
                success = enumSend.senderror
            Case Else
                ' Cancellation is checked once before sending; during the send, SendToServiceLab
                ' watches for it itself.
                If BackgroundWorkerLabData.CancellationPending = True Then
                    BackgroundWorkerLabData.ReportProgress(100, "Sent lab details: Cancelled")
                    success = enumSend.cancelled
                    Return
                End If
                BackgroundWorkerLabData.ReportProgress(10, "Sending lab details")
                Try
                    Select Case SendToServiceLab(dsLabDetails)
                        Case enumSend.cancelled
                            success = enumSend.cancelled
                            BackgroundWorkerLabData.ReportProgress(100, "Sent lab details: Cancelled")
                            errorMessage = "Cancelled"
                        Case enumSend.senderror
                            success = enumSend.senderror
                            BackgroundWorkerLabData.ReportProgress(100, "Sent lab details: Failed" & vbCrLf & errorMessage)
                            errorMessage = sMessage
                        Case enumSend.success
                            success = enumSend.success
                            errorMessage = ""
                            ' Pending updates are cleared only after a successful send, so after a
                            ' failure or cancellation they are sent again on the next transfer.
                            pubSettings.updatesClear()
                            BackgroundWorkerLabData.ReportProgress(100, "Sent lab details: Success")
                    End Select
                Catch S As SoapException
                    success = enumSend.senderror
                    errorMessage = S.Message
                    MessageBox.Show(S.Message, "Data send error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Catch ex As Exception
                    success = enumSend.senderror
                    errorMessage = ex.Message
                End Try
        End Select
    End Sub

    Private Sub BackgroundWorkerLabData_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerLabData.ProgressChanged
        ' Relays the status text passed as user state; the percentage is dropped.
        RaiseEvent Progress(e.UserState)
    End Sub

    Private Sub BackgroundWorkerLabData_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerLabData.RunWorkerCompleted
        ' Raised whether the run succeeded, failed or was cancelled; callers read success and
        ' errorMessage to tell which.
        RaiseEvent Progress("Complete")
        Return
    End Sub

    Public Enum enumSend
        success
        cancelled
        senderror
        notComplete
    End Enum

    ''' <summary>
    ''' -1 stands until GetLabDetails finds a non-negative AgentID in the lab row.
    ''' </summary>
    Private _agentID As Integer = -1
    Public Property agentID() As Integer
        Get
            Return _agentID
        End Get
        Set(ByVal value As Integer)
            _agentID = value
        End Set
    End Property

    Private _labID As String
    Public Property labID() As String
        Get
            Return _labID
        End Get
        Set(ByVal Value As String)
            _labID = Value
        End Set
    End Property

    Private _labName As String
    Public Property labName() As String
        Get
            Return _labName
        End Get
        Set(ByVal Value As String)
            _labName = Value
        End Set
    End Property
    Private _success As enumSend
    ''' <summary>
    ''' Read-only outside the class; only the lab-data worker sets it.
    ''' </summary>
    Public Property success() As enumSend
        Get
            Return _success
        End Get
        Private Set(ByVal Value As enumSend)
            _success = Value
        End Set
    End Property

    Private _connection As String
    Public Property connection() As String
        Get
            Return _connection
        End Get
        Set(ByVal Value As String)
            _connection = Value
        End Set
    End Property

    Private _allData As Boolean
    ''' <summary>
    ''' Taken from the GetAll flag of the LabStatus row returned by the service.
    ''' </summary>
    Public Property allData() As Boolean
        Get
            Return _allData
        End Get
        Set(ByVal Value As Boolean)
            _allData = Value
        End Set
    End Property

    Private _fileRegister As String
    ''' <summary>
    ''' Copied into regCode of the outgoing lab row.
    ''' </summary>
    Public Property fileRegister() As String
        Get
            Return _fileRegister
        End Get
        Set(ByVal Value As String)
            _fileRegister = Value
        End Set
    End Property

    Private _message As String
    Public Property errorMessage() As String
        Get
            Return _message
        End Get
        Private Set(ByVal Value As String)
            _message = Value
        End Set
    End Property

    Private _messages As Integer
    ''' <summary>
    ''' Number of LabMessages rows returned by the last completed send.
    ''' </summary>
    Public Property messageCount() As Integer
        Get
            Return _messages
        End Get
        Set(ByVal Value As Integer)
            _messages = Value
        End Set
    End Property

    ''' <summary>
    ''' Only requests cancellation; it takes effect when the check before sending or the polling
    ''' loop in SendToServiceLab sees it.
    ''' </summary>
    Public Sub cancel()
        BackgroundWorkerLabData.CancelAsync()
    End Sub


    ''' <summary>
    ''' Does nothing while no connection string is set; starting again while a run is busy makes
    ''' RunWorkerAsync throw.
    ''' </summary>
    Public Sub StartWork() 'starts the main thread
        If IsNothing(connection) Then
            Return
        End If
        BackgroundWorkerLabData.WorkerReportsProgress = True
        BackgroundWorkerLabData.WorkerSupportsCancellation = True
        BackgroundWorkerLabData.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Fills LabDetails with every row of the local table and overwrites the registration fields of
    ''' the first row from pubSettings. It copies the lab ID, name and agent into this component's
    ''' properties and adds the pending updates. The ByRef argument is replaced by a new dataset, so
    ''' the caller gets the filled one. Returns the LabDetails row count.
    ''' </summary>
    Private Function GetLabDetails(ByRef dsLabDetails As QCSettings.zalmeroData.dsLabTransfer) As Integer
        Dim SqlStr As String
        SqlStr = "SELECT * from LabDetails"
        Using myDataAdapter As New OleDbDataAdapter(SqlStr, connection)
            dsLabDetails = New QCSettings.zalmeroData.dsLabTransfer
            myDataAdapter.Fill(dsLabDetails, "LabDetails")
            ' Unspecified mode keeps the serialized DateTime values free of time-zone offsets when
            ' the dataset is sent.
            dsLabDetails.Tables("LabDetails").Columns("DateTime").DateTimeMode = DataSetDateTime.Unspecified
            If dsLabDetails.Tables("LabDetails").Rows.Count > 0 Then
                ' Only the first row is completed; any further rows are sent as read.
                Dim ldr As DataRow = dsLabDetails.Tables("LabDetails").Rows(0)
                With CType(ldr, QCSettings.zalmeroData.dsLabTransfer.labdetailsRow)
                    .regCode = fileRegister
                    .regSender = pubSettings.RegCode
                    .licenseType = pubSettings.LabType
                    .expiryDate = pubSettings.ExpiryDate
                    ' DBNull cannot be assigned to the typed string fields, hence the guards;
                    ' LabID and LabName have none, so those columns must hold values.
                    If Not IsDBNull(ldr.Item("LabAddress")) Then .LabAddress = ldr.Item("LabAddress")
                    If Not IsDBNull(ldr.Item("Phone")) Then .Phone = ldr.Item("Phone")
                    .LabID = ldr.Item("LabID")
                    If Not IsDBNull(ldr.Item("Fax")) Then .Fax = ldr.Item("Fax")
                    If Not IsDBNull(ldr.Item("email")) Then .Email = ldr.Item("email")
                    .LabName = ldr.Item("LabName")
                    labID = ldr.Item("LabID")
                    labName = ldr.Item("LabName")
                    ' If the AgentID column is absent, null or negative, agentID keeps its
                    ' previous value.
                    If dsLabDetails.Tables("LabDetails").Columns.Contains("AgentID") Then
                        If Not IsDBNull(ldr.Item("AgentID")) Then
                            If ldr.Item("AgentID") > -1 Then
                                .AgentID = ldr.Item("AgentID")
                                agentID = ldr.Item("AgentID")
                            End If
                        End If
                    End If
                End With
            End If
            'get updated settings to pass to master set
            Dim ulist As QCSettings.zalmeroData.dsLabTransfer.UpdatesDataTable
            ulist = pubSettings.updatesTable
            For Each u As QCSettings.zalmeroData.dsLabTransfer.UpdatesRow In ulist
                Dim datarow = dsLabDetails.Tables("Updates").NewRow
                Dim row = CType(datarow, QCSettings.zalmeroData.dsLabTransfer.UpdatesRow)
                ' Updates lacking either the old lab ID or the old file register are skipped; the
                ' NEW values are copied only when present and otherwise stay null.
                If Not u.IslabIDOLDNull() AndAlso Not u.IsfileRegOLDNull Then
                    row.fileRegOLD = u.fileRegOLD
                    If Not u.IsfileRegNEWNull Then
                        row.fileRegNEW = u.fileRegNEW
                    End If
                    row.labIDOLD = u.labIDOLD
                    If Not u.IslabIDNEWNull Then
                        row.labIDNEW = u.labIDNEW
                    End If
                    dsLabDetails.Tables("Updates").Rows.Add(row)
                End If
            Next
            Return (dsLabDetails.Tables("LabDetails").Rows.Count)
        End Using
    End Function

    Private Function SendToServiceLab(ByVal dsLabDetails As QCSettings.zalmeroData.dsLabTransfer) As enumSend
        ' Each call creates its own service object, so the completion handler added below is
        ' attached once per instance.
        Using myService As New QCSettings.zalmeroData.QCDataService

        myService.Url = pubSettings.DataWebService
        ' The timeout is in milliseconds.
        myService.Timeout = 60000 '60 seconds'

        sMessage = ""
        dsReturn = New QCSettings.zalmeroData.dsLabReturn
        AddHandler myService.SendLabDataCheck8Completed, AddressOf labDataHandler
        ret = enumSend.notComplete
        ' Results arrive through labDataHandler, which replaces dsReturn and sMessage; the values
        ' passed here are only the request side.
        myService.SendLabDataCheck8Async(dsLabDetails, dsReturn, sMessage)

        ' Polls without sleeping, pumping messages with DoEvents, until the handler moves ret off
        ' notComplete.
        Do
            System.Windows.Forms.Application.DoEvents()
            If BackgroundWorkerLabData.CancellationPending Then
                'cancel the webservice async call
                myService.Abort()
                errorMessage = "Cancelled"
                BackgroundWorkerLabData.ReportProgress(0, "Cancelled")
                Return enumSend.cancelled
            End If
        Loop While ret = enumSend.notComplete

        ' An async result reported as cancelled also lands here and is returned as senderror.
        If ret <> enumSend.success Then
            BackgroundWorkerLabData.ReportProgress(0, "Error sending Lab data: " & sMessage)
            errorMessage = "Error sending Lab data: " & sMessage
            Return enumSend.senderror
        End If

        Dim dtLabStatus As QCSettings.zalmeroData.dsLabReturn.LabStatusDataTable
        dtLabStatus = dsReturn.Tables("LabStatus")
        Dim dr As QCSettings.zalmeroData.dsLabReturn.LabStatusRow
        ' An empty LabStatus table makes this throw, and DoWork then records senderror with the
        ' exception text.
        dr = dtLabStatus.Rows(0)
        'check for msg from web
        If dr.Message <> "" Then BackgroundWorkerLabData.ReportProgress(0, dr.Message)
        allData = dr.GetAll

        'check for messages from web
        Dim dtMessages As QCSettings.zalmeroData.dsLabReturn.LabMessagesDataTable
        dtMessages = dsReturn.Tables("LabMessages")
        ' For example, three returned messages set messageCount to 3, save all three to the
        ' settings folder, and write each one to its ResultsSource diagnostic or to a memo.
        messageCount = dtMessages.Rows.Count
        If messageCount > 0 Then
            'write messages to file
            Dim w As New QCSettings.QCsettings.webMessages(pubSettings.settingsFolder)
            w.saveWebMessages(dsReturn)
            w = Nothing
            'write to diag comments for results
            For Each r As QCSettings.zalmeroData.dsLabReturn.LabMessagesRow In dtMessages.Rows
                ' tmp stays 0 when the message has no ResultsSourceID, which makes
                ' DiagCommentAddDirect return False at once, so the message goes to a memo
                ' instead.
                Dim tmp As Integer = 0
                If Not r.IsResultsSourceIDNull Then tmp = r.ResultsSourceID
                Dim s = "Message from " & r.UserName & ": " & r.EquipmentName & ": " & vbCrLf & r.Message
                If Not DiagCommentAddDirect(connection, tmp, s) Then
                    Dim memo As New DataMemo(connection, True)
                    memo.MemoAddDirect(r.DateTime, s)
                    memo = Nothing
                End If
            Next
            pubSettings.webMessage = True
        End If
        myService.Dispose()

        'reregister software where the other end has been registered but here is not
        If pubSettings.Registered = 6 Then
            Dim msg As String = ""
            Dim reg As String = ""
            Dim isReg As String = ""
            Dim wService As New Service
            ' Any failure of the register call is swallowed, leaving isReg empty so the
            ' registration is not changed.
            Try
                isReg = wService.register(pubSettings.SiteName, pubSettings.RegCode, msg, pubSettings.LicenseOwner)
            Catch ex As Exception
            End Try
            If isReg <> "" Then
                'verify registration and save to QC.ini
                Dim register As New zalmeRo.QCRegister.clsRegister
                ' The returned key is entered and verified; any verification message is appended
                ' to the memo text.
                register.EnterKey(isReg, False)
                Dim errormsg As String = ""
                register.verifyRegistration(errormsg)
                register = Nothing
                Dim memo As New DataMemo
                memo.MemoAdd("Software registration updated during data transfer." & errormsg)
                memo = Nothing
            End If
        End If
        Return enumSend.success
        End Using
    End Function

    ''' <summary>
    ''' Errors take precedence over cancellation. ret is set last in each branch, so when the
    ''' polling loop sees it change, dsReturn and sMessage already hold the result.
    ''' </summary>
    Private Sub labDataHandler(ByVal sender As Object, ByVal e As QCSettings.zalmeroData.SendLabDataCheck8CompletedEventArgs)
        If IsNothing(e.Error) Then
            If e.Cancelled Then
                dsReturn = Nothing
                sMessage = ""
                ret = enumSend.cancelled
            Else
                dsReturn = e.myReturn
                sMessage = e.message
                ret = enumSend.success
            End If
        Else
            sMessage = e.Error.Message
            ret = enumSend.senderror
        End If
    End Sub

    ''' <summary>
    ''' Writes the message to the diagnostic field of one ResultsSource record. It returns True only
    ''' when exactly one row was updated; a rec of 0 returns False without opening the database.
    ''' </summary>
    Public Function DiagCommentAddDirect(ByVal FileConnection As String, ByVal rec As Integer, ByVal smemo As String) As Boolean
        'used to store messages from data tranfer server
        'is reasonsource comment, directly - no info added
        If rec = 0 Then Return False
        Using MyWriter As New OleDbConnection(FileConnection)
            ' OleDb binds ? placeholders by position, so the parameters must be added in this
            ' order; their names are ignored.
            Using myCreator As New OleDbCommand("UPDATE ResultsSource SET [diagnostic]=(?) WHERE id=(?) ;", MyWriter)
                ' Only the first 255 characters are stored.
                myCreator.Parameters.Add("@diagnostic", OleDbType.VarChar).Value = Left(smemo, 255)
                myCreator.Parameters.Add("@id", OleDbType.Integer).Value = rec
                MyWriter.Open()
                Try
                    ' Zero rows (no record with that id) returns False, so the caller falls back
                    ' to a memo.
                    If myCreator.ExecuteNonQuery = 1 Then
                        'Completed ok
                    Else
                        'wrong number of rows
                        Return False
                    End If
                Catch ex As Exception
                    Return False
                Finally
                    ' Closing here also runs on the early Return paths.
                    MyWriter.Close()
                End Try
            End Using
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Calls the service's Check using the current Windows user's credentials; any exception turns
    ''' into False, with a message reported through ReportProgress.
    ''' </summary>
    Private Sub BackgroundWorkerCheck_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerCheck.DoWork
        Using myService As New QCSettings.zalmeroData.QCDataService
            myService.Url = pubSettings.DataWebService
            Try
                myService.Credentials = CredentialCache.DefaultCredentials
                bCheck = myService.Check
            Catch S As SoapException
                'connect failure
                bCheck = False
                ' This report works because Check enables WorkerReportsProgress before starting
                ' the worker.
                BackgroundWorkerCheck.ReportProgress(0, S.Message)
            Catch ex As Exception
                bCheck = False
                BackgroundWorkerCheck.ReportProgress(0, "Unable to connect to server")
            End Try
        End Using
    End Sub

    Private Sub BackgroundWorkerCheck_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerCheck.ProgressChanged
        ' The check worker reports progress only on failure, so every report is shown as an error
        ' box.
        MessageBox.Show(e.UserState.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return
    End Sub

End Class
