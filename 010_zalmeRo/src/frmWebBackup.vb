''' <summary>
''' Lets the user back up the open data file to a web service and list, restore or delete files
''' already stored there, using the registration code as the server folder for every call. Load
''' copies the code and data file path from pubSettings and enables backup only when uploads are
''' allowed. The restore and delete buttons stay hidden until ListFiles binds a grid with at least
''' one row. Backup and restore both fill in the file names, folder and mode on a frmTransferStatus
''' and show it modally, which does the transfer. Each handler disables the opposite group while it
''' runs and re-enables it on its exit paths. ListViewColumnSorter orders ListView items by one
''' column, comparing values as dates when both parse and as case-insensitive text otherwise.
''' </summary>
Public Class frmWebBackup
    ''' <summary>
    ''' Set once in Load from pubSettings; the list, transfer and delete calls all pass it as the
    ''' server folder, so no handler should run before Load.
    ''' </summary>
    Dim RegCode As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmWebBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim msg As String
        lblInstructions.Text = "Web backup and restore services are available to registered zalmeRo users."
        lblInstructions.Text &= vbCrLf & "This service is provided as a convenience and is not intended to replace"
        lblInstructions.Text &= " local backup procedures for your data."

        RegCode = pubSettings.RegCode
        lblDataFile.Text = pubSettings.FileName
        ' Only the backup group depends on UploadEnable; the restore group keeps its designer
        ' state.
        If pubSettings.UploadEnable Then
            Me.GroupBoxBackup.Enabled = True
            If Not My.Application("") Then
                msg = "Web backup requires a fast internet connection." & vbCrLf
                msg &= "Users with Dialup connections should connect to the internet" & vbCrLf & " before using the backup or restore tools."
                msg &= vbCrLf & "File transfer may take some time over slow connections."
                MessageBox.Show(msg, "Fast internet connection required", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            GroupBoxBackup.Enabled = False
            msg = "Web backup is disabled." & vbCrLf & "This feature requires registration."
            MessageBox.Show(msg, "Web backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Restore and delete stay hidden until ListFiles finds at least one stored file.
        btnWebRestore.Enabled = False
        btnWebRestore.Visible = False
        btnDelete.Visible = False
    End Sub

    ''' <summary>
    ''' Checks that the file opens as lab data, asks before overwriting a server copy with the same
    ''' name, then hands the upload to the transfer form and refreshes the list.
    ''' </summary>
    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Dim fi As IO.FileInfo
        Dim ws As zalmeroQCDataBackup.MTOMWse
        Dim fs() As String
        Dim ret As DialogResult
        Dim statusForm As frmTransferStatus
        Dim dataconnect As DataConnect
        Dim labDetails As DataLabDetails
        Dim labID As String
        Me.Cursor = Cursors.WaitCursor
        btnBackup.Enabled = False
        GroupBoxRestore.Enabled = False

        dataconnect = New DataConnect(lblDataFile.Text)
        labDetails = New DataLabDetails(dataconnect.oleConnection)
        ' A file that fails OpenLabData is rejected before any web call is made.
        If Not labDetails.OpenLabData Then
            labDetails = Nothing
            Me.Cursor = Cursors.Default
            MessageBox.Show("Invalid data file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        labID = labDetails.LabID
        labDetails = Nothing
        dataconnect = Nothing

        ' Only fi.Name, the file name without its directory, is used on the server, both for the
        ' duplicate check and as the upload name.
        fi = New System.IO.FileInfo(lblDataFile.Text)

        'Check if file already exists on server
        ws = New zalmeroQCDataBackup.MTOMWse
        Try
            ' Any failure to reach the service ends the backup here with a warning.
            fs = ws.GetFilesList(RegCode)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error while getting file list", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' A null list means nothing is stored yet, so no overwrite prompt is needed.
        If Not IsNothing(fs) Then
            For Each fn As String In fs
                If (fn = fi.Name) Then
                    Me.Cursor = Cursors.Default
                    ' Button2 makes "No" the default, so pressing Enter keeps the server copy.
                    ret = MessageBox.Show("This file exists on the server, do you wish to replace it?", "Replace file", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If ret = Windows.Forms.DialogResult.No Then
                        GroupBoxRestore.Enabled = True
                        btnBackup.Enabled = True
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' The prompt above reset the cursor, so the wait state is set again before the transfer.
        Me.Cursor = Cursors.WaitCursor
        btnBackup.Enabled = False
        GroupBoxRestore.Enabled = False
        statusForm = New frmTransferStatus
        statusForm.filename = fi.FullName
        statusForm.serverFileName = fi.Name
        statusForm.folder = RegCode
        statusForm.mode = frmTransferStatus.eMode.backup
        ' ShowDialog blocks until the transfer form closes, so ListFiles then shows the server
        ' state after the upload.
        statusForm.ShowDialog()
        Call ListFiles()
        GroupBoxRestore.Enabled = True
        btnBackup.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnWebRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebRestore.Click
        Dim RestoreDir As String
        Dim fn As String
        Dim ret As DialogResult
        Dim statusForm As frmTransferStatus
        Dim file As String
        If DataGridViewFiles.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        btnWebRestore.Enabled = False
        GroupBoxBackup.Enabled = False
        ' The first grid column holds the server file name, and the same name is used for the
        ' local copy.
        fn = DataGridViewFiles.SelectedRows(0).Cells(0).Value.ToString
        RestoreDir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Adds a trailing backslash so that RestoreDir & fn forms a full path, for example
        ' "...\Documents" plus "\" plus "lab.mdb".
        If Not (RestoreDir.EndsWith("\")) Then RestoreDir &= "\"
        ret = MessageBox.Show("Restoring: " & fn & vbCrLf & _
                              "The file will be restored to your My Documents folder:" & vbCrLf & RestoreDir & vbCrLf & vbCrLf & _
                              "To open and use this file you need to exit zalmeRo and copy the file into the data folder." _
                              , "File restore", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If ret = Windows.Forms.DialogResult.OK Then
            ' The file is never restored over the active data file; only a copy in My Documents
            ' can be replaced, and only after confirmation.
            If My.Computer.FileSystem.FileExists(RestoreDir & fn) Then
                ret = MessageBox.Show(RestoreDir & fn & " already exists, do you want to replace?", "File exists", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If ret = Windows.Forms.DialogResult.No Then
                    GroupBoxBackup.Enabled = True
                    btnWebRestore.Enabled = True
                    Exit Sub
                End If
            End If
            file = DataGridViewFiles.SelectedRows(0).Cells(0).Value
            statusForm = New frmTransferStatus
            statusForm.mode = frmTransferStatus.eMode.restore
            statusForm.filename = RestoreDir & fn
            statusForm.folder = RegCode
            ' file holds the same cell value as fn; it names the file to download from the RegCode
            ' folder.
            statusForm.serverFileName = file
            statusForm.ShowDialog()
            Me.Cursor = Cursors.Default
        Else
            GroupBoxBackup.Enabled = True
            btnWebRestore.Enabled = True
            Exit Sub
        End If
        GroupBoxBackup.Enabled = True
        btnWebRestore.Enabled = True
    End Sub

    Private Sub btnListFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListFiles.Click
        Call ListFiles()
    End Sub

    ''' <summary>
    ''' Clears and rebinds the grid from the service's DataSet, sizes it, and shows or hides restore
    ''' and delete depending on whether any rows came back.
    ''' </summary>
    Private Sub ListFiles()
        Dim ws As zalmeroQCDataBackup.MTOMWse
        Dim ds As DataSet
        Dim msg As String
        DataGridViewFiles.DataSource = Nothing
        msg = "No files found."
        ' With the blank new row turned off, RowCount counts only server files, so an empty result
        ' gives 0 and the "No files found" branch.
        DataGridViewFiles.AllowUserToAddRows = False
        DataGridViewFiles.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            ws = New zalmeroQCDataBackup.MTOMWse
            ds = ws.GetFilesListDS(RegCode)
            If Not IsNothing(ds) Then
                If ds.Tables.Count > 0 Then
                    DataGridViewFiles.DataSource = ds.Tables(0)
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try

        DataGridViewFiles.ReadOnly = True

        ' Sizing assumes the bound table has at least two columns, the name in column 0 and a
        ' second column that fills the remaining width.
        If DataGridViewFiles.Columns.Count > 0 Then
            DataGridViewFiles.Width = 500
            ' A LabType above 2 gets a grid 170 high; any other value gets 80.
            If pubSettings.LabType > 2 Then
                DataGridViewFiles.Height = 170
            Else
                DataGridViewFiles.Height = 80
            End If

            DataGridViewFiles.Columns(0).Width = 270
            DataGridViewFiles.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        If DataGridViewFiles.RowCount > 0 Then
            btnWebRestore.Visible = True
            btnWebRestore.Enabled = True
            btnDelete.Visible = True

        Else
            btnWebRestore.Visible = False
            btnDelete.Visible = False
            MessageBox.Show(msg, "Stored files", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridViewFiles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataGridViewFiles.SelectedRows.Count = 0 Then
            btnWebRestore.Enabled = False
            btnDelete.Enabled = False

        Else
            btnWebRestore.Visible = True
            btnWebRestore.Enabled = True
            btnDelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected server file after confirmation, then reloads the list. The button is
    ''' visible only after ListFiles found rows, and SelectedRows(0) needs a selected row.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim filename As String
        Dim msg As String
        Dim ret As Boolean
        Dim ws As zalmeroQCDataBackup.MTOMWse
        filename = DataGridViewFiles.SelectedRows(0).Cells(0).Value.ToString

        If System.Windows.Forms.MessageBox.Show("Do you wish to remove " & filename & " from the web server?", _
                "Remove file", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ws = New zalmeroQCDataBackup.MTOMWse
        msg = ""
        ' Sends the current Windows user's credentials with the delete request.
        ws.Credentials = System.Net.CredentialCache.DefaultCredentials
        ' DeleteFile reports success as a Boolean, and that value picks which message is shown.
        ret = ws.DeleteFile(RegCode, filename)
        If ret = False Then
            MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("File deleted from web server", "File deleted", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        ws.Dispose()
        ' Reloading hides restore and delete again if the last file was removed.
        ListFiles()
    End Sub

    ''' <summary>
    ''' Only enables and shows the buttons when a row is selected; hiding them is left to ListFiles
    ''' when the grid is empty.
    ''' </summary>
    Private Sub DataGridViewFiles_SelectionChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewFiles.SelectionChanged
        If DataGridViewFiles.SelectedRows.Count > 0 Then
            btnDelete.Enabled = True
            btnDelete.Visible = True
            btnWebRestore.Enabled = True
            btnWebRestore.Visible = True

        End If
    End Sub
End Class

''' <summary>
''' IComparer for ListView sorting; a caller sets SortColumn and Order and then gives an instance to
''' the list view.
''' </summary>
Public Class ListViewColumnSorter
    Implements System.Collections.IComparer
    ' Specifies the column to be sorted 
    Private ColumnToSort As Integer
    ' Specifies the order in which to sort (i.e. 'Ascending').
    Private OrderOfSort As SortOrder
    ' Case insensitive comparer object
    Private ObjectCompare As CaseInsensitiveComparer
    ' Class constructor.  Initializes various elements 
    Public Sub New()
        ' Initialize the column to '0' 
        ColumnToSort = 0

        ' Initialize the sort order to 'none' 
        OrderOfSort = SortOrder.None

        ' Initialize the CaseInsensitiveComparer object 
        ObjectCompare = New CaseInsensitiveComparer()
    End Sub
    ''' <summary>
    ''' Both texts are read from the SortColumn subitem. When both parse as dates they are compared
    ''' as dates, so the order follows time and not character order. Otherwise they are compared as
    ''' case-insensitive strings, so "abc" against "ABD" gives a negative result. If the comparison
    ''' throws, for example on a column index past the item's subitems, compareResult stays 0 and
    ''' the items count as equal.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim compareResult As Integer
        Dim listviewX As ListViewItem
        Dim listviewY As ListViewItem

        ' Cast the objects to be compared to ListViewItem objects 
        listviewX = CType(x, ListViewItem)
        listviewY = CType(y, ListViewItem)

        ' Compare the two items 
        Try
            If (IsDate(listviewX.SubItems(ColumnToSort).Text) AndAlso IsDate(listviewY.SubItems(ColumnToSort).Text)) Then
                compareResult = ObjectCompare.Compare(CDate(listviewX.SubItems(ColumnToSort).Text), CDate(listviewY.SubItems(ColumnToSort).Text))
            Else
                compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)

            End If
        Catch ex As Exception


        End Try


        ' Calculate correct return value based on object comparison 
        If OrderOfSort = SortOrder.Ascending Then
            ' Ascending sort is selected, return typical result of compare operation 
            Return compareResult
        ElseIf OrderOfSort = SortOrder.Descending Then
            ' Descending sort is selected, return negative result of compare operation 
            Return (-compareResult)
        Else
            ' Return '0' to indicate they are equal 
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Zero-based index into each item's SubItems, where 0 is the item's own text.
    ''' </summary>
    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)
            ColumnToSort = Value
        End Set
        Get
            Return ColumnToSort
        End Get
    End Property
    ''' <summary>
    ''' Ascending returns the comparer's result, Descending negates it, and None always returns 0.
    ''' </summary>
    Public Property Order() As SortOrder
        Set(ByVal Value As SortOrder)
            OrderOfSort = Value
        End Set
        Get
            Return OrderOfSort
        End Get
    End Property
End Class
