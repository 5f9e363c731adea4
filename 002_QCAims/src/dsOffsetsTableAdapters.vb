Option Strict Off
Option Explicit On

Namespace dsOffsetsTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class AdjustmentSourceTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Lazily created connection for the adjustment-source queries. It has no connection string
        ''' until the caller sets one.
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
        ''' Ties each command to this adapter's single connection.
        ''' </summary>
        Private Function NewCommand(ByVal sql As String) As Global.System.Data.OleDb.OleDbCommand
            Return New Global.System.Data.OleDb.OleDbCommand(sql, Me.Connection)
        End Function

        ''' <summary>
        ''' Fill manages opening and closing the connection. The caller receives a new table each
        ''' time.
        ''' </summary>
        Private Function FillTable(ByVal command As Global.System.Data.OleDb.OleDbCommand) As dsOffsets.AdjustmentSourceDataTable
            Dim dataTable As dsOffsets.AdjustmentSourceDataTable = New dsOffsets.AdjustmentSourceDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.SelectCommand = command
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function

        ''' <summary>
        ''' DateTime is bracketed so the SQL reads it as a column name. The filtered reads append
        ''' their WHERE clauses to this text.
        ''' </summary>
        Private Const SelectSQL As String = "SELECT id, [DateTime], ControlStripID, AdjustName, Description FROM AdjustmentSource"

        Public Overridable Function GetData() As dsOffsets.AdjustmentSourceDataTable
            ' Returns every adjustment source, with no ORDER BY, so the row order is whatever the
            ' database gives.
            Return Me.FillTable(Me.NewCommand(SelectSQL))
        End Function

        Public Overridable Function GetDataByCSID(ByVal ControlStripID As Integer) As dsOffsets.AdjustmentSourceDataTable
            ' Returns every adjustment defined for one control strip, or an empty table.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand(SelectSQL & " WHERE (ControlStripID = ?)")
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            Return Me.FillTable(command)
        End Function

        Public Overridable Function GetDataByID(ByVal id As Integer) As dsOffsets.AdjustmentSourceDataTable
            ' Returns at most one row when id is the table's unique key, and zero rows when no row
            ' has that id.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand(SelectSQL & " WHERE (id = ?)")
            command.Parameters.Add("id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").Value = id
            Return Me.FillTable(command)
        End Function

        Public Overridable Function GetDataByAdjustName(ByVal AdjustName As String) As dsOffsets.AdjustmentSourceDataTable
            ' Matches on name alone, so sources with the same name on different strips all come
            ' back.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand(SelectSQL & " WHERE (AdjustName = ?)")
            command.Parameters.Add("AdjustName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "AdjustName").Value = AdjustName
            Return Me.FillTable(command)
        End Function

        ''' <summary>
        ''' ExecuteScalar reads the first column of the first row only. If several sources share the
        ''' name and strip, one of them is returned, with no order guaranteed. If none match, the
        ''' result is a Nullable with no value.
        ''' </summary>
        Public Overridable Function ScalarQueryID(ByVal AdjustName As String, ByVal ControlStripID As Integer) As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand("SELECT id FROM AdjustmentSource WHERE (AdjustName = ?) AND (ControlStripID = ?)")
            command.Parameters.Add("AdjustName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "AdjustName").Value = AdjustName
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            ' Remembers whether the connection was already open, so that the Finally block closes
            ' only a connection this method opened itself.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Connection.State
            If ((Me.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                Me.Connection.Open
            End If
            Dim returnValue As Object
            Try
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Connection.Close
                End If
            End Try
            ' ExecuteScalar gives Nothing when no row matches and DBNull when the id is null. Both
            ' cases map to an empty Nullable. For example, a name that is not defined for strip 5
            ' makes HasValue False.
            If ((returnValue Is Nothing) OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Integer)
            Else
                ' Converts the boxed value with CType; Option Strict Off allows the late
                ' conversion.
                Return New Global.System.Nullable(Of Integer)(CType(returnValue, Integer))
            End If
        End Function

        ''' <summary>
        ''' Returns the ExecuteNonQuery count, so 0 means no row had that id. The same open/close
        ''' rule as the scalar queries applies, so a connection the caller opened stays open.
        ''' </summary>
        Public Overridable Function DeleteQuerybyID(ByVal id As Integer) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand("DELETE FROM AdjustmentSource WHERE (id = ?)")
            command.Parameters.Add("id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").Value = id
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Connection.State
            If ((Me.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                Me.Connection.Open
            End If
            Try
                Return command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Connection.Close
                End If
            End Try
        End Function

        ''' <summary>
        ''' Same pattern as the other Update methods. Added rows insert without an id, Modified rows
        ''' update by their original id, Deleted rows delete by their original id, and unchanged
        ''' rows are skipped. The return value is the number of rows affected.
        ''' </summary>
        Public Overridable Overloads Function Update(ByVal dataTable As dsOffsets.AdjustmentSourceDataTable) As Integer
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.InsertCommand = Me.NewCommand("INSERT INTO AdjustmentSource ([DateTime], ControlStripID, AdjustName, Description) VALUES (?, ?, ?, ?)")
                adapter.UpdateCommand = Me.NewCommand("UPDATE AdjustmentSource SET [DateTime] = ?, ControlStripID = ?, AdjustName = ?, Description = ? WHERE (id = ?)")
                ' The four parameters are added to both commands in the column order that both
                ' statements use. This order must stay in step with the SQL, because binding is
                ' positional.
                For Each command As Global.System.Data.OleDb.OleDbCommand In New Global.System.Data.OleDb.OleDbCommand() {adapter.InsertCommand, adapter.UpdateCommand}
                    command.Parameters.Add("DateTime", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateTime")
                    command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
                    command.Parameters.Add("AdjustName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "AdjustName")
                    command.Parameters.Add("Description", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "Description")
                Next
                ' Binds the fifth placeholder, the WHERE id, from the row's Original version.
                adapter.UpdateCommand.Parameters.Add("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").SourceVersion = Global.System.Data.DataRowVersion.Original
                adapter.DeleteCommand = Me.NewCommand("DELETE FROM AdjustmentSource WHERE (id = ?)")
                ' Deleted rows expose only their Original version, so the key is taken from there.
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
    Partial Public Class AdjustmentFactorsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Lazily created connection for the factor queries. It must be given a connection string
        ''' before use.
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

        Private Function NewCommand(ByVal sql As String) As Global.System.Data.OleDb.OleDbCommand
            Return New Global.System.Data.OleDb.OleDbCommand(sql, Me.Connection)
        End Function

        ''' <summary>
        ''' Returns a new table, with the connection opened and closed by Fill.
        ''' </summary>
        Private Function FillTable(ByVal command As Global.System.Data.OleDb.OleDbCommand) As dsOffsets.AdjustmentFactorsDataTable
            Dim dataTable As dsOffsets.AdjustmentFactorsDataTable = New dsOffsets.AdjustmentFactorsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.SelectCommand = command
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function

        ''' <summary>
        ''' Base query for one factor table. The readers below add a filter and, in one case, an
        ''' ordering.
        ''' </summary>
        Private Const SelectSQL As String = "SELECT id, Step, Density, Red, Green, Blue, AdjustmentSourceID FROM AdjustmentFactors"

        Public Overridable Function GetDataBySourceID(ByVal AdjustmentSourceID As Integer) As dsOffsets.AdjustmentFactorsDataTable
            ' ORDER BY Step returns a source's factors in ascending step order, so callers can
            ' rely on that order.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand(SelectSQL & " WHERE (AdjustmentSourceID = ?) ORDER BY Step")
            command.Parameters.Add("AdjustmentSourceID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AdjustmentSourceID").Value = AdjustmentSourceID
            Return Me.FillTable(command)
        End Function

        ''' <summary>
        ''' The parameter is named _Step because Step is a Visual Basic keyword. It is sent as
        ''' SmallInt to match its Short type. Step is bound before the source id, matching the
        ''' placeholder order.
        ''' </summary>
        Public Overridable Function GetDataBySourceIDStep(ByVal _Step As Short, ByVal AdjustmentSourceID As Integer) As dsOffsets.AdjustmentFactorsDataTable
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.NewCommand(SelectSQL & " WHERE (Step = ?) AND (AdjustmentSourceID = ?)")
            command.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step").Value = _Step
            command.Parameters.Add("AdjustmentSourceID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AdjustmentSourceID").Value = AdjustmentSourceID
            Return Me.FillTable(command)
        End Function

        ''' <summary>
        ''' Saves factor rows by RowState, as the other Update methods do. Step, Density and the
        ''' three colour values all go out as SmallInt, and the id is left for the database to
        ''' assign on insert.
        ''' </summary>
        Public Overridable Overloads Function Update(ByVal dataTable As dsOffsets.AdjustmentFactorsDataTable) As Integer
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter
                adapter.InsertCommand = Me.NewCommand("INSERT INTO AdjustmentFactors (Step, Density, Red, Green, Blue, AdjustmentSourceID) VALUES (?, ?, ?, ?, ?, ?)")
                adapter.UpdateCommand = Me.NewCommand("UPDATE AdjustmentFactors SET Step = ?, Density = ?, Red = ?, Green = ?, Blue = ?, AdjustmentSourceID = ? WHERE (id = ?)")
                ' Six parameters per command, in the exact column order of both statements.
                For Each command As Global.System.Data.OleDb.OleDbCommand In New Global.System.Data.OleDb.OleDbCommand() {adapter.InsertCommand, adapter.UpdateCommand}
                    command.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
                    command.Parameters.Add("Density", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Density")
                    command.Parameters.Add("Red", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Red")
                    command.Parameters.Add("Green", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Green")
                    command.Parameters.Add("Blue", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Blue")
                    command.Parameters.Add("AdjustmentSourceID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AdjustmentSourceID")
                Next
                ' The seventh UPDATE placeholder takes the id the row was loaded with.
                adapter.UpdateCommand.Parameters.Add("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").SourceVersion = Global.System.Data.DataRowVersion.Original
                adapter.DeleteCommand = Me.NewCommand("DELETE FROM AdjustmentFactors WHERE (id = ?)")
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
    Partial Public Class RefOffsetsSourceTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Lazily created connection for the reference-offset lookup. It starts without a
        ''' connection string.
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
        ''' Despite its name, this method fills no table. It returns the ID of the row that matches
        ''' Code, strip and variant, or an empty Nullable when none does. If several rows match,
        ''' only the first row read is returned.
        ''' </summary>
        Public Overridable Function FillByID(ByVal Code As String, ByVal ControlStripID As Integer, ByVal VariantID As Integer) As Global.System.Nullable(Of Integer)
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT ID FROM RefOffsetsSource WHERE (Code = ?) AND (ControlStripID = ?) AND (VariantID = ?)", Me.Connection)
            command.Parameters.Add("Code", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "Code").Value = Code
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            command.Parameters.Add("VariantID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "VariantID").Value = VariantID
            ' Opens the connection only when needed, and the Finally block restores a closed
            ' connection even if the query throws.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Connection.State
            If ((Me.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                Me.Connection.Open
            End If
            Dim returnValue As Object
            Try
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Connection.Close
                End If
            End Try
            ' Nothing means no match, and DBNull means a null ID. Either way the caller gets
            ' HasValue False.
            If ((returnValue Is Nothing) OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Integer)
            Else
                Return New Global.System.Nullable(Of Integer)(CType(returnValue, Integer))
            End If
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class RefStripsSourceTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Lazily created connection for the reference-strip lookup. It must be configured by the
        ''' caller.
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
        ''' The parameters are added strip first, then Code, because that is the order of the
        ''' placeholders. Swapping them would bind the wrong values. The method returns the ID from
        ''' the first matching row, or an empty Nullable.
        ''' </summary>
        Public Overridable Function RefID(ByVal ControlStripID As Integer, ByVal Code As String) As Global.System.Nullable(Of Integer)
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT ID FROM RefStripsSource WHERE (ControlStripID = ?) AND (Code = ?)", Me.Connection)
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            command.Parameters.Add("Code", Global.System.Data.OleDb.OleDbType.VarWChar, 0, "Code").Value = Code
            ' Keeps a connection the caller opened open, and closes only a connection opened here.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Connection.State
            If ((Me.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                Me.Connection.Open
            End If
            Dim returnValue As Object
            Try
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Connection.Close
                End If
            End Try
            ' Maps both "no row" (Nothing) and a null ID (DBNull) to an empty Nullable, so callers
            ' test HasValue.
            If ((returnValue Is Nothing) OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Integer)
            Else
                Return New Global.System.Nullable(Of Integer)(CType(returnValue, Integer))
            End If
        End Function
    End Class
End Namespace
