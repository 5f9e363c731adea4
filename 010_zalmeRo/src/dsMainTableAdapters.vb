Option Strict Off
Option Explicit On

Namespace dsMainTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class MainTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first use by the Adapter property, not in a constructor, so the select command
        ''' and its parameter exist only after something reads Adapter.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' The getter creates this connection with no connection string, so one must be set on it,
        ''' or a configured connection assigned through Connection, before GetData can open it.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first read of Adapter builds the select command, and later reads reuse that
                ' same command and parameter.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' Every command built by InitAdapter takes its connection from this getter, so the
                ' adapter and whoever reads Connection share one connection object.
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Only an adapter that already exists needs updating. If the adapter is built
                ' later, InitAdapter reads Me.Connection and picks up the new value anyway, so
                ' assigning before or after the first query gives the same result.
                If (Not (Me._adapter) Is Nothing) Then
                    Me._adapter.SelectCommand.Connection = value
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The inner join keeps only equipment that has an EquipmentIndex row. The two left joins
        ''' keep rows with no aims source or control strip, which then carry null Aim and CSName
        ''' values. Rows are limited to the requested Enabled value and to index rows whose Hidden
        ''' is False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT Equipment.Name, EquipmentIndex.NPR, EquipmentIndex.Status, EquipmentIndex.Monitors, AimsSource.Aim, EquipmentIndex.LastMonDate, ControlStrips.Name AS CSName, Equipment.ProcessID, EquipmentIndex.AimsSourceID, EquipmentIndex.ControlStripID, Equipment.ID AS EquipmentID FROM ((Equipment INNER JOIN EquipmentIndex ON Equipment.ID = EquipmentIndex.EquipmentID) LEFT JOIN AimsSource ON EquipmentIndex.AimsSourceID = AimsSource.ID) LEFT JOIN ControlStrips ON EquipmentIndex.ControlStripID = ControlStrips.[Index] WHERE (Equipment.Enabled = ?) AND (EquipmentIndex.Hidden = False)", Me.Connection)
            ' OLE DB binds ? placeholders by position, not by name, so this single parameter fills
            ' the single ? in the WHERE clause. Size 0 and the source column matter only to
            ' adapter updates, which this class does not perform.
            Me._adapter.SelectCommand.Parameters.Add("Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Enabled")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData(ByVal Enabled As Boolean) As dsMain.MainDataTable
            ' The parameter value stays on the cached command between calls, so each call must set
            ' it before filling. GetData(True) returns enabled equipment, GetData(False) disabled
            ' equipment, and both exclude hidden index rows.
            Me.Adapter.SelectCommand.Parameters(0).Value = Enabled
            Dim dataTable As dsMain.MainDataTable = New dsMain.MainDataTable
            ' Fill adds one row per result row to the new table. An empty result gives an empty
            ' table, not Nothing.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class EquipmentIndexTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Extra commands that run outside the adapter. Index 0 is InsertQuery's insert and index 1
        ''' is DeleteQueryEqID's delete by EquipmentID.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' The setter keeps all four adapter commands and every extra command on the new
                ' connection. Commands created later read Me.Connection themselves, so only
                ' commands that already exist need updating here.
                If (Not (Me._adapter) Is Nothing) Then
                    Me._adapter.SelectCommand.Connection = value
                    Me._adapter.InsertCommand.Connection = value
                    Me._adapter.UpdateCommand.Connection = value
                    Me._adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me._commandCollection) Is Nothing) Then
                    For Each command As Global.System.Data.OleDb.OleDbCommand In Me._commandCollection
                        command.Connection = value
                    Next
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' The adapter's select, insert, update and delete commands all target EquipmentIndex,
        ''' keyed on id. Update uses them to write back whatever rows the caller changed in a table
        ''' filled by GetData.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT id, EquipmentID, ControlStripID, ControlStripName, VariantID, AimsSourceID, Status, Score, Monitors, LastMonDate, Hidden, NPR FROM EquipmentIndex", Me.Connection)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand("DELETE FROM EquipmentIndex WHERE (id = ?)", Me.Connection)
            ' Original version means the row's id as loaded, so a row whose id was edited in
            ' memory still deletes the stored record.
            Me._adapter.DeleteCommand.Parameters.Add("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO EquipmentIndex (EquipmentID, ControlStripID, ControlStripName, VariantID, AimsSourceID, Status, Score, Monitors, LastMonDate, Hidden, NPR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            ' The eleven parameters must follow the column list of the INSERT text, because OLE DB
            ' matches them to the ? marks by position.
            Me.AddColumnParameters(Me._adapter.InsertCommand)
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE EquipmentIndex SET EquipmentID = ?, ControlStripID = ?, ControlStripName = ?, VariantID = ?, AimsSourceID = ?, Status = ?, Score = ?, Monitors = ?, LastMonDate = ?, Hidden = ?, NPR = ? WHERE (id = ?)", Me.Connection)
            Me.AddColumnParameters(Me._adapter.UpdateCommand)
            ' Added after the eleven SET parameters because it binds the twelfth ?, the one in the
            ' WHERE clause. Adding it earlier would shift every value into the wrong column.
            Me._adapter.UpdateCommand.Parameters.Add("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Eleven parameters in the exact order of both the INSERT column list and the UPDATE SET
        ''' list. Each source column tells the adapter which row field supplies the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub AddColumnParameters(ByVal command As Global.System.Data.OleDb.OleDbCommand)
            command.Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EquipmentID")
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            command.Parameters.Add("ControlStripName", Global.System.Data.OleDb.OleDbType.VarChar, 0, "ControlStripName")
            command.Parameters.Add("VariantID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "VariantID")
            command.Parameters.Add("AimsSourceID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AimsSourceID")
            command.Parameters.Add("Status", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Status")
            command.Parameters.Add("Score", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Score")
            command.Parameters.Add("Monitors", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Monitors")
            command.Parameters.Add("LastMonDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastMonDate")
            command.Parameters.Add("Hidden", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Hidden")
            command.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar, 0, "NPR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            ' VB array bounds are upper bounds, so (1) makes two slots, 0 and 1.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            ' This insert leaves Hidden out of its ten columns, so it gets whatever the table
            ' supplies for that column. Its parameters have no source column and get their values
            ' from InsertQuery by position.
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO EquipmentIndex (EquipmentID, ControlStripID, ControlStripName, VariantID, AimsSourceID, Status, Score, Monitors, LastMonDate, NPR) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me._commandCollection(0).Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(0).Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(0).Parameters.Add("ControlStripName", Global.System.Data.OleDb.OleDbType.VarChar)
            Me._commandCollection(0).Parameters.Add("VariantID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(0).Parameters.Add("AimsSourceID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(0).Parameters.Add("Status", Global.System.Data.OleDb.OleDbType.SmallInt)
            Me._commandCollection(0).Parameters.Add("Score", Global.System.Data.OleDb.OleDbType.SmallInt)
            Me._commandCollection(0).Parameters.Add("Monitors", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(0).Parameters.Add("LastMonDate", Global.System.Data.OleDb.OleDbType.[Date])
            Me._commandCollection(0).Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar)
            ' Removes every index row for one equipment, which may be several rows or none.
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand("DELETE FROM EquipmentIndex WHERE (EquipmentID = ?)", Me.Connection)
            Me._commandCollection(1).Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer])
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsMain.EquipmentIndexDataTable
            Dim dataTable As dsMain.EquipmentIndexDataTable = New dsMain.EquipmentIndexDataTable
            ' No filter here, so the table holds every EquipmentIndex row, hidden or not.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsMain.EquipmentIndexDataTable) As Integer
            ' The adapter picks the insert, update or delete command from each row's state and
            ' returns the total number of rows affected. Unchanged rows send nothing.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Each Nullable or string argument maps to one column of command 0. An argument passed as
        ''' Nothing is stored as a database null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overridable Function InsertQuery(ByVal EquipmentID As Global.System.Nullable(Of Integer), ByVal ControlStripID As Global.System.Nullable(Of Integer), ByVal ControlStripName As String, ByVal VariantID As Global.System.Nullable(Of Integer), ByVal AimsSourceID As Global.System.Nullable(Of Integer), ByVal Status As Global.System.Nullable(Of Short), ByVal Score As Global.System.Nullable(Of Short), ByVal Monitors As Global.System.Nullable(Of Integer), ByVal LastMonDate As Global.System.Nullable(Of Date), ByVal NPR As String) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(0)
            ' The array order must match the parameter order of command 0. Boxing a Nullable with
            ' no value gives Nothing, so the test below catches both empty nullables and Nothing
            ' strings. For example, Score = Nothing becomes DBNull.Value for the seventh
            ' parameter.
            Dim values() As Object = New Object() {EquipmentID, ControlStripID, ControlStripName, VariantID, AimsSourceID, Status, Score, Monitors, LastMonDate, NPR}
            For i As Integer = 0 To values.Length - 1
                If (values(i) Is Nothing) Then
                    command.Parameters(i).Value = Global.System.DBNull.Value
                Else
                    command.Parameters(i).Value = values(i)
                End If
            Next
            ' Returns the number of rows inserted, 1 when the insert succeeds.
            Return AdapterExecuteNonQuery(command)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overridable Function DeleteQueryEqID(ByVal EquipmentID As Integer) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            ' Returns the number of index rows removed. An EquipmentID with no rows gives 0, not
            ' an error.
            command.Parameters(0).Value = EquipmentID
            Return AdapterExecuteNonQuery(command)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ResultsSourceStatusTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Never given commands in advance. GetDataTop1 assigns its select command on each call.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' This adapter gets no commands at creation, so until GetDataTop1 sets
                ' SelectCommand, a Fill on it would have nothing to run.
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Only the extra commands need the new connection. The adapter's select command is
                ' command 0 itself, so it follows automatically.
                Me._connection = value
                If (Not (Me._commandCollection) Is Nothing) Then
                    For Each command As Global.System.Data.OleDb.OleDbCommand In Me._commandCollection
                        command.Connection = value
                    Next
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Both queries reach a strip's results through AimsSource, matching
        ''' AimsSource.ControlStripID rather than a strip column in ResultsSource. Both take
        ''' ControlStripID first and EquipmentID second.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            ' Sorting by DateTime descending and taking the top row gives the newest result for
            ' the strip and equipment pair.
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand("SELECT TOP 1 ResultsSource.[DateTime], ResultsSource.Score, ResultsSource.Status FROM ResultsSource INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID WHERE (AimsSource.ControlStripID = ?) AND (ResultsSource.EquipmentID = ?) ORDER BY ResultsSource.[DateTime] DESC", Me.Connection)
            Me._commandCollection(0).Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(0).Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand("SELECT COUNT(*) FROM ResultsSource INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID WHERE (AimsSource.ControlStripID = ?) AND (ResultsSource.EquipmentID = ?)", Me.Connection)
            Me._commandCollection(1).Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(1).Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer])
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Function GetDataTop1(ByVal ControlStripID As Integer, ByVal EquipmentID As Integer) As dsMain.ResultsSourceStatusDataTable
            ' Command 0 is placed on the adapter at each call, and its parameters are then reached
            ' through SelectCommand. Both refer to the same object.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = ControlStripID
            Me.Adapter.SelectCommand.Parameters(1).Value = EquipmentID
            Dim dataTable As dsMain.ResultsSourceStatusDataTable = New dsMain.ResultsSourceStatusDataTable
            ' The returned table has no rows when the pair has no results, so callers must check
            ' the row count before reading.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function ScalarQueryCount(ByVal ControlStripID As Integer, ByVal EquipmentID As Integer) As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = ControlStripID
            command.Parameters(1).Value = EquipmentID
            ' COUNT(*) always returns one row, so the result normally has a value, for example 0
            ' when the pair has no results.
            Return AdapterExecuteScalar(command)
        End Function
    End Class
End Namespace

''' <summary>
''' Runs one command of an adapter, opening its connection only for the call when it is closed.
''' </summary>
Friend Module TableAdapterCommands
    
    ''' <summary>
    ''' The connection state is recorded before anything else, so the Finally block closes only a
    ''' connection this call opened. A caller that opened the connection itself, for example to run
    ''' several commands, finds it still open afterwards.
    ''' </summary>
    Friend Function AdapterExecuteNonQuery(ByVal command As Global.System.Data.OleDb.OleDbCommand) As Integer
        Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
        ' State is a flags value, so the And keeps only the Open bit. Open combined with Executing
        ' still counts as open and is not reopened.
        If ((command.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            command.Connection.Open
        End If
        Try 
            Return command.ExecuteNonQuery
        Finally
            ' The Finally block runs even when the command throws, so a connection opened here is
            ' closed before the exception propagates.
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                command.Connection.Close
            End If
        End Try
    End Function
    
    ''' <summary>
    ''' Uses the same open-and-restore pattern as AdapterExecuteNonQuery, and then turns the first
    ''' column of the first row into a nullable Integer.
    ''' </summary>
    Friend Function AdapterExecuteScalar(ByVal command As Global.System.Data.OleDb.OleDbCommand) As Global.System.Nullable(Of Integer)
        Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
        If ((command.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            command.Connection.Open
        End If
        Dim returnValue As Object
        Try 
            ' ExecuteScalar returns Nothing when the query yields no rows, and DBNull when the
            ' first value is null.
            returnValue = command.ExecuteScalar
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                command.Connection.Close
            End If
        End Try
        ' Both of those cases become an empty Nullable. For example, a query returning no rows
        ' gives a result whose HasValue is False.
        If ((returnValue Is Nothing)  _
                    OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
            Return New Global.System.Nullable(Of Integer)()
        Else
            ' CType converts the boxed value rather than only unboxing it, so a numeric result of
            ' another type also becomes an Integer.
            Return New Global.System.Nullable(Of Integer)(CType(returnValue,Integer))
        End If
    End Function
End Module
