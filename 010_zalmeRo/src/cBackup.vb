Imports System.Text.RegularExpressions
Public Class cBackup

	''' <summary>
	''' Copies the current data file to a sibling file with a timestamp in parentheses. bSilent
	''' skips both prompts and the success message and overwrites an existing copy without asking.
	''' Returns True after a copy, False on a declined overwrite or copy error, and the Boolean
	''' default False when the first prompt is answered No.
	''' </summary>
	Public Function Backup(ByVal bSilent As Boolean) As Boolean
		Dim sFullFilename, sFullNewFilename As String
		sFullFilename = pubSettings.FileName
		Dim fi As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(sFullFilename)
		Dim sFilename As String = fi.Name
		Dim sPath As String
		Dim sExt As String
		sExt = fi.Extension
		sPath = fi.DirectoryName & "\"
		sFilename = sFilename.Substring(0, sFilename.LastIndexOf("."))
		' The local timestamp text follows the current culture and can contain characters such as
		' / and :, so those become dashes before forming part of a file name.
		Dim sNow As String = Now.ToLocalTime.ToString
		Dim pattern As String = "[\\\/:\*\?""<>|]"						'replace characters not allowed in file names with dash
		Dim r As New Regex(pattern)
		sNow = r.Replace(sNow, "-")
		r = Nothing
		' For example, Lab.mdb becomes Lab(timestamp).mdb in the same folder.
		sFullNewFilename = sPath & sFilename & "(" & sNow & ")" & sExt
		Dim bProceed As Boolean = True
		If Not bSilent Then
			Dim sTestMsg As String = "Local backup copies your data file to a new file with today's date appended to the file name."
			sTestMsg = sTestMsg & vbCrLf & " If you need to restore or view old data, open the backup file."
			sTestMsg = sTestMsg & vbCrLf & vbCrLf & sFullFilename & vbCrLf & vbCrLf & " will be copied to " & vbCrLf & vbCrLf & sFullNewFilename & vbCrLf & vbCrLf & "Continue to backup data file?"
			Select Case MessageBox.Show(sTestMsg, "Backup data file", MessageBoxButtons.YesNo, _
				MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
				Case Windows.Forms.DialogResult.Yes
					bProceed = True
				Case Windows.Forms.DialogResult.No
					bProceed = False
			End Select
		End If
		If bProceed Then
			If Not bSilent Then
				If My.Computer.FileSystem.FileExists(sFullNewFilename) Then
					If MessageBox.Show("File exists; overwrite?", "Overwrite backup", MessageBoxButtons.YesNo, _
						   MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then Return False
				End If
			End If
			Try
				My.Computer.FileSystem.CopyFile(sFullFilename, sFullNewFilename, True)
			Catch ex As Exception
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Return False
			End Try
			If Not bSilent Then MessageBox.Show("Data was backed up to " & sFullNewFilename, "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Return True
		End If
	End Function
End Class
