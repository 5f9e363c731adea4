Imports System.Windows.Forms

Namespace QCAims
''' <summary>
''' Each method builds its own adapter or connection from the connection string stored by the
''' constructor, so no connection stays open between calls.
''' </summary>
Public Class DataAims
    ' Hands off data tables
    ' open connection to database

    Private myConnString As String

    ''' <summary>
    ''' Constructor uses file name to create connection string
    ''' </summary>
    ''' <param name="fileName">QCDB file name used for connection string</param>
    Public Sub New(ByVal fileName As String)
        ' The file name is wrapped in double quotes so that a path containing spaces or semicolons
        ' stays a single Data Source value.
        myConnString = _
          "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Data Source=""" _
          & fileName & """"

    End Sub

    ' Return aims table with all aims in database
    ''' <summary>
    ''' Retrieves data table of all aims from database regardless of control strip type link
    ''' </summary>
    ''' <returns>Data table of all aims from database</returns>
    Public Function Aims() As dsAllAims.DataTableAimsDataTable

        Using myAdapter As New dsAllAimsTableAdapters.DataTableAimsTableAdapter()
            myAdapter.Connection.ConnectionString = myConnString
            Dim myTable As dsAllAims.DataTableAimsDataTable
            Try
                myTable = myAdapter.GetData()
            Catch ex As Exception
                ' On a read failure the user sees A1445 and the caller gets Nothing instead of a
                ' table.
                MessageBox.Show("Error A1445: Unable to retrieve aim data.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try
            Return myTable
        End Using

    End Function

    ''' <summary>
    ''' Creates data row of aim from a supplied id from AimSource table
    ''' </summary>
    ''' <param name="aimsSourceID">Aim key to retrieve data row from database</param>
    ''' <returns>Returns data row that contains aim data for the specified key</returns>
    Public Function AimsRow(ByVal aimsSourceID As Integer) As dsAllAims.DataTableAimsRow

        Using myAdapter As New dsAllAimsTableAdapters.DataTableAimsTableAdapter()
            myAdapter.Connection.ConnectionString = myConnString
            Dim myTable As dsAllAims.DataTableAimsDataTable = myAdapter.GetDataByID(aimsSourceID)
            ' An ID with no match returns Nothing. A database error here is not caught and goes to the
            ' caller.
            If myTable.Rows.Count > 0 Then
                Return CType(myTable.Rows(0), dsAllAims.DataTableAimsRow)
            End If
            Return Nothing
        End Using
    End Function

    ''' <summary>
    ''' Retrieves data table of all variants from database that matches the supplied control strip id
    ''' </summary>
    ''' <param name="csid">Control strip identifier to select control strip variants</param>
    ''' <returns>Variant data table for given control strip id</returns>
    Public Function getVariants(ByVal csid As Integer) As dsVariants.ControlStripVariantsDataTable

        Using myCSUSAdapter As New dsVariantsTableAdapters.ControlStripVariantsTableAdapter
            myCSUSAdapter.Connection.ConnectionString = myConnString
            Using csTable As dsVariants.ControlStripVariantsDataTable = myCSUSAdapter.GetData(csid)
                Return csTable
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Uncheck aim on Equipment index marking the aim hidden from the equipment list page
    ''' </summary>
    ''' <param name="ipEqID">Equipment ID used to locate database records to clear data</param>
    ''' <returns>Returns -1 if variable ipEqID = 0, otherwise 0</returns>
    Public Function hideAim(ByVal ipEqID As Integer) As Integer

        ' An equipment ID of zero is rejected with -1 before any database access.
        If ipEqID = 0 Then Return -1

        Using myEquipmentIndexTableAdapter As New dsEquipmentIndexTableAdapters.EquipmentIndexTableAdapter

        End Using

    End Function

    ''' <summary>
    ''' Delete aim records
    ''' </summary>
    ''' <param name="ipAimID">Aim ID to identify aim record to delete</param>
    ''' <param name="msg">Indicate error message if aim not deleted</param>
    ''' <returns>Returns 1 (or greater) for success. Returns 0 if no aim deleted; returns -1 if no aim specified or the AimsSource record could not be deleted; returns -3 if the Aims records could not be deleted</returns>
    Public Function DeleteAim(ByVal ipAimID As Integer, ByRef msg As String) As Integer
        ' The message is cleared first, so a successful delete comes back with an empty message.
        msg = ""
        If ipAimID = 0 Then
            msg = "No aim specified"
            Return -1
        End If
        Dim sql As String
        sql = "DELETE from AimsSource WHERE ID=" & ipAimID.ToString

        Dim iCnt As Integer
        Using conn As New OleDb.OleDbConnection(myConnString)
            Using cmd As New OleDb.OleDbCommand(sql, conn)
                ' Open is outside the Try, so a failure to open the database goes to the caller
                ' instead of returning an error code.
                conn.Open()
                Try
                    iCnt = cmd.ExecuteNonQuery()
                Catch ex As Exception
                    msg = "Error code: A1863"
                    Return -1
                End Try
                ' When no AimsSource row matched, the Aims rows are not touched and 0 is returned.
                If iCnt = 0 Then
                    msg = "No aim deleted."
                    Return 0
                End If
            End Using

            ' The Aims rows are deleted only after their AimsSource row, on the same open
            ' connection. If this second delete fails, the source row is already gone and -3 is
            ' returned.
            Dim sql2 As String = "DELETE from Aims WHERE AimsSourceID=" & ipAimID.ToString
            Using cmd As New OleDb.OleDbCommand(sql2, conn)
                Try
                    Dim iCnt2 As Integer = cmd.ExecuteNonQuery()
                Catch ex As Exception
                    msg = "Error code: A1877"
                    Return -3
                Finally
                    conn.Close()
                End Try
            End Using
        End Using
        ' The result is the number of AimsSource rows deleted, for example 1 for one ID. The Aims
        ' delete count is not included.
        If iCnt > 0 Then
            Return iCnt
        End If
        msg = "No aim deleted"
        Return -1

    End Function
End Class
End Namespace
