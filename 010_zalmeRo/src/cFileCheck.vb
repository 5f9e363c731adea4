''' <summary>
''' Accepts a data file only if DBCheck reports IsQcFile, showing its error text otherwise, and then
''' only if DataLabDetails ends OpenLabData with Status set.
''' </summary>
Public Class cFileCheck

	Public Function FileCheck(ByVal sConnection As String) As Boolean
		Dim tDBCheck1 As New DBCheck(sConnection)
		If Not tDBCheck1.IsQcFile Then
			Dim myerror As String = tDBCheck1.ErrorMessage
			tDBCheck1 = Nothing
			MessageBox.Show("This is not a valid data file" & vbCrLf & myerror, "Invalid file", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Return False
		End If
		tDBCheck1 = Nothing
		Dim ID As New DataLabDetails(sConnection)
		ID.OpenLabData()
		If Not ID.Status Then Return False
		Return True
	End Function
End Class
