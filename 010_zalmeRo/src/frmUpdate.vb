''' <summary>
''' Checks for updates online, stores them in the current settings database, and on Windows versions
''' below major 6 also updates a master database kept beside the executable, then shows the combined
''' count. A rebuild option reads the data version from the open connection and passes it to an
''' upgrade form as the old version. On load, lab types ranked above Search get a shared lab list
''' and keep its Labs view. The bBusy flag lets the Close button act as a cancel instead of closing.
''' </summary>
Public Class frmUpdate
    Private iUpdates As Integer
    Private iAdded As Integer
    Private iEquipUpdates As Integer
    Private tLabNames As DataView
    Private bBusy As Boolean
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim FileList As New Hashtable
        Dim FileArray As ArrayList
        FileArray = New ArrayList

        ' Counters are reset on each click so totals from an earlier run are not carried over.
        iUpdates = 0
        iEquipUpdates = 0
        iAdded = 0
        Me.Cursor = Cursors.WaitCursor
        ' The Close button keeps the normal cursor so it still looks clickable while the rest of
        ' the form shows the wait cursor.
        btnClose.Cursor = Cursors.Default
        btnUpdate.Enabled = False
        ' When the application-level "Updates" item is False, the cursor is restored and the
        ' handler exits before any connection is made.
        If My.Application.Item("Updates") = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        lblMessage.Text = "Connecting to web service..."
        lblMessage.Refresh()

        Me.Refresh()

        Dim iEquipFiles, iControlFiles As Integer
        Dim sMsg As String
        ' The update object is bound to the current settings file, and getUpdates writes the file
        ' count into iEquipFiles and any error text into sMsg by reference.
        Dim upd As New QCSettings.update(pubSettings.FileName)
        iControlFiles = 0
        iEquipFiles = 0
        sMsg = ""
        'get the updated files first
        If Not (upd.getUpdates(pubSettings.LabID, pubSettings.RegCode, iEquipFiles, sMsg)) Then
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error encountered while processing updates" & Environment.NewLine & sMsg,
                            "Updates", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        upd = Nothing

        lblMessage.Text = "Please wait: Updating files..."
        lblMessage.Refresh()
        Dim iTotal As Integer

        ' Only XP-era systems, whose major version is below 6, get the master database step, as
        ' the existing comment notes.
        If Environment.OSVersion.Version.Major < 6 Then
            'only need to do master DB for XP
            Dim sMasterFile As String = My.Application.Info.DirectoryPath & "\QMMaster220.mdb"
            sMsg = ""

            ' If the master file is absent, it is skipped without a message and iControlFiles
            ' stays 0.
            If My.Computer.FileSystem.FileExists(sMasterFile) Then
                Dim updM As New QCSettings.update(sMasterFile)
                If Not (updM.getUpdates(pubSettings.LabID, pubSettings.RegCode, iControlFiles, sMsg)) Then
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Error encountered while processing updates for master DB" & Environment.NewLine & sMsg,
                                    "Updates", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                updM = Nothing
            End If
        End If
        lblMessage.Text = "Updating files complete."
        ' For example, 3 equipment updates plus 2 master updates give 5. On newer Windows the
        ' master step never runs, so the total is just iEquipFiles.
        iTotal = iControlFiles + iEquipFiles
        Me.Cursor = Cursors.Default
        MessageBox.Show("Total updates= " & CStr(iTotal),
                        "Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Returns False if reading the version throws, in which case the error is shown first, or if
    ''' the version differs in any way from QCDataVersion. Returns True only on an exact match.
    ''' </summary>
    Private Function checkVersion(ByVal sFileName As String) As Boolean
        Dim oConnect As New DataConnect(sFileName)
        ' do a file conversion test first
        Dim version As dataVersion
        Try
            version = New dataVersion(oConnect.oleConnection)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            version = Nothing
            Return False
        End Try
        If IsNothing(version) Then Return False

        If version.Version <> My.Application.QCDataVersion Then
            Return False
        End If
        Return True

    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' While bBusy is set, a click only clears the flag and leaves the form open.
        If bBusy = True Then
            Me.bBusy = False
            Exit Sub
        End If
        Me.Close()
    End Sub


    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMasterFile.Visible = False
        lblRefresh.Text = "Click Refresh to copy into new database and re-index."
        ' This comparison depends on the LabType enum order. Only types ranked above Search load
        ' lab names.
        If pubSettings.LabType > LabType.Search Then
            ' The shared lab list is created once and then reused.
            If IsNothing(myLabList) Then
                myLabList = New cLabSettings.QCLabGroups.LabsList
            End If

            tLabNames = myLabList.Labs
        End If

        lblMessage.Text = "Click Update to get updates from the internet"
        btnUpdate.Enabled = True
        btnClose.Enabled = True

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' upgrade db to latest version
        Dim sFileName As String = pubSettings.FileName

        ' The version is read from the already open connection before the rebuild and is handed to
        ' Upgrade as the old version.
        Dim v As New dataVersion(pubDataConnect.oleConnection)
        Dim fOldVersion As Single = v.Version
        v = Nothing

        Dim sMsg As String = sFileName & vbCrLf & "This file will be rebuilt using the latest format. All settings will be upgraded"
        ' Button2 (No) is the default, so pressing Enter does not start a rebuild.
        Dim result As DialogResult = MessageBox.Show(sMsg,
                     "Upgrade", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If result = Windows.Forms.DialogResult.Yes Then
            Application.DoEvents()

            Dim frm As New frmUpgrade
            ' The upgrade form is shown without blocking, so it stays visible while Upgrade runs
            ' on the same thread.
            frm.Show()
            Dim msg As String = ""

            If frm.Upgrade(sFileName, fOldVersion) = True Then
                MessageBox.Show("Upgrade completed successfully", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frm.Close()

            Else
                MessageBox.Show("The upgrade procedure failed: Contact support at qcsupport.example" & vbCrLf & _
                    "The data file was not upgraded.", "Failed upgrade", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
End Class
