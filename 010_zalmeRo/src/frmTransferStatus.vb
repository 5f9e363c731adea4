''' <summary>
''' Moves one file between a local folder and a remote backup service, sending it in pieces for a
''' backup or fetching it in pieces for a restore, and shows the progress. The caller sets folder,
''' filename, serverFileName and mode before showing the form. Load creates the service proxy. Shown
''' checks the inputs, prepares the remote folder and starts one of two background workers with a
''' string array of paths. Each worker loops over 10000-byte chunks and reports a percentage and
''' message, which the UI thread puts on the progress bar and label. The worker then compares SHA-1
''' fingerprints of the local and remote copies. The button caption doubles as state: "Cancel" while
''' a transfer runs, "Close" once it ends or is cancelled.
''' </summary>
Public Class frmTransferStatus
    ''' <summary>
    ''' Service proxy shared by Shown and both workers; it is created in Load.
    ''' </summary>
    Private myQCBackup As zalmeroQCDataBackup.MTOMWse
    Private _folder As String
    Private _mode As eMode
    Private _filename As String
    Private _serverFileName As String

    ''' <summary>
    ''' backup runs the upload worker and restore runs the download worker.
    ''' </summary>
    Public Enum eMode
        backup
        restore
    End Enum

    Public Property folder() As String
        Get
            Return _folder
        End Get
        Set(ByVal Value As String)
            _folder = Value
        End Set
    End Property


    Public Property mode() As eMode
        Get
            Return _mode
        End Get
        Set(ByVal Value As eMode)
            _mode = Value
        End Set
    End Property


    Public Property filename() As String
        Get
            Return _filename
        End Get
        Set(ByVal Value As String)
            _filename = Value
        End Set
    End Property


    ''' <summary>
    ''' Remote file name, used only in restore mode, where it is passed as args(2).
    ''' </summary>
    Public Property serverFileName() As String
        Get
            Return _serverFileName
        End Get
        Set(ByVal Value As String)
            _serverFileName = Value
        End Set
    End Property


    Private Sub frmTransferStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before Shown, so the proxy exists by the time Shown calls UploadFolder.
        myQCBackup = New zalmeroQCDataBackup.MTOMWse
    End Sub

    Private Sub frmTransferStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'File transfer
        Dim args() As String
        Dim emessage As String = ""

        ' With an empty name the form stays open with the bar hidden and no worker started.
        If filename = "" OrElse folder = "" Then
            MessageBox.Show("No file specified", "error")
            ProgressBarStatus.Visible = False
            Exit Sub
        End If
        'init files & folders
        If Not myQCBackup.UploadFolder(folder, emessage) Then
            MessageBox.Show(emessage, "error")
            Me.Close()
            Exit Sub
        End If

        'set up progress bar
        ProgressBarStatus.Maximum = 100
        ProgressBarStatus.Visible = True

        Select Case mode
            Case eMode.backup
                btnClose.Text = "Cancel"
                lblStatus.Text = "Uploading " & filename
                ' Two elements. upload reads index 0 as the folder and index 1 as the local path,
                ' so this order must match.
                ReDim args(1)
                args(1) = filename
                args(0) = folder
                BackgroundWorkerUpload.WorkerReportsProgress = True
                BackgroundWorkerUpload.WorkerSupportsCancellation = True
                'start upload
                BackgroundWorkerUpload.RunWorkerAsync(args)

            Case eMode.restore
                btnClose.Text = "Cancel"
                lblStatus.Text = "Downloading " & filename
                ' Three elements. download also reads the server file name from index 2.
                ReDim args(2)
                args(2) = serverFileName
                args(1) = filename
                args(0) = folder
                BackgroundWorkerDownload.WorkerReportsProgress = True
                BackgroundWorkerDownload.WorkerSupportsCancellation = True
                'start download
                BackgroundWorkerDownload.RunWorkerAsync(args)
        End Select


    End Sub

    Private Sub upload(ByRef e As System.ComponentModel.DoWorkEventArgs)
        'do transfer
        'Read file in buffer; send to web service in pieces
        Dim args() As String
        Dim f As IO.FileStream
        Dim bufsz As Integer
        Dim bytesRead As Integer
        Dim buf() As Byte
        Dim filehash1 As String
        Dim filehash2 As String
        Dim filesz As Long
        Dim fname As String
        Dim location As String
        Dim localFile As String
        Dim msg As String

        ' e.Argument is the array that Shown passed to RunWorkerAsync.
        args = e.Argument
        location = args(0)
        localFile = args(1)

        ' Result starts False, so every early return is reported as a failure.
        e.Cancel = False
        e.Result = False
        msg = "Transferring file..."
        BackgroundWorkerUpload.ReportProgress(0, "Starting transfer")
        bufsz = 10000
        'Fetch the size of the image.
        filesz = My.Computer.FileSystem.GetFileInfo(localFile).Length
        fname = My.Computer.FileSystem.GetFileInfo(localFile).Name
        ' ReDim buf(bufsz) gives 10001 bytes. Each Read fills at most bufsz of them, and bytesRead
        ' tells AppendChunk how many are valid.
        ReDim buf(bufsz)

        f = New IO.FileStream(localFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        Dim startpos As Integer = 0
        'fill buffer
        bytesRead = f.Read(buf, 0, bufsz)
        While bytesRead > 0
            Try
                ' startpos is the offset in the remote file where this chunk belongs.
                myQCBackup.AppendChunk(location, fname, buf, startpos, bytesRead)
            Catch ex As Exception
                msg = "Error encountered while uploading file!"
                BackgroundWorkerUpload.ReportProgress(0, msg)
                f.Close()
                e.Result = False
                Return
            End Try
            'increment start position
            startpos = startpos + bytesRead
            ' Cancellation is checked only after a chunk is appended, so the remote file already
            ' holds data and is deleted. e.Cancel = True makes RunWorkerCompleted see Cancelled.
            If BackgroundWorkerUpload.CancellationPending Then
                f.Close()
                'delete partially transferred file
                myQCBackup.DeleteFile(location, fname)
                msg = "Transfer cancelled"
                e.Result = False
                e.Cancel = True
                ' The percentage is bytes sent over total size. For example, after 20000 of 25000
                ' bytes, 2000000 / 25000 = 80. The / gives a Double that is narrowed to Integer.
                BackgroundWorkerUpload.ReportProgress((CLng(startpos) * 100) / filesz, msg)
                Return
            End If
            BackgroundWorkerUpload.ReportProgress((CLng(startpos) * 100) / filesz, msg)
            bytesRead = f.Read(buf, 0, bufsz)
        End While
        f.Close()

        'Verify file integrity. Get server fingerprint, first
        msg = "Transfer complete; checking files match"
        BackgroundWorkerUpload.ReportProgress(100, msg)
        ' The server fingerprint is looked up by the bare name taken from the filename property.
        Dim name = My.Computer.FileSystem.GetName(filename)
        filehash1 = myQCBackup.CheckFileHash(location, name)
        'Now generate fingerprint of local file
        filehash2 = FileHash(localFile)
        'Compare
        If filehash1 = filehash2 Then
            msg = "Transfer completed successfully; files match"
            BackgroundWorkerUpload.ReportProgress(100, msg)
            e.Result = True
        Else
            msg = "ERROR; files do not match"
            BackgroundWorkerUpload.ReportProgress(0, msg)
            e.Result = False
        End If

    End Sub

    Private Sub BackgroundWorkerUpload_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorkerUpload.DoWork
        upload(e)
    End Sub

    Private Sub BackgroundWorkerUpload_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
        Handles BackgroundWorkerUpload.ProgressChanged
        ' BackgroundWorker raises this on the UI thread, so the controls can be set directly.
        ' UserState carries the message string.
        ProgressBarStatus.Value = e.ProgressPercentage
        ProgressBarStatus.Refresh()
        lblMsg.Text = e.UserState
    End Sub

    Private Sub BackgroundWorkerUpload_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles BackgroundWorkerUpload.RunWorkerCompleted
        ' Cancelled must be tested first, because reading e.Result on a cancelled or failed run
        ' throws. OrElse also skips CBool(e.Result) when Error is set.
        If e.Cancelled Then
            MessageBox.Show("Upload cancelled", "File upload", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            MessageBox.Show("Upload failed: Try again later or contact support", "File upload", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ' Restoring the caption makes the next click close the form.
        btnClose.Text = "Close"
    End Sub

    Private Sub download(ByRef e As System.ComponentModel.DoWorkEventArgs)
        'location, local filename, remote filename
        Dim args() As String
        Dim location As String
        Dim localFile As String
        Dim servername As String
        Dim f As IO.FileStream
        Dim bufsz As Integer
        Dim partialsz As Integer
        Dim buf() As Byte
        Dim filehash1 As String
        Dim filehash2 As String
        Dim filesz As Long
        Dim msg As String

        args = e.Argument
        location = args(0)
        localFile = args(1)
        servername = args(2)
        e.Result = False

        e.Cancel = False
        msg = "Transferring file..."
        BackgroundWorkerDownload.ReportProgress(0, "Starting transfer")
        bufsz = 10000
        'Fetch the size of the image.
        filesz = myQCBackup.GetFileSize(folder, servername)

        ReDim buf(bufsz)

        ' FileMode.Create truncates any existing local file of that name.
        f = New IO.FileStream(localFile, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
        Dim startpos As Integer = 0
        'fill buffer
        partialsz = 0
        Do
            Try
                ' DownloadChunk returns a new array that replaces buf, and its length is the
                ' number of bytes received.
                buf = myQCBackup.DownloadChunk(location, servername, startpos, bufsz)
            Catch ex As Exception
                msg = "Error encountered while downloading file!"
                BackgroundWorkerDownload.ReportProgress(0, msg)
                f.Close()
                e.Result = False
                Return
            End Try
            partialsz = buf.Length
            'increment start position
            startpos = startpos + partialsz

            ' Cancellation is checked before the chunk is written. The partial local file is then
            ' deleted, and a failed delete is ignored because it is only cleanup.
            If BackgroundWorkerDownload.CancellationPending Then
                msg = "Transfer cancelled"
                If filesz > 0 Then BackgroundWorkerDownload.ReportProgress((CLng(startpos) * 100) / filesz, msg)
                f.Close()
                'delete partially transferred file
                Try
                    My.Computer.FileSystem.DeleteFile(localFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                Catch ex As Exception
                    'Just chew error
                End Try
                e.Cancel = True
                e.Result = False
                BackgroundWorkerDownload.CancelAsync()
                Return
            End If
            If filesz > 0 Then BackgroundWorkerDownload.ReportProgress((CLng(startpos) * 100) / filesz, msg)
            ' The loop ends once the service returns an empty array, and that final pass writes
            ' zero bytes. For example, 25000 bytes take four calls returning 10000, 10000, 5000
            ' and 0 bytes.
            f.Write(buf, 0, partialsz)
        Loop While partialsz > 0

        f.Close()

        'Verify file integrity. Get server fingerprint, first
        msg = "Transfer complete; checking files match"
        ' The bar shows 95 while the hashes are compared, and 100 once they have been compared.
        BackgroundWorkerDownload.ReportProgress(95, msg)
        filehash1 = myQCBackup.CheckFileHash(location, servername)
        'Now generate fingerprint of local file
        filehash2 = FileHash(filename)
        'Compare
        If filehash1 = filehash2 Then
            msg = "Transfer complete; files match"
            BackgroundWorkerDownload.ReportProgress(100, msg)
            e.Result = True
        Else
            msg = "ERROR; files do not match"
            BackgroundWorkerDownload.ReportProgress(100, msg)
            e.Result = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'cancel file transfer
        If btnClose.Text = "Close" Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            'cancel transfer
            Select Case mode
                Case eMode.backup
                    ' A worker that is not busy has already finished, so there is nothing to
                    ' cancel.
                    If Not BackgroundWorkerUpload.IsBusy Then Exit Sub
                    ' CancelAsync only sets CancellationPending. The worker stops at its next
                    ' check, after the current chunk.
                    BackgroundWorkerUpload.CancelAsync()
                    lblStatus.Text = "Upload file cancelled, click Close to exit"
                    DialogResult = Windows.Forms.DialogResult.Cancel
                    btnClose.Text = "Close"
                Case eMode.restore
                    If BackgroundWorkerDownload.IsBusy Then
                        BackgroundWorkerDownload.CancelAsync()
                        lblStatus.Text = "Download file cancelled, click Close to exit"
                        DialogResult = Windows.Forms.DialogResult.Cancel
                        btnClose.Text = "Close"
                    End If
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Returns the SHA-1 of the whole file as uppercase hex byte pairs joined by dashes. The
    ''' 20-byte digest becomes 59 characters.
    ''' </summary>
    Private Function FileHash(ByVal fname As String) As String
        Dim f As IO.FileStream
        Dim sha1 As New System.Security.Cryptography.SHA1CryptoServiceProvider()
        Dim result() As Byte
        'Calculate the checksum of the file.
        f = New IO.FileStream(fname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 4096)
        result = sha1.ComputeHash(f)
        f.Close()
        Return BitConverter.ToString(result)
    End Function

    Private Sub BackgroundWorkerDownload_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorkerDownload.DoWork
        download(e)
    End Sub

    Private Sub BackgroundWorkerDownload_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerDownload.ProgressChanged
        ProgressBarStatus.Value = e.ProgressPercentage
        ProgressBarStatus.Refresh()
        lblMsg.Text = e.UserState
    End Sub

    Private Sub BackgroundWorkerDownload_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles BackgroundWorkerDownload.RunWorkerCompleted
        ' Same order of checks as in the upload handler, for the same reason about reading
        ' e.Result.
        If e.Cancelled Then
            MessageBox.Show("Download cancelled", "File download", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            MessageBox.Show("Download failed: Try again later or contact support.", "File download", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        btnClose.Text = "Close"
    End Sub
End Class
