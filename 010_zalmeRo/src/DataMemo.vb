' Keeps the LabMemo table in memory, ordered by its datetime column, and writes changes back
' through an OLE DB data adapter. Each constructor sets up the connection and calls OpenData,
' which fills the table and generates bracket-quoted insert, update and delete commands. MemoAdd,
' MemoUpdate and MemoRemove change rows of that table and then call Update to save them.
' MemoAddDirect inserts straight into the database, so its row appears in Memos only after a new
' DataMemo is made.
Imports System.Data.OleDb

Public Class DataMemo


    Private myConnString As String
    Private myConn As OleDbConnection
    Private myAdapter As OleDbDataAdapter
    Private memoDataset As DataSet
    Private memoTable As DataTable

    Public Sub New()
        Dim myLab As New DataConnect(pubSettings.FileName)
        myConn = New OleDbConnection
        myConnString = myLab.oleConnection
        myConn.ConnectionString = myConnString
        myLab = Nothing

        OpenData()
    End Sub

    Public Sub New(ByVal FName As String)
        Dim myLab As New DataConnect(FName)
        myConn = New OleDbConnection
        myConnString = myLab.oleConnection
        myConn.ConnectionString = myConnString
        myLab = Nothing

        OpenData()
    End Sub

    Public Sub New(ByVal myConnString As String, ByVal bAdd As Boolean)
        myConn = New OleDbConnection
        myConn.ConnectionString = myConnString

        OpenData()
    End Sub

    Private Sub OpenData()
        ' The open is outside the Try, so a failed open propagates unhandled; fill errors are
        ' rethrown after the Finally closes the connection.
        myConn.Open()
        Try
        myAdapter = New OleDbDataAdapter("select * from LabMemo ORDER by datetime", myConn)
        memoDataset = New DataSet()
        Try
            myAdapter.Fill(memoDataset)
        Catch ex As Exception
            Throw
        End Try
        Dim oleBuilder As New OleDbCommandBuilder(myAdapter)
        oleBuilder.QuotePrefix = "["
        oleBuilder.QuoteSuffix = "]"
        ' The command builder can generate update and delete commands only when the selected
        ' columns include a primary key or unique column; otherwise these calls throw.
        myAdapter.UpdateCommand = oleBuilder.GetUpdateCommand()
        myAdapter.InsertCommand = oleBuilder.GetInsertCommand()
        myAdapter.DeleteCommand = oleBuilder.GetDeleteCommand
        memoTable = memoDataset.Tables(0)
        Finally
            myConn.Close()
        End Try
    End Sub

    Public Function Memos() As DataTable
        Return memoTable


    End Function

    Public Sub MemoAdd(ByVal smemo As String)
        ' In Visual Basic a Nothing string also equals "", so both empty and null memos are
        ' ignored.
        If smemo = "" Then
            Return
        End If

        Dim myRow As DataRow = memoTable.NewRow()
        myRow("datetime") = Now()
        myRow("Memo") = Left(smemo, 255)

        memoTable.Rows.Add(myRow)

        Update()

    End Sub

    Public Sub MemoUpdate(ByVal smemo As String, ByVal index As Integer)

        ' index is matched against the id column, not a row position: MemoUpdate("text", 7)
        ' changes the row whose id is 7, and rows whose id is null are skipped.
        For i As Integer = 0 To memoTable.Rows.Count - 1
            If Not IsDBNull(memoTable.Rows(i)("id")) AndAlso CInt(memoTable.Rows(i)("id")) = index Then
                memoTable.Rows(i)("Memo") = Left(smemo, 255)
            End If
        Next

        Update()

    End Sub

    Public Sub MemoRemove(ByVal index As Integer)

        For i As Integer = 0 To memoTable.Rows.Count - 1
            If Not IsDBNull(memoTable.Rows(i)("id")) AndAlso CInt(memoTable.Rows(i)("id")) = index Then
                memoTable.Rows(i).Delete()
            End If
        Next

        Update()

    End Sub

    Public Sub MemoAddDirect(ByVal dt As DateTime, ByVal smemo As String)

        Dim oleCommand As New OleDbCommand("INSERT into LabMemo([datetime],[memo]) VALUES(?, ?)", myConn)
        oleCommand.Parameters.Add("@datetime", OleDbType.Date).Value = dt
        oleCommand.Parameters.Add("@memo", OleDbType.VarChar).Value = Left(smemo, 255)
        myConn.Open()
        Try
            If oleCommand.ExecuteNonQuery <> 1 Then
                MessageBox.Show("Update failed")
            End If
        Catch ex As Exception
            MessageBox.Show("Update failed")
        Finally
            myConn.Close()
        End Try

    End Sub

    Private Sub Update()
        Try
            ' A failed save only shows a message, and rows that were not saved keep their pending
            ' changes in memoTable.
            Dim result As Integer = myAdapter.Update(memoDataset)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub


End Class
