' Upgrades a data file to a newer format: a master database is copied to a temporary file, a
' cUpgrade object fills it from the source file, and the result then replaces the source. Upgrade
' runs the whole sequence in order: copy the master, run UpgradeV1 or UpgradeV2, show any
' collected messages, rename the original aside, copy the temporary file onto the source path,
' delete the temporary file and add a memo. Progress events from cUpgrade drive the progress bar
' and status label. renameFile sets sOldFile, and Upgrade then reads it to build the memo text.
Imports QCUpgrade


Public Class frmUpgrade
    ''' <summary>
    ''' Declared WithEvents so that Status events reach myUpgrade_Status, including from the fresh
    ''' instance that Upgrade assigns.
    ''' </summary>
    Private WithEvents myUpgrade As New QCUpgrade.Upgrade.cUpgrade
    ''' <summary>
    ''' Holds only the file name of the renamed original, without its directory.
    ''' </summary>
    Private sOldFile As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub LinkUpgrade_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpgrade.LinkClicked
        OpenUrl(Me.LinkUpgrade.Text)
    End Sub

    ''' <summary>
    ''' Status controls and the close button start hidden, and Upgrade shows them as it runs or
    ''' fails.
    ''' </summary>
    Private Sub frmUpgrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblStatus.Visible = False
        ProgressBar1.Visible = False
        lblFileStatus.Visible = False
        btnClose.Visible = False
    End Sub


    ''' <summary>
    ''' Returns True only if every step succeeds, and each failure path shows the close button. Once
    ''' the original has been renamed, failures keep the upgraded temporary file and report its
    ''' path, so that result is not lost.
    ''' </summary>
    Public Function Upgrade(ByVal sSourceFile As String, ByVal ver As Single) As Boolean
        ProgressBar1.Maximum = 100
        ProgressBar1.Minimum = 0
        ProgressBar1.Visible = True
        lblStatus.Visible = True
        Me.Refresh()
        myUpgrade = New QCUpgrade.Upgrade.cUpgrade

        Dim sDestFile As String

        ' GetTempFileName creates an empty file, which copyMaster then overwrites with the master
        ' database.
        sDestFile = System.IO.Path.GetTempFileName()
        If Not copyMaster(sDestFile) Then
            MessageBox.Show("Upgrade cannot start:" & vbCrLf & "Cannot copy master file to temporary file", "Upgrade error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            deleteTemp(sDestFile)
            btnClose.Visible = True
            Return False
        End If

        lblVer.Text = "V" & ver.ToString
        lblVer.Refresh()
        Dim bOK As Boolean = False
        ' For example, version 1.5 goes through UpgradeV1, while 2 or any higher version goes
        ' through UpgradeV2.
        If ver < 2 Then
            bOK = myUpgrade.UpgradeV1(sSourceFile, sDestFile, ver)
        Else
            bOK = myUpgrade.UpgradeV2(sSourceFile, sDestFile, ver)
        End If
        Dim s As String
        Dim fout As DataMemo
        Dim msg As New System.Text.StringBuilder
        ' On success, a non-empty message list is still shown, as warnings.
        For Each s In myUpgrade.messages
            msg.Append(s & vbCrLf)
        Next
        If Not bOK Then
            MessageBox.Show("Upgrade failed " & vbCrLf & msg.ToString, "Upgrade error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            deleteTemp(sDestFile)
            btnClose.Visible = True
            Return False
        End If
        If msg.Length > 0 Then
            Dim smsgAll As String = ""

            smsgAll += vbCrLf & msg.ToString
            MessageBox.Show(smsgAll, "Warnings", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        '  File upgrade ok
        Dim scomment As String = "Data upgraded to version " & myUpgrade.version & vbCrLf & "Original file renamed to: "
        ' The version is read into the memo text before the upgrade object is released.
        myUpgrade = Nothing
        '  copy file to source file
        Dim RenamedFile As String = ""
        ' The original must be moved aside before the upgraded file can be copied to the same
        ' path.
        If Not renameFile(sSourceFile, RenamedFile) Then
            MessageBox.Show("Upgrade completed but file rename procedure failed: " & vbCrLf & " The upgraded file is: " & sDestFile)
            btnClose.Visible = True
            Return False
        End If
        scomment &= Me.sOldFile
        Try
            My.Computer.FileSystem.CopyFile(sDestFile, sSourceFile, True)
        Catch ex As Exception
            MessageBox.Show("Copy upgraded file failed." & vbCrLf & ex.Message & vbCrLf & " The upgraded file is: " & sDestFile)
            btnClose.Visible = True
            Return False
        End Try
        deleteTemp(sDestFile)
        ' add memo
        fout = New DataMemo(sSourceFile)
        fout.MemoAdd(scomment)
        fout = Nothing
        ' Shown only for lab types above 1 when upgrading from a version below 2.
        If pubSettings.LabType > 1 AndAlso ver < 2 Then
            MessageBox.Show("Upgraded file may have changed control strip definitions." & vbCrLf & _
            "Aims may need to be recalculated" & vbCrLf & _
            "This can be performed by selecting Recalulate aims on the Tools menu on the Aims Wizard", "Upgrade", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
        Return True
    End Function


    Private Sub myUpgrade_Status(ByVal iPercent As Integer, ByVal sMessage As String) Handles myUpgrade.Status
        ' iPercent must fall within the 0 to 100 range set in Upgrade, because ProgressBar.Value
        ' throws outside it.
        ProgressBar1.Value = iPercent
        lblStatus.Text = sMessage
        lblStatus.Refresh()
    End Sub

    ''' <summary>
    ''' Only .mdb files, in any letter case, are renamed. Others return False with no message. For
    ''' example, data.mdb becomes data.mdb.old, or data.mdb.old0 and then data.mdb.old1 if earlier
    ''' names exist.
    ''' </summary>
    Private Function renameFile(ByVal sFName As String, ByRef scopyName As String) As Boolean
        'rename the current file to a .old file
        'add number if .old file exist
        Dim iNum As Integer
        Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(sFName)
        Dim sPath, sFile As String
        sPath = fi.DirectoryName
        If Not sPath.EndsWith("\") Then sPath &= "\"
        sFile = fi.Name
        If fi.Extension.ToLower <> ".mdb" Then
            Return False
        End If

        Me.sOldFile = sFile & ".old"
        ' Starting at -1 makes the first numbered suffix 0.
        iNum = -1
        While My.Computer.FileSystem.GetFileInfo(sPath & Me.sOldFile).Exists

            iNum += 1
            Me.sOldFile = sFile & ".old" & iNum.ToString
        End While
        Try
            My.Computer.FileSystem.RenameFile(sFName, Me.sOldFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        lblFileStatus.Text = "Original file renamed to: " & Me.sOldFile
        lblFileStatus.Visible = True
        lblFileStatus.Refresh()
        ' Unlike sOldFile, the caller receives the full path.
        scopyName = sPath & Me.sOldFile
        Return True
    End Function

    Private Function copyMaster(ByVal sFName As String) As Boolean
        Try
            ' The master database is taken from the application directory, and the target is
            ' overwritten.
            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\" & "QMMaster220.mdb", sFName, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Errors are swallowed, so a failed cleanup does not interrupt the error reporting that
    ''' follows.
    ''' </summary>
    Private Sub deleteTemp(ByVal sFName As String)
        Try
            System.IO.File.Delete(sFName)
        Catch ex As Exception
        End Try
    End Sub
End Class
