Option Strict Off
Option Explicit On

Namespace dsVariantsTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ControlStripVariantsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Lazily created connection for the variant query. It has no connection string until the
        ''' caller provides one.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        Public Overridable Function GetData(ByVal ControlStripID As Integer) As dsVariants.ControlStripVariantsDataTable
            ' Returns the variants of one strip sorted by Sort. Index is bracketed so the SQL
            ' reads it as a column name. A strip with no variants yields an empty table.
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT ID, ControlStripID, [Index], Name, Sort FROM ControlStripVariants WHERE (ControlStripID = ?) ORDER BY Sort", Me.Connection)
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            ' Fill opens the connection if it is closed and closes it afterwards. Each call
            ' returns a new table that the caller owns.
            Dim dataTable As dsVariants.ControlStripVariantsDataTable = New dsVariants.ControlStripVariantsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.SelectCommand = command
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class
End Namespace
