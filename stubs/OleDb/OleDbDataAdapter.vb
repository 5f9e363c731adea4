' Stands in for the Jet OLE DB provider of System.Data.OleDb: the data adapter, its RowUpdating/RowUpdated
' events and the command builder (key-only WHERE, [ ] quotes, ? placeholders), over OleDbCommand.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Friend Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
    Friend Delegate Sub OleDbRowUpdatingEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatingEventArgs)

    Friend NotInheritable Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs
        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    Friend NotInheritable Class OleDbRowUpdatingEventArgs
        Inherits RowUpdatingEventArgs
        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    Friend NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdated As OleDbRowUpdatedEventHandler
        Public Event RowUpdating As OleDbRowUpdatingEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.SelectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Function CreateRowUpdatedEvent(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Function CreateRowUpdatingEvent(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping) As RowUpdatingEventArgs
            Return New OleDbRowUpdatingEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Sub OnRowUpdated(ByVal value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, DirectCast(value, OleDbRowUpdatedEventArgs))
        End Sub

        Protected Overrides Sub OnRowUpdating(ByVal value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, DirectCast(value, OleDbRowUpdatingEventArgs))
        End Sub
    End Class

    Friend NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        ''' <summary>
        ''' Quotes are fixed to brackets and ConflictOption to OverwriteChanges, so generated UPDATE
        ''' and DELETE statements match on the key alone; System.Data.OleDb's builder starts from
        ''' CompareAllSearchableValues and takes its quotes from the provider.
        ''' </summary>
        Public Sub New()
            QuotePrefix = "["
            QuoteSuffix = "]"
            ConflictOption = ConflictOption.OverwriteChanges
        End Sub

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Me.New()
            DataAdapter = adapter
        End Sub

        Public Shadows Property DataAdapter As OleDbDataAdapter
            Get
                Return DirectCast(MyBase.DataAdapter, OleDbDataAdapter)
            End Get
            Set(ByVal value As OleDbDataAdapter)
                MyBase.DataAdapter = value
            End Set
        End Property

        Public Shadows Function GetInsertCommand() As OleDbCommand
            Return DirectCast(MyBase.GetInsertCommand(), OleDbCommand)
        End Function

        Public Shadows Function GetUpdateCommand() As OleDbCommand
            Return DirectCast(MyBase.GetUpdateCommand(), OleDbCommand)
        End Function

        Public Shadows Function GetDeleteCommand() As OleDbCommand
            Return DirectCast(MyBase.GetDeleteCommand(), OleDbCommand)
        End Function

        ' Reads the key information itself (opening the connection if it is closed), by table name only.
        Protected Overrides Function GetSchemaTable(ByVal sourceCommand As DbCommand) As DataTable
            Dim oConnection As OleDbConnection = DirectCast(sourceCommand.Connection, OleDbConnection)
            Dim bOpened As Boolean = oConnection.State = ConnectionState.Closed
            If bOpened Then oConnection.Open()
            Try
                Using oReader As OleDbDataReader = DirectCast(sourceCommand, OleDbCommand).ExecuteReader(CommandBehavior.KeyInfo Or CommandBehavior.SchemaOnly)
                    Dim tSchema As DataTable = oReader.GetSchemaTable()
                    Dim bHasKey As Boolean = False
                    For Each oRow As DataRow In tSchema.Rows
                        If oRow("IsKey") IsNot DBNull.Value AndAlso CBool(oRow("IsKey")) Then bHasKey = True
                    Next
                    For Each oRow As DataRow In tSchema.Rows
                        For Each sColumn As String In New String() {"BaseServerName", "BaseCatalogName", "BaseSchemaName"}
                            If tSchema.Columns.Contains(sColumn) Then oRow(sColumn) = DBNull.Value
                        Next
                        If bHasKey AndAlso Not (oRow("IsKey") IsNot DBNull.Value AndAlso CBool(oRow("IsKey"))) Then oRow("IsUnique") = False
                    Next
                    Return tSchema
                End Using
            Finally
                If bOpened Then oConnection.Close()
            End Try
        End Function

        ''' <summary>
        ''' Empty in this stub, so generated parameters keep the default VarWChar OleDbType;
        ''' System.Data.OleDb sets each parameter's OleDbType from the schema row's provider type.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(ByVal parameter As DbParameter, ByVal datarow As DataRow, ByVal statementType As StatementType, ByVal whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(ByVal parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal.ToString()
        End Function

        Protected Overrides Function GetParameterName(ByVal parameterName As String) As String
            Return parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal parameterOrdinal As Integer) As String
            Return "?"
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(ByVal adapter As DbDataAdapter)
            If adapter Is MyBase.DataAdapter Then
                RemoveHandler DirectCast(adapter, OleDbDataAdapter).RowUpdating, AddressOf OleDbRowUpdatingHandler
            Else
                AddHandler DirectCast(adapter, OleDbDataAdapter).RowUpdating, AddressOf OleDbRowUpdatingHandler
            End If
        End Sub

        Private Sub OleDbRowUpdatingHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class

End Namespace
