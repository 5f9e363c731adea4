Option Strict Off
Option Explicit On

Namespace DataSetControlStripsTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class AimsSourceTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Connection creates this lazily, and every GetData call on the instance builds its
        ''' command with it, so a connection string set on it applies to all queries.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A connection made here gets no connection string, so a caller sets
                ' Connection.ConnectionString, or assigns a whole connection, before calling
                ' GetData.
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        ''' <summary>
        ''' Returns every AimsSource row without a filter. The table is new on each call, so rows
        ''' from earlier calls are never merged into it.
        ''' </summary>
        Public Overridable Function GetData() As DataSetControlStrips.AimsSourceDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT ControlStripID, ID FROM AimsSource", Me.Connection)
            Dim dataTable As DataSetControlStrips.AimsSourceDataTable = New DataSetControlStrips.AimsSourceDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                ' Fill opens the connection if it is closed and closes it again afterwards, so no
                ' explicit Open or Close is needed here.
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ControlStripsTableAdapter
        Inherits Global.System.ComponentModel.Component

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

        ''' <summary>
        ''' Returns the strips whose NPR equals the argument, sorted by Name. Index is
        ''' bracket-quoted in the SQL because it is a reserved word in Jet SQL.
        ''' </summary>
        Public Overridable Function GetData(ByVal NPR As String) As DataSetControlStrips.ControlStripsDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Name, [Index] FROM ControlStrips WHERE (NPR = ?) ORDER BY Name", Me.Connection)
            ' OleDb binds ? placeholders by position, not by name, so this single parameter fills
            ' the one ? in the WHERE clause. An NPR that matches no row yields an empty table.
            command.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarWChar, 1, "NPR").Value = NPR
            Dim dataTable As DataSetControlStrips.ControlStripsDataTable = New DataSetControlStrips.ControlStripsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ProcessResultsTableAdapter
        Inherits Global.System.ComponentModel.Component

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

        ''' <summary>
        ''' Lists the result parameters of one strip sorted by DisplayOrder. DisplayOrder is the
        ''' only sort key, so rows that share a DisplayOrder value come back in no guaranteed order.
        ''' </summary>
        Public Overridable Function GetData(ByVal ControlStripID As Integer) As DataSetControlStrips.ProcessResultsDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Parameter, Step, DisplayOrder FROM ProcessResults WHERE (ControlStripID = ?) ORDER BY DisplayOrder", Me.Connection)
            ' A size of 0 leaves the size of this fixed-width integer to the provider. The value
            ' is set on a freshly built command each call, so calls never share parameter state.
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            Dim dataTable As DataSetControlStrips.ProcessResultsDataTable = New DataSetControlStrips.ProcessResultsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class
End Namespace
