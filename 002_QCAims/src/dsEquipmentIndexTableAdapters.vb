Option Strict Off
Option Explicit On

Namespace dsEquipmentIndexTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class EquipmentIndexTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Lazily created connection shared by every command of this adapter. It starts without a
        ''' connection string, so one must be supplied before any query runs.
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

        ''' <summary>
        ''' Binds each new command to the adapter's Connection, so all queries and updates go
        ''' through the same connection object.
        ''' </summary>
        Private Function NewCommand(ByVal sql As String) As Global.System.Data.OleDb.OleDbCommand
            Return New Global.System.Data.OleDb.OleDbCommand(sql, Me.Connection)
        End Function

        ''' <summary>
        ''' Fill opens the connection if it is closed and restores its state afterwards. Each call
        ''' yields a fresh table that the caller owns.
        ''' </summary>
        Private Function FillTable(ByVal command As Global.System.Data.OleDb.OleDbCommand) As dsEquipmentIndex.EquipmentIndexDataTable
            Dim dataTable As dsEquipmentIndex.EquipmentIndexDataTable = New dsEquipmentIndex.EquipmentIndexDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.SelectCommand = command
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function

        ''' <summary>
        ''' Opens the connection only if it is not already open. The Finally block closes it only if
        ''' it was Closed on entry. A connection the caller opened beforehand therefore stays open,
        ''' and a failing query still closes a connection this method opened.
        ''' </summary>
        Private Function ExecuteScalar(ByVal command As Global.System.Data.OleDb.OleDbCommand) As Object
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Connection.State
            If ((Me.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                Me.Connection.Open
            End If
            Try
                Return command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Connection.Close
                End If
            End Try
        End Function

        ''' <summary>
        ''' Shared column list for the filtered reads below. Each of them appends its own WHERE
        ''' clause to this text.
        ''' </summary>
        Private Const SelectSQL As String = "SELECT id, EquipmentID, ControlStripID, ControlStripName, VariantID, AimsSourceID, Status, Score, Monitors, LastMonDate, Hidden, NPR FROM EquipmentIndex"

        ''' <summary>
        ''' Returns the COUNT(*) as an untyped Object, so callers must convert it themselves. The
        ''' result is zero when that equipment has no row for that aim, and more than one means
        ''' duplicate links. EquipmentID must be added before AimsSourceID, because the placeholders
        ''' are positional.
        ''' </summary>
        Public Overridable Function ScalarQueryCountofEqAims(ByVal EquipmentID As Integer, ByVal AimsSourceID As Integer) As Object
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand("SELECT COUNT(*) FROM EquipmentIndex WHERE (EquipmentID = ?) AND (AimsSourceID = ?)")
            command.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID").Value = EquipmentID
            command.Parameters.Add("AimsSourceID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AimsSourceID").Value = AimsSourceID
            Return Me.ExecuteScalar(command)
        End Function

        ''' <summary>
        ''' Counts every index row of one equipment, whatever its aim or strip. The result is zero
        ''' when the equipment has no rows.
        ''' </summary>
        Public Overridable Function ScalarQueryCountOfEq(ByVal EquipmentID As Integer) As Object
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand("SELECT COUNT(*) FROM EquipmentIndex WHERE (EquipmentID = ?)")
            command.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID").Value = EquipmentID
            Return Me.ExecuteScalar(command)
        End Function

        Public Overridable Function GetDataByEqIDCSID(ByVal EquipmentID As Integer, ByVal ControlStripID As Integer) As dsEquipmentIndex.EquipmentIndexDataTable
            ' Both filters must match. The parameters are added in placeholder order: equipment
            ' first, then strip.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand(SelectSQL & " WHERE (EquipmentID = ?) AND (ControlStripID = ?)")
            command.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID").Value = EquipmentID
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            Return Me.FillTable(command)
        End Function

        Public Overridable Function GetDataByEqID(ByVal EquipmentID As Integer) As dsEquipmentIndex.EquipmentIndexDataTable
            ' Returns all index rows of one equipment, in no set order, or an empty table.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand(SelectSQL & " WHERE (EquipmentID = ?)")
            command.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID").Value = EquipmentID
            Return Me.FillTable(command)
        End Function

        ''' <summary>
        ''' Builds the insert, update and delete commands anew on each call. adapter.Update then
        ''' sends each row by its RowState: Added rows go through INSERT, Modified rows through
        ''' UPDATE, and Deleted rows through DELETE. Unchanged rows are skipped, and the return
        ''' value is the number of rows affected. The id column is never inserted, so the database
        ''' assigns it.
        ''' </summary>
        Public Overridable Overloads Function Update(ByVal dataTable As dsEquipmentIndex.EquipmentIndexDataTable) As Integer
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.InsertCommand = Me.NewCommand("INSERT INTO EquipmentIndex (EquipmentID, ControlStripID, ControlStripName, VariantID, AimsSourceID, Status, Score, Monitors, LastMonDate, Hidden, NPR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)")
                adapter.UpdateCommand = Me.NewCommand("UPDATE EquipmentIndex SET EquipmentID = ?, ControlStripID = ?, ControlStripName = ?, VariantID = ?, AimsSourceID = ?, Status = ?, Score = ?, Monitors = ?, LastMonDate = ?, Hidden = ?, NPR = ? WHERE (id = ?)")
                ' One loop adds the same eleven parameters to both commands. Their order must
                ' match the column order written in both INSERT and UPDATE, because OLE DB binds
                ' by position.
                For Each command As Global.System.Data.OleDb.OleDbCommand In New Global.System.Data.OleDb.OleDbCommand() {adapter.InsertCommand, adapter.UpdateCommand}
                    command.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID")
                    command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
                    command.Parameters.Add("ControlStripName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "ControlStripName")
                    command.Parameters.Add("VariantID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "VariantID")
                    command.Parameters.Add("AimsSourceID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AimsSourceID")
                    command.Parameters.Add("Status", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Status")
                    command.Parameters.Add("Score", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Score")
                    command.Parameters.Add("Monitors", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Monitors")
                    command.Parameters.Add("LastMonDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastMonDate")
                    command.Parameters.Add("Hidden", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Hidden")
                    command.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "NPR")
                Next
                ' Added after the loop so it binds the twelfth placeholder, the WHERE id. It reads
                ' the row's Original version, so the row is found by the id it was loaded with.
                adapter.UpdateCommand.Parameters.Add("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").SourceVersion = Global.System.Data.DataRowVersion.Original
                adapter.DeleteCommand = Me.NewCommand("DELETE FROM EquipmentIndex WHERE (id = ?)")
                ' Deleted rows have no Current version, so the delete key must come from the
                ' Original one.
                adapter.DeleteCommand.Parameters.Add("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").SourceVersion = Global.System.Data.DataRowVersion.Original
                Return adapter.Update(dataTable)
            End Using
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class EquipmentAimsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Lazily created connection with no connection string set. The caller supplies the
        ''' connection before querying.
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

        Public Overridable Function GetDatabyEnabled() As dsEquipmentIndex.EquipmentAimsDataTable
            ' The inner join keeps only enabled equipment that has at least one EquipmentIndex
            ' row. The left joins keep index rows whose aim, strip or variant is missing, and
            ' leave those columns null. The variant is reached through
            ' AimsSource.ControlVariantID, so an index row with no aim also gets no VariantName.
            ' NPR is returned under the alias Type.
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Equipment.Name, Equipment.NPR AS [Type], AimsSource.Code, Equipment.ID AS eqID, EquipmentIndex.AimsSourceID, EquipmentIndex.ControlStripID, ControlStrips.Name AS ControlStripName, ControlStripVariants.Name AS VariantName, AimsSource.ControlVariantID, AimsSource.Aim, EquipmentIndex.Hidden" & _
                " FROM (((Equipment INNER JOIN EquipmentIndex ON Equipment.ID = EquipmentIndex.EquipmentID) LEFT JOIN AimsSource ON EquipmentIndex.AimsSourceID = AimsSource.ID) LEFT JOIN ControlStrips ON EquipmentIndex.ControlStripID = ControlStrips.[Index]) LEFT JOIN ControlStripVariants ON AimsSource.ControlVariantID = ControlStripVariants.[Index]" & _
                " WHERE (Equipment.Enabled = True)", Me.Connection)
            ' Fill opens and closes the connection around the read. Each call returns a new table,
            ' with zero rows when nothing matches.
            Dim dataTable As dsEquipmentIndex.EquipmentAimsDataTable = New dsEquipmentIndex.EquipmentAimsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.SelectCommand = command
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class
End Namespace
