Option Strict Off
Option Explicit On

Namespace dsEquipmentTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class EquipmentMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Declared WithEvents so that a Handles clause can attach to adapter events such as
        ''' RowUpdated. It stays Nothing until the Adapter property first reads it.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Every command the adapter builds uses this one connection object. It stays Nothing until
        ''' Connection is first read, unless a caller assigns it through the Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' The adapter and all its commands are built on first access. Creating the component
        ''' therefore reads no settings, and nothing is prepared until GetData or Update runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter builds a connection from settings on demand, and the setter accepts an
        ''' existing one instead. Each command captures the connection object when InitAdapter runs,
        ''' so assigning a new connection after the first GetData or Update does not redirect those
        ''' commands.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' OleDb binds each ? placeholder by position, not by name. The order of the
            ' Parameters.Add calls must therefore match the order of the ? marks in the SQL text,
            ' and the parameter names serve only as labels.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT ID, Model, Process, NPR, Vol1, Vol2, Vol3, Vol4 FROM EquipmentMaster", Me.Connection)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand("DELETE FROM EquipmentMaster WHERE (ID = ?)", Me.Connection)
            ' SourceVersion Original makes the DELETE match on the ID as it was loaded. A row
            ' whose ID was edited in memory still removes the database row it came from. A size of
            ' 0 leaves the length to the provider.
            Me._adapter.DeleteCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
            ' Only Model, Process and NPR are written, and ID is left to the database. Vol1
            ' through Vol4 are read by the SELECT but never sent back by this command.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO EquipmentMaster (Model, Process, NPR) VALUES (?, ?, ?)", Me.Connection)
            Me._adapter.InsertCommand.Parameters.Add("Model", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Model")
            Me._adapter.InsertCommand.Parameters.Add("Process", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Process")
            Me._adapter.InsertCommand.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar, 0, "NPR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            ' The connection is only configured here, not opened. Fill and Update open a closed
            ' connection themselves and close it again when they finish.
            Me._connection.ConnectionString = Global.QCSettings.My.MySettings.Default.QmMaster220ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsEquipment.EquipmentMasterDataTable
            ' Each call returns a new table, so rows never pile up from earlier loads. An empty
            ' source table gives an empty table, not Nothing.
            Dim dataTable As dsEquipment.EquipmentMasterDataTable = New dsEquipment.EquipmentMasterDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsEquipment.EquipmentMasterDataTable) As Integer
            ' Rows are handled by their RowState: Added rows run InsertCommand and Deleted rows
            ' run DeleteCommand. The return value is the total number of rows affected, and each
            ' row's changes are accepted once it succeeds. A table straight from GetData has no
            ' changes, so it sends nothing and returns 0.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ProcessTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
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
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' The brackets keep the column name DateTime from being read as the SQL type keyword.
            ' The same bracketing is repeated in the INSERT.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT ID, [DateTime], ProcessName, NPR, Description FROM Process", Me.Connection)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand("DELETE FROM Process WHERE (ID = ?)", Me.Connection)
            ' Matching on the original ID means an edited key still finds the stored row.
            Me._adapter.DeleteCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO Process ([DateTime], ProcessName, NPR, Description) VALUES (?, ?, ?, ?)", Me.Connection)
            Me._adapter.InsertCommand.Parameters.Add("DateTime", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateTime")
            Me._adapter.InsertCommand.Parameters.Add("ProcessName", Global.System.Data.OleDb.OleDbType.VarChar, 0, "ProcessName")
            Me._adapter.InsertCommand.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar, 0, "NPR")
            Me._adapter.InsertCommand.Parameters.Add("Description", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Description")
            ' The four ? marks map in order to ProcessName, NPR, Description and then the ID in
            ' the WHERE clause, and the parameters below follow that order. DateTime is written
            ' only on insert, so a changed DateTime on an existing row is not saved.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE Process SET ProcessName = ?, NPR = ?, Description = ? WHERE (ID = ?)", Me.Connection)
            Me._adapter.UpdateCommand.Parameters.Add("ProcessName", Global.System.Data.OleDb.OleDbType.VarChar, 0, "ProcessName")
            Me._adapter.UpdateCommand.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar, 0, "NPR")
            Me._adapter.UpdateCommand.Parameters.Add("Description", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Description")
            ' This uses the Original version for the same reason as the delete command: the WHERE
            ' clause must find the row as loaded.
            Me._adapter.UpdateCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.QCSettings.My.MySettings.Default.QmMaster220ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsEquipment.ProcessDataTable
            Dim dataTable As dsEquipment.ProcessDataTable = New dsEquipment.ProcessDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsEquipment.ProcessDataTable) As Integer
            ' Modified rows also run UpdateCommand here. For example, a table with one added, one
            ' edited and one deleted row sends three commands and returns 3 if each command
            ' affects one row.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
End Namespace
