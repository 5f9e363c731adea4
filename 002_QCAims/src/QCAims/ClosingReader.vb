Imports System.Data.OleDb

Namespace QCAims

''' <summary>
''' Opens the command's connection and runs the command with CloseConnection, so disposing the
''' reader closes the connection. If the command throws, the connection is closed before the error
''' goes on, so the next Open of the same connection does not fail.
''' </summary>
Friend Module ClosingReader
    Friend Function OpenClosingReader(ByVal cmd As OleDbCommand) As OleDbDataReader
        cmd.Connection.Open()
        Try
            Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch
            cmd.Connection.Close()
            Throw
        End Try
    End Function
End Module

End Namespace
