' Runs read-only counting and listing queries against an OLE DB database file: how many aim
' records exist, how many result rows belong to one aim, and which equipment names are linked to
' an aim through results or through the equipment index. The constructor only builds the
' connection string, and each method opens and disposes its own connection, so the methods share
' no other state and can be called in any order. Failures are reported in different ways: -1,
' Nothing, False, a message box, or an exception that reaches the caller.
Imports System.Data.OleDb
Imports System.Text
Imports System.Windows.Forms

Namespace QCAims
    Public Class CountAims
        Sub New(ByVal fileName As String)

            '// This new function creates a connection string
            myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_HERE;Data Source=""" & fileName & """"
        End Sub

        ''' <summary>
        ''' Returns the total number of AimsSource rows as a single scalar. A query failure returns
        ''' -1, but an exception from Open happens outside the Try and reaches the caller.
        ''' </summary>
        Public Function countAims() As Integer
            Dim sb As New StringBuilder

            sb.Append("SELECT Count(AimsSource.ID)")
            sb.Append(" FROM AimsSource")

            Dim iCt As Integer
            Using dbCon As New OleDbConnection(myConnString)
                Using cmd As New OleDbCommand(sb.ToString, dbCon)

                    dbCon.Open()
                    Try
                        ' ExecuteScalar returns Object, which is converted implicitly to Integer
                        ' here.
                        iCt = cmd.ExecuteScalar
                    Catch ex As Exception
                        Return -1
                    End Try
                    cmd.Dispose()
                End Using
                dbCon.Close()
                dbCon.Dispose()
            End Using
            Return iCt
        End Function


        ''' <summary>
        ''' Counts the ResultsSource rows whose AimsSourceID matches the given aim. For example, an
        ''' aim with three result rows gives 3, and an id with no rows gives 0. There is no error
        ''' handling, so a failed open or query throws to the caller.
        ''' </summary>
        Public Function MonitorCount(ByVal iAimsSourceID As Integer) As Integer

            Dim sb As New StringBuilder

            sb.Append("SELECT COUNT(*)")
            sb.Append(" FROM ResultsSource INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID")
            sb.Append(" WHERE (((AimsSource.ID)=" & iAimsSourceID.ToString & "));")

            Using dbCon As New OleDbConnection(myConnString)
                Using cmd As New OleDbCommand(sb.ToString, dbCon)
                    dbCon.Open()
                    Dim iCount As Integer = cmd.ExecuteScalar
                    dbCon.Close()
                    Return iCount

                End Using
            End Using
        End Function
        ''' <summary>
        ''' Lists equipment names that have results for one aim. Because the query groups by aim and
        ''' equipment name, each name appears once even when it has many results, and the count
        ''' column is selected but not read. The method returns an empty list when there are no
        ''' results, and Nothing after showing a message if reading fails.
        ''' </summary>
        Public Function countAimResults(ByVal id As Integer) As List(Of String)

            Dim iCts As New List(Of String)

            Dim sSQL As String
            sSQL = "SELECT AimsSource.Aim, Equipment.Name, Count(ResultsSource.EquipmentID) AS CountOfEquipmentID"
            sSQL += " FROM (ResultsSource INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN Equipment ON ResultsSource.EquipmentID = Equipment.ID"
            sSQL += " GROUP BY AimsSource.ID, AimsSource.Aim, Equipment.Name"
            ' HAVING filters on AimsSource.ID, which is a grouping column, so it acts as a row
            ' filter on the aim.
            sSQL += " HAVING (((AimsSource.ID)=" & id.ToString & "));"

            Using dbCon As New OleDbConnection(myConnString)
                Dim cmd As New OleDbCommand(sSQL, dbCon)
                dbCon.Open()
                Using rStrip As OleDbDataReader = cmd.ExecuteReader()
                    Try
                        Do While rStrip.Read()

                            iCts.Add(CStr(rStrip("Name")))
                        Loop
                    Catch ex As Exception
                        MessageBox.Show("Error code:A1674", "File error accessing database", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return Nothing
                    End Try

                End Using
                cmd.Dispose()
            End Using
            Return iCts

        End Function

        ''' <summary>
        ''' Builds EquipList from the equipment index, adding each name followed by CRLF. For
        ''' example, "A" and "B" give "A" CRLF "B" CRLF. The method returns True with an empty
        ''' string when nothing matches. It returns False after a message box if the open fails, and
        ''' returns False silently if the read fails, possibly leaving partial text in EquipList.
        ''' </summary>
        Public Function EquipmentAimReference(ByVal iID As Integer, ByRef EquipList As String) As Boolean
            EquipList = ""
            Dim sSQL As String
            sSQL = "SELECT EquipmentIndex.AimsSourceID, Equipment.Name"
            sSQL += " FROM Equipment INNER JOIN EquipmentIndex ON Equipment.ID = EquipmentIndex.EquipmentID"
            sSQL += " WHERE (((EquipmentIndex.AimsSourceID)=" & iID.ToString & "));"

            Using dbCon As New OleDbConnection(myConnString)
                Dim cmd As New OleDbCommand(sSQL, dbCon)
                Try
                    dbCon.Open()
                Catch ex As Exception
                    MessageBox.Show("Error code: A1701", "File error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End Try

                Try
                    ' CloseConnection makes disposing the reader also close the connection.
                    Using rStrip As OleDbDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                        Do While rStrip.Read()
                            EquipList += CStr(rStrip("Name")) + vbCrLf
                        Loop
                    End Using
                Catch ex As Exception
                    Return False
                End Try
            End Using
            Return True

        End Function

        Private myConnString As String
    End Class
End Namespace
