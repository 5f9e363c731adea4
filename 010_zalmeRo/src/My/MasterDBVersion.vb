Imports System.Data.OleDb

Namespace My
Public Class MasterDBVersion
	''' <summary>
	''' Reads DBVersion from the Version rows whose TableName is Global in the master database
	''' beside the executable; if several rows match, the last one read wins. Returns 0.0 when no
	''' row matches, or after showing the error when opening or reading fails.
	''' </summary>
	Public Function DataVersion() As Single
		Dim sConnection As String
		Dim sSql As String
		Dim oReturnVal As Single = 0.0
		sConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\QMMaster220.mdb;" & _
		   "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
		sSql = "SELECT * from Version where TableName='Global'"
		Using Connect As New OleDbConnection(sConnection)
			Dim cmd As New OleDbCommand(sSql, Connect)
			Try
				Connect.Open()
			Catch ex As Exception
				MessageBox.Show(ex.Message, "File error accessing master database", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Return 0.0
			End Try
			Using rdr As OleDb.OleDbDataReader = cmd.ExecuteReader()
				Try
					While rdr.Read()
						oReturnVal = (rdr.Item("DBVersion"))
					End While
				Catch ex As Exception
					MessageBox.Show(ex.Message, "File error accessing master database", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					Return 0.0
				End Try
			End Using
			Connect.Close()
			cmd.Dispose()
		End Using
		Return oReturnVal
	End Function
End Class
End Namespace
