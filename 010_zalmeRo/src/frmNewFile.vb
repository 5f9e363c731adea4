' Creates a new lab data file. The lab name the user types becomes the file name, and a template
' .mdb is copied to the location chosen in a save dialog. When the dialog reports OK, its FileOk
' handler has already copied the template and set bProceed; btnOK_Click then opens the copy,
' writes the lab record and registration code, and installs the connection as the global
' pubDataConnect. Callers read ProceedFlag and FileName after the form is dismissed.
Imports System.IO
Public Class frmNewFile
    Dim bProceed As Boolean
    Dim sFName As String
    Private Sub txtLabName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabName.TextChanged

        ' The file name mirrors the lab name with characters that are invalid in file names
        ' stripped out; for example "Lab A/B?" becomes "Lab AB".
        txtFileName.Text = txtLabName.Text
        'remove illegal characters:
        Dim myRegex As System.Text.RegularExpressions.Regex
        Dim sInvalidCharacters As String = "[\\\/:\*\?""<>|]"
        myRegex = New System.Text.RegularExpressions.Regex(sInvalidCharacters)
        txtFileName.Text = myRegex.Replace(txtFileName.Text, "")

        ' The OK button is enabled once at least one character survives the stripping; btnOK_Click
        ' checks again for a blank name.
        If txtFileName.Text.Length > 0 Then btnOK.Enabled = True

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Trim catches names made only of spaces.
        If Trim(txtFileName.Text) = "" Then
            txtLabName.Select()
            Exit Sub
        End If

        'CREATE THE CONTROL RECORDS, but first... create a new file:
        If pubSettings.DataFolder <> "" Then
            SaveFileDialog1.InitialDirectory = pubSettings.DataFolder
        Else
            ' With no data folder configured, a "data" folder beside the executable is used and
            ' created if needed; if creation fails, the whole operation stops.
            Dim sFolder As String
            sFolder = My.Application.Info.DirectoryPath & "\data"
            'Check if the folder exists. If not, create it.
            If Not My.Computer.FileSystem.DirectoryExists(sFolder) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(sFolder)
                Catch exp As Exception
                    MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
            SaveFileDialog1.InitialDirectory = sFolder
        End If

        'OPEN DIALOG box to save a new file and route to the dataFolder.
        'First, copy an empty access file to it.

        If My.Computer.FileSystem.FileExists(SaveFileDialog1.InitialDirectory & "\" & txtFileName.Text & ".mdb") Then
            ' The check uses only the initial directory; if the user browses elsewhere in the
            ' dialog, its OverwritePrompt applies instead.
            MessageBox.Show("Cannot overwrite this file:" & vbCrLf & txtFileName.Text & ".mdb" & vbCrLf & "Lab data may be lost", "File exists", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.FileName = txtFileName.Text & ".mdb"
        SaveFileDialog1.Filter = "data files (*.mdb)|*.mdb"
        SaveFileDialog1.OverwritePrompt = True

        ' bProceed becomes True only when the FileOk handler has copied the template.
        bProceed = False
        Try
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The template copy already exists here, because FileOk runs before ShowDialog
                ' returns OK.
                Dim newConnect As New DataConnect(SaveFileDialog1.FileName)

                Dim datlab As New DataLabDetails(newConnect.oleConnection)
                ' If NewLab fails, a warning is shown and ProceedFlag reads False, but the steps
                ' below still run.
                If Not datlab.NewLab(txtLabName.Text, txtLabID.Text) Then
                    MessageBox.Show("Error updating new file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    bProceed = False
                End If
                datlab = Nothing
                Dim datVer As New dataVersion(newConnect.oleConnection)
                datVer.Register = pubSettings.RegCode
                datVer = Nothing

                pubSettings.FileName = SaveFileDialog1.FileName
                sFName = SaveFileDialog1.FileName
                pubDataConnect = Nothing
                ' The new file's connection replaces the global one.
                pubDataConnect = newConnect

                ' Setting DialogResult ends the modal ShowDialog with OK.
                Me.Hide()
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim sTemplateFileName As String
        ' The template is expected in the application's own folder.
        sTemplateFileName = My.Application.Info.DirectoryPath & "\QMMaster220.mdb"

        Try
            FileCopy(sTemplateFileName, SaveFileDialog1.FileName)
        Catch exp As Exception
            MessageBox.Show(exp.Message)
            ' Cancelling keeps the save dialog open, so ShowDialog does not return OK after a
            ' failed copy.
            e.Cancel = True
            Exit Sub
        End Try
        bProceed = True

    End Sub

    Public ReadOnly Property ProceedFlag() As Boolean
        Get
            Return bProceed
        End Get
    End Property
    Public ReadOnly Property FileName() As String
        Get
            Return sFName
        End Get
    End Property

    Private Sub frmNewFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblInstructions.Text = "Specify the lab name. The file name will be the same as the lab name."
        lblInstructions.Text &= Chr(13) & Chr(10) & "The file will be stored in the default data folder as specified on the file menu."
        lblInstructions.Text &= Chr(13) & Chr(10) & pubSettings.DataFolder
        lblInstructions.Text &= Chr(13) & Chr(10) & "Use a unique identifier for LabID. Default is computer name"

        ' The default LabID is the computer name cut to 10 characters; a 14-character name keeps
        ' its first 10.
        If My.Computer.Name.Length > 10 Then
            txtLabID.Text = My.Computer.Name.Substring(0, 10)
        Else
            txtLabID.Text = My.Computer.Name.Substring(0)
        End If
        txtLabName.Select()
        ' The file name box is hidden because it only follows the lab name.
        txtFileName.Visible = False
        btnOK.Enabled = False
    End Sub
End Class
