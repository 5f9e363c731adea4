Imports System.Data.OleDb

Public Class cCheckEqIndex
	Private myConnString As String
	Public hasIndexTable As Boolean

	Public Sub New(ByVal fileName As String)
		myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
		"Jet OLEDB:Database Password=YOUR_DB_PASSWORD;" & _
		"Data Source=""" & fileName & """"
		hasIndexTable = False
		' The check runs once in the constructor; a failure to open the file propagates to the
		' caller.
		Using myConnection As New OleDbConnection(myConnString)
			Dim mySchema As DataTable
			myConnection.Open()
			' Only TABLE_TYPE is restricted, so views and system tables are left out; column 2 of
			' each schema row is TABLE_NAME.
			mySchema = myConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
			For Each oRow As DataRow In mySchema.Rows
				If CStr(oRow(2)) = "EquipmentIndex" Then
					hasIndexTable = True
					Exit For
				End If
			Next
		End Using
	End Sub
End Class
