Option Strict Off
Option Explicit On

Namespace datasetEquipmentTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class EquipmentTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the Insert, Update and Delete commands that Update uses; its SelectCommand is
        ''' swapped by FillBy on every read.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until it is first read through Connection or replaced through the
        ''' Connection setter; every command of this adapter is created against it.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Seven commands reached by fixed index 0 to 6 from the public methods, so their order in
        ''' InitCommandCollection must match those indexes.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first use builds the write commands, including the first use by Update
                ' before any read has happened.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A new OleDbConnection has an empty ConnectionString; commands created before a
                ' real connection is assigned point at this object until the setter repoints them.
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Every existing command must be moved to the new connection, because each one
                ' keeps the connection object it was created with. The adapter's SelectCommand
                ' needs no line of its own, since FillBy sets it to a member of the collection,
                ' which the loop below repoints.
                Me._connection = value
                If (Not (Me._adapter) Is Nothing) Then
                    Me._adapter.InsertCommand.Connection = value
                    Me._adapter.UpdateCommand.Connection = value
                    Me._adapter.DeleteCommand.Connection = value
                End If
                ' If the collection has not been built yet, InitCommandCollection later creates
                ' its commands against Me.Connection, which already holds the new value.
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
                ' The commands are built once and reused, so a parameter value set by one call
                ' stays on its command until the next call overwrites it.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            ' The write commands carry no SelectCommand; FillBy supplies one before each Fill.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand("DELETE FROM Equipment WHERE (ID = ?)", Me.Connection)
            ' Reading the row's Original version means a row whose ID was changed in memory is
            ' still deleted by the key it was fetched with.
            Me._adapter.DeleteCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
            ' ID is not among the inserted columns. AddColumnParameters must add the nine
            ' parameters in exactly this column order, because OleDb binds ? by position.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO Equipment ([DateTime], Name, Model, NPR, ProcessName, ProcessID, Enabled, UpdateFlag, Alert) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me.AddColumnParameters(Me._adapter.InsertCommand)
            ' The nine SET placeholders take the same column parameters as the insert, and the
            ' WHERE placeholder comes last, so Original_ID must be added after them.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE Equipment SET [DateTime] = ?, Name = ?, Model = ?, NPR = ?, ProcessName = ?, ProcessID = ?, Enabled = ?, UpdateFlag = ?, Alert = ? WHERE (ID = ?)", Me.Connection)
            Me.AddColumnParameters(Me._adapter.UpdateCommand)
            ' As with delete, the Original version finds the row by the ID it had when it was
            ' loaded, even if that ID was edited since.
            Me._adapter.UpdateCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub AddColumnParameters(ByVal command As Global.System.Data.OleDb.OleDbCommand)
            ' Shared by InsertCommand and UpdateCommand, so the order here must match the column
            ' lists in both SQL strings. A size of 0 with a source column makes Update read each
            ' row's value for that column.
            command.Parameters.Add("DateTime", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateTime")
            command.Parameters.Add("Name", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Name")
            command.Parameters.Add("Model", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Model")
            command.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar, 0, "NPR")
            command.Parameters.Add("ProcessName", Global.System.Data.OleDb.OleDbType.VarChar, 0, "ProcessName")
            command.Parameters.Add("ProcessID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ProcessID")
            command.Parameters.Add("Enabled", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Enabled")
            command.Parameters.Add("UpdateFlag", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "UpdateFlag")
            command.Parameters.Add("Alert", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Alert")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            ' Sharing one column list keeps commands 0 to 2 returning the same shape, so each of
            ' them fills an EquipmentDataTable the same way.
            Const sSelect As String = "SELECT ID, [DateTime], Name, Model, NPR, ProcessName, ProcessID, Enabled, UpdateFlag, Alert FROM Equipment"
            ' Upper bound 6 gives seven slots, indexes 0 to 6.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(6) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand(sSelect, Me.Connection)
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand(sSelect & " WHERE (ID = ?)", Me.Connection)
            Me._commandCollection(1).Parameters.Add("ID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand(sSelect & " WHERE (Enabled = ?)", Me.Connection)
            Me._commandCollection(2).Parameters.Add("Enabled", Global.System.Data.OleDb.OleDbType.[Boolean])
            ' Unlike the adapter's InsertCommand, this insert lists eight columns and leaves out
            ' Alert, so InsertQuery never writes Alert. Its parameters have no source column
            ' because their values come from the method's arguments.
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO Equipment ([DateTime], Name, Model, NPR, ProcessName, ProcessID, Enabled, UpdateFlag) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me._commandCollection(3).Parameters.Add("DateTime", Global.System.Data.OleDb.OleDbType.[Date])
            Me._commandCollection(3).Parameters.Add("Name", Global.System.Data.OleDb.OleDbType.VarChar)
            Me._commandCollection(3).Parameters.Add("Model", Global.System.Data.OleDb.OleDbType.VarChar)
            Me._commandCollection(3).Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar)
            Me._commandCollection(3).Parameters.Add("ProcessName", Global.System.Data.OleDb.OleDbType.VarChar)
            Me._commandCollection(3).Parameters.Add("ProcessID", Global.System.Data.OleDb.OleDbType.[Integer])
            Me._commandCollection(3).Parameters.Add("Enabled", Global.System.Data.OleDb.OleDbType.[Boolean])
            Me._commandCollection(3).Parameters.Add("UpdateFlag", Global.System.Data.OleDb.OleDbType.[Boolean])
            ' Selects the ID of each row with the given name; this query does not limit the result
            ' to one row.
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand("SELECT ID FROM Equipment WHERE (Name = ?)", Me.Connection)
            Me._commandCollection(4).Parameters.Add("Name", Global.System.Data.OleDb.OleDbType.VarChar)
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand("DELETE FROM Equipment WHERE (ID = ?)", Me.Connection)
            Me._commandCollection(5).Parameters.Add("ID", Global.System.Data.OleDb.OleDbType.[Integer])
            ' COUNT(*) yields 0 rather than NULL when no row matches.
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand("SELECT COUNT(*) FROM Equipment WHERE (Enabled = ?)", Me.Connection)
            Me._commandCollection(6).Parameters.Add("Enabled", Global.System.Data.OleDb.OleDbType.[Boolean])
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function FillBy(ByVal command As Global.System.Data.OleDb.OleDbCommand) As datasetEquipment.EquipmentDataTable
            ' The shared adapter keeps pointing at this command after the call returns, and the
            ' next read replaces it.
            Me.Adapter.SelectCommand = command
            ' A new table is created on every call, so rows from earlier reads are never merged
            ' with new ones.
            Dim dataTable As datasetEquipment.EquipmentDataTable = New datasetEquipment.EquipmentDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As datasetEquipment.EquipmentDataTable
            ' There is no ORDER BY, so the order of the rows is left to the database.
            Return Me.FillBy(Me.CommandCollection(0))
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Function GetDataByID(ByVal ID As Integer) As datasetEquipment.EquipmentDataTable
            ' The value is placed on the shared command before FillBy hands that command to the
            ' adapter.
            Me.CommandCollection(1).Parameters(0).Value = ID
            Return Me.FillBy(Me.CommandCollection(1))
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Function GetDataByEnabled(ByVal Enabled As Boolean) As datasetEquipment.EquipmentDataTable
            ' Passing False returns the disabled equipment; both values use the same command, and
            ' each call resets its one parameter.
            Me.CommandCollection(2).Parameters(0).Value = Enabled
            Return Me.FillBy(Me.CommandCollection(2))
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As datasetEquipment.EquipmentDataTable) As Integer
            ' Walks the table's rows by RowState: Added rows go to InsertCommand, Modified rows to
            ' UpdateCommand and Deleted rows to DeleteCommand. It returns the number of rows
            ' affected.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overridable Function InsertQuery(ByVal DateTime As Global.System.Nullable(Of Date), ByVal Name As String, ByVal Model As String, ByVal NPR As String, ByVal ProcessName As String, ByVal ProcessID As Global.System.Nullable(Of Integer), ByVal Enabled As Boolean, ByVal UpdateFlag As Boolean) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(3)
            Dim values() As Object = New Object() {DateTime, Name, Model, NPR, ProcessName, ProcessID, Enabled, UpdateFlag}
            For i As Integer = 0 To values.Length - 1
                ' OleDb does not send Nothing as a database NULL, so it is replaced by
                ' DBNull.Value.
                If (values(i) Is Nothing) Then
                    command.Parameters(i).Value = Global.System.DBNull.Value
                Else
                    command.Parameters(i).Value = values(i)
                End If
            Next
            ' The insert runs straight against the database, so any EquipmentDataTable already
            ' loaded does not contain the new row until it is read again.
            Return AdapterExecuteNonQuery(command)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function ScalarQueryName(ByVal Name As String) As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(4)
            ' A Nothing name becomes DBNull, and because Name = NULL is never true in SQL, no ID
            ' matches in that case.
            If (Name Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = Name
            End If
            Return AdapterExecuteScalar(command)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overridable Function DeleteQueryID(ByVal ID As Integer) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(5)
            ' Deletes by key directly in the database; rows already loaded into a DataTable stay
            ' there until they are reloaded.
            command.Parameters(0).Value = ID
            Return AdapterExecuteNonQuery(command)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function ScalarQueryEnabled(ByVal Enabled As Boolean) As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(6)
            ' The count covers the rows whose Enabled equals the argument, so the enabled and
            ' disabled totals need two calls.
            command.Parameters(0).Value = Enabled
            Return AdapterExecuteScalar(command)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class EquipmentMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Used only for reads: each Get method sets its SelectCommand, and no insert, update or
        ''' delete commands are ever added.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until it is first read through Connection or replaced through the
        ''' Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Two commands: index 0 reads every row and index 1 filters by NPR.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    ' Unlike EquipmentTableAdapter, this adapter is created bare, with no commands
                    ' of its own; its SelectCommand is always taken from the collection.
                    Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A new OleDbConnection has an empty ConnectionString, so reads fail until a
                ' configured connection is assigned through the setter.
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Only the collection needs repointing, since the adapter holds no commands except
                ' the one it borrows from it.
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
                ' Built once, so the NPR value set by one call remains on command 1 until the next
                ' call overwrites it.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            ' Both commands use this column list, so they fill the same EquipmentMasterDataTable
            ' shape.
            Const sSelect As String = "SELECT ID, Model, Process, NPR, Vol1, Vol2, Vol3, Vol4 FROM EquipmentMaster"
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand(sSelect, Me.Connection)
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand(sSelect & " WHERE (NPR = ?)", Me.Connection)
            Me._commandCollection(1).Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As datasetEquipment.EquipmentMasterDataTable
            ' After the call, the adapter stays pointed at command 0 until another Get method
            ' replaces it.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As datasetEquipment.EquipmentMasterDataTable = New datasetEquipment.EquipmentMasterDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Function GetDataByNPR(ByVal NPR As String) As datasetEquipment.EquipmentMasterDataTable
            ' Setting the command before its value is fine here, because it is the same object
            ' that Fill runs.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' Nothing becomes DBNull, and since NPR = NULL is never true in SQL, the returned
            ' table is then empty.
            If (NPR Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = NPR
            End If
            Dim dataTable As datasetEquipment.EquipmentMasterDataTable = New datasetEquipment.EquipmentMasterDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
