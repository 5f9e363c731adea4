Imports System.Data.OleDb

Namespace QCAims
''' <summary>
''' Contains various functions to return Aims information to the QCAims.
''' </summary>
Public Class AimsInfo
    Private myConnString As String

    'create the connector and the command 
    Sub New(ByVal fileName As String)
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
    End Sub
    ''' <summary>
    ''' Count the number of an aim for a given controlstripID and variantid. 
    ''' Used to determine if a given aim (aims are not unique)
    ''' </summary>
    Public Function countAims(ByVal aim As String, ByVal csid As Integer, ByVal varid As Integer) As Integer
        Dim aimCount As Integer?
        Dim strSQL As String = "SELECT COUNT(*) FROM AimsSource"
        ' aim is bound as a parameter; csid and varid are formatted into the text.
        strSQL += " WHERE aim=? AND ControlStripID=" & csid.ToString _
            & " AND ControlVariantID=" & varid.ToString
        Using DBConnection As New OleDbConnection(myConnString)
            Dim aimCommand As New OleDbCommand(strSQL, DBConnection)
            ' Nothing is sent as an empty string, so it counts only rows with an empty aim.
            aimCommand.Parameters.AddWithValue("@aim", If(aim, String.Empty))
            Dim DBReader As OleDbDataReader
            DBConnection.Open()
            ' COUNT(*) always returns one row, so no match gives 0.
            aimCount = aimCommand.ExecuteScalar
            DBConnection.Close()
        End Using
        If aimCount.HasValue Then
            Return aimCount.Value
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' test to see if a given controlstripID still exists in the aims file
    ''' </summary>
    Public Function csidExists(ByVal csid As Integer) As Boolean
        Dim icount As Integer?
        Dim strCount As String = "select count(*) from controlstrips"
        strCount += " WHERE Index=" & csid.ToString
        Using DBConnection As New OleDbConnection(myConnString)
            Dim aimCommand As New OleDbCommand(strCount, DBConnection)
            Dim DBReader As OleDbDataReader
            DBConnection.Open()
            ' COUNT(*) always returns one row, so an unknown strip gives 0.
            icount = aimCommand.ExecuteScalar
            DBConnection.Close()
        End Using
        ' True when at least one strip has this Index.
        If icount.HasValue AndAlso icount.Value > 0 Then
            Return True
        End If
        Return False
    End Function


End Class
End Namespace
