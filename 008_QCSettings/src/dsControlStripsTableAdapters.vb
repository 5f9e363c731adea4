Option Strict Off
Option Explicit On

Namespace dsControlStripsTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ControlStripsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' The Adapter property builds this on first use, and all its commands keep the connection
        ''' that Connection returned at that moment. It is declared WithEvents, so methods with
        ''' Handles clauses can receive its RowUpdating and RowUpdated events.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Backing field for Connection. It stays Nothing until Connection is first read or
        ''' assigned.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first GetData or Update call runs InitAdapter, which reads Connection and so
                ' may also create the connection. Later calls reuse the same adapter and commands.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' InitConnection supplies the connection string from the application settings only
                ' when no connection has been assigned. An assigned connection is used as given.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Assigning a connection after the adapter exists does not reach the commands
                ' already built, because InitAdapter passed the reference into each command. To
                ' take effect, it must be set before the first GetData or Update.
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' The select includes Densitometer, but the insert and update statements below leave
            ' it out. Edits to that column in a filled table are therefore not written back, and
            ' inserts send no value for it.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT ID, [Index], Manufacturer, NPR, Name, Description, Reference, Aim, ReverseOffsets, Hidden, Densitometer, Instructions FROM ControlStrips", Me.Connection)
            ' ID is not in the insert's column list, so no ID value is sent from the row. The ten
            ' ? marks are bound by position, which is why the Parameters.Add calls follow the
            ' column list exactly.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO ControlStrips ([Index], Manufacturer, NPR, Name, Description, Reference, Aim, ReverseOffsets, Hidden, Instructions) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            ' Each parameter names a source column, so for every row being saved Update copies
            ' that column's current value into the parameter. Size 0 lets the provider take the
            ' size from the value.
            Me._adapter.InsertCommand.Parameters.Add("Index", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Index")
            Me._adapter.InsertCommand.Parameters.Add("Manufacturer", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Manufacturer")
            Me._adapter.InsertCommand.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar, 0, "NPR")
            Me._adapter.InsertCommand.Parameters.Add("Name", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Name")
            Me._adapter.InsertCommand.Parameters.Add("Description", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Description")
            Me._adapter.InsertCommand.Parameters.Add("Reference", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Reference")
            Me._adapter.InsertCommand.Parameters.Add("Aim", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Aim")
            Me._adapter.InsertCommand.Parameters.Add("ReverseOffsets", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "ReverseOffsets")
            Me._adapter.InsertCommand.Parameters.Add("Hidden", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Hidden")
            Me._adapter.InsertCommand.Parameters.Add("Instructions", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Instructions")
            ' Every editable column is rewritten for each modified row, even columns that did not
            ' change, and the stored row is matched on ID alone.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE ControlStrips SET [Index] = ?, Manufacturer = ?, NPR = ?, Name = ?, Description = ?, Reference = ?, Aim = ?, ReverseOffsets = ?, Hidden = ?, Instructions = ? WHERE (ID = ?)", Me.Connection)
            Me._adapter.UpdateCommand.Parameters.Add("Index", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Index")
            Me._adapter.UpdateCommand.Parameters.Add("Manufacturer", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Manufacturer")
            Me._adapter.UpdateCommand.Parameters.Add("NPR", Global.System.Data.OleDb.OleDbType.VarChar, 0, "NPR")
            Me._adapter.UpdateCommand.Parameters.Add("Name", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Name")
            Me._adapter.UpdateCommand.Parameters.Add("Description", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Description")
            Me._adapter.UpdateCommand.Parameters.Add("Reference", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Reference")
            Me._adapter.UpdateCommand.Parameters.Add("Aim", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Aim")
            Me._adapter.UpdateCommand.Parameters.Add("ReverseOffsets", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "ReverseOffsets")
            Me._adapter.UpdateCommand.Parameters.Add("Hidden", Global.System.Data.OleDb.OleDbType.[Boolean], 0, "Hidden")
            Me._adapter.UpdateCommand.Parameters.Add("Instructions", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Instructions")
            ' Original_ID reads the Original version of ID, the value the row had when it was
            ' filled or last accepted. For example, a row loaded with ID 7 whose ID is later
            ' edited to 9 in memory still updates the record with ID 7.
            Me._adapter.UpdateCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            ' The connection string comes from the QmMaster220ConnectionString application
            ' setting. The connection is created closed and is opened by Fill or Update only while
            ' they run.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.QCSettings.My.MySettings.Default.QmMaster220ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsControlStrips.ControlStripsDataTable
            ' Loads every row of ControlStrips, hidden ones included, since the select has no
            ' WHERE clause. The table starts empty on each call.
            Dim dataTable As dsControlStrips.ControlStripsDataTable = New dsControlStrips.ControlStripsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsControlStrips.ControlStripsDataTable) As Integer
            ' Added rows run InsertCommand, Modified rows run UpdateCommand, unchanged rows are
            ' skipped, and the result is the number of rows affected. No DeleteCommand is set, so
            ' a table containing Deleted rows makes Update throw. Rows that save successfully are
            ' accepted, so a second Update with no further edits sends nothing.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ControlStripVariantsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Like the other adapters in this namespace, it is built once by InitAdapter and kept for
        ''' the life of the component.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' First access builds the adapter, after which GetData and Update share its
                ' commands.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' If a caller assigned no connection, InitConnection supplies one from the same
                ' application setting as the other adapters in this file.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only select, insert and update commands are configured, so this adapter can read, add
        ''' and edit variants but cannot delete them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' The variant table is read whole with no ORDER BY, so rows come back in whatever
            ' order the database returns. Sort is loaded as an ordinary column and is not used for
            ' ordering here.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT ID, ControlStripID, [Index], Name, Sort FROM ControlStripVariants", Me.Connection)
            ' The four ? marks take ControlStripID, Index, Name and Sort in that order, and ID is
            ' left out of the insert.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO ControlStripVariants (ControlStripID, [Index], Name, Sort) VALUES (?, ?, ?, ?)", Me.Connection)
            Me._adapter.InsertCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.InsertCommand.Parameters.Add("Index", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Index")
            Me._adapter.InsertCommand.Parameters.Add("Name", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Name")
            Me._adapter.InsertCommand.Parameters.Add("Sort", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Sort")
            ' Matches on ID alone and rewrites all four columns, so changing ControlStripID in a
            ' row moves that variant to another strip when the row is saved.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE ControlStripVariants SET ControlStripID = ?, [Index] = ?, Name = ?, Sort = ? WHERE (ID = ?)", Me.Connection)
            Me._adapter.UpdateCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.UpdateCommand.Parameters.Add("Index", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Index")
            Me._adapter.UpdateCommand.Parameters.Add("Name", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Name")
            Me._adapter.UpdateCommand.Parameters.Add("Sort", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Sort")
            ' Bound to the Original version of ID, so the update targets the row as it was loaded.
            Me._adapter.UpdateCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.QCSettings.My.MySettings.Default.QmMaster220ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsControlStrips.ControlStripVariantsDataTable
            Dim dataTable As dsControlStrips.ControlStripVariantsDataTable = New dsControlStrips.ControlStripVariantsDataTable
            ' Returns every variant of every strip, with no filtering by strip.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsControlStrips.ControlStripVariantsDataTable) As Integer
            ' Only Added and Modified rows are written. The count returned is the number of rows
            ' affected, so 0 means the table had no pending inserts or edits.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ProcessInputsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first GetData or Update builds the adapter, and the connection is resolved
                ' at that point too.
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
        
        ''' <summary>
        ''' Sets up select, insert and update commands for the step inputs, with no delete command.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' Step is bracketed in the SQL, as in every statement here. Density, Red, Green and
            ' Blue are read as stored and written back as VarChar parameters.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT ID, ControlStripID, [Step], StepName, Density, Red, Green, Blue, DisplayOrder FROM ProcessInputs", Me.Connection)
            ' The eight ? marks take ControlStripID, Step, StepName, Density, Red, Green, Blue and
            ' DisplayOrder in that order, matching the Parameters.Add sequence that follows.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO ProcessInputs (ControlStripID, [Step], StepName, Density, Red, Green, Blue, DisplayOrder) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me._adapter.InsertCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            ' Step and DisplayOrder are bound as SmallInt, so their values must fit a 16-bit
            ' signed integer, from -32768 to 32767.
            Me._adapter.InsertCommand.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
            Me._adapter.InsertCommand.Parameters.Add("StepName", Global.System.Data.OleDb.OleDbType.VarChar, 0, "StepName")
            Me._adapter.InsertCommand.Parameters.Add("Density", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Density")
            Me._adapter.InsertCommand.Parameters.Add("Red", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Red")
            Me._adapter.InsertCommand.Parameters.Add("Green", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Green")
            Me._adapter.InsertCommand.Parameters.Add("Blue", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Blue")
            Me._adapter.InsertCommand.Parameters.Add("DisplayOrder", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "DisplayOrder")
            ' Updates match on ID only. ControlStripID and Step are both writable, so saving an
            ' edited row can move it to another strip or step.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE ProcessInputs SET ControlStripID = ?, [Step] = ?, StepName = ?, Density = ?, Red = ?, Green = ?, Blue = ?, DisplayOrder = ? WHERE (ID = ?)", Me.Connection)
            Me._adapter.UpdateCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.UpdateCommand.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
            Me._adapter.UpdateCommand.Parameters.Add("StepName", Global.System.Data.OleDb.OleDbType.VarChar, 0, "StepName")
            Me._adapter.UpdateCommand.Parameters.Add("Density", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Density")
            Me._adapter.UpdateCommand.Parameters.Add("Red", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Red")
            Me._adapter.UpdateCommand.Parameters.Add("Green", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Green")
            Me._adapter.UpdateCommand.Parameters.Add("Blue", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Blue")
            Me._adapter.UpdateCommand.Parameters.Add("DisplayOrder", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "DisplayOrder")
            ' Original_ID is the last of the nine parameters, matching the ? in WHERE (ID = ?).
            Me._adapter.UpdateCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.QCSettings.My.MySettings.Default.QmMaster220ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsControlStrips.ProcessInputsDataTable
            Dim dataTable As dsControlStrips.ProcessInputsDataTable = New dsControlStrips.ProcessInputsDataTable
            ' Fills the whole ProcessInputs table for all strips, with no ORDER BY, so rows follow
            ' whatever order the database returns.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsControlStrips.ProcessInputsDataTable) As Integer
            ' Saves added and modified rows. Rows marked Deleted cause an error because no delete
            ' command is configured.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ProcessResultsTableAdapter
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
                ' Each adapter in this file creates its own connection object, all from the same
                ' setting, so opening or closing one does not affect the others.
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
            ' Has the same shape as ProcessInputs, with Parameter in place of StepName. The select
            ' returns all strips' results with no filter or ordering.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT ID, ControlStripID, Parameter, [Step], Density, Red, Green, Blue, DisplayOrder FROM ProcessResults", Me.Connection)
            ' Parameter is the second ? here and the second Parameters.Add call below, so the
            ' positional binding lines up.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO ProcessResults (ControlStripID, Parameter, [Step], Density, Red, Green, Blue, DisplayOrder) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me._adapter.InsertCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.InsertCommand.Parameters.Add("Parameter", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Parameter")
            Me._adapter.InsertCommand.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
            Me._adapter.InsertCommand.Parameters.Add("Density", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Density")
            Me._adapter.InsertCommand.Parameters.Add("Red", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Red")
            Me._adapter.InsertCommand.Parameters.Add("Green", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Green")
            Me._adapter.InsertCommand.Parameters.Add("Blue", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Blue")
            Me._adapter.InsertCommand.Parameters.Add("DisplayOrder", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "DisplayOrder")
            ' In the SET list Parameter again comes second and ID comes last, matching the order
            ' of the nine Parameters.Add calls below.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE ProcessResults SET ControlStripID = ?, Parameter = ?, [Step] = ?, Density = ?, Red = ?, Green = ?, Blue = ?, DisplayOrder = ? WHERE (ID = ?)", Me.Connection)
            Me._adapter.UpdateCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.UpdateCommand.Parameters.Add("Parameter", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Parameter")
            Me._adapter.UpdateCommand.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
            Me._adapter.UpdateCommand.Parameters.Add("Density", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Density")
            Me._adapter.UpdateCommand.Parameters.Add("Red", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Red")
            Me._adapter.UpdateCommand.Parameters.Add("Green", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Green")
            Me._adapter.UpdateCommand.Parameters.Add("Blue", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Blue")
            Me._adapter.UpdateCommand.Parameters.Add("DisplayOrder", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "DisplayOrder")
            ' Without SourceVersion Original, a changed ID in memory would make the WHERE clause
            ' miss the stored row. With it, the update finds the row by the ID it was loaded with.
            Me._adapter.UpdateCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.QCSettings.My.MySettings.Default.QmMaster220ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsControlStrips.ProcessResultsDataTable
            Dim dataTable As dsControlStrips.ProcessResultsDataTable = New dsControlStrips.ProcessResultsDataTable
            ' Each call returns a new table whose rows are Unchanged until edited, so passing it
            ' straight to Update writes nothing.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsControlStrips.ProcessResultsDataTable) As Integer
            ' Returns the number of rows written. If a modified row's ID no longer exists in the
            ' database, its update affects zero rows, which the adapter reports as a concurrency
            ' exception.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ProcessLimitsTableAdapter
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
        
        ''' <summary>
        ''' Sets up select, insert and update commands for the limits, with no delete command.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' Reads all limits for all strips, including the five limit columns that the
            ' statements below write as SmallInt values.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT ID, ControlStripID, [Step], UControl, UAction, LAction, LControl, SPREADLimit FROM ProcessLimits", Me.Connection)
            ' The seven ? marks are bound by position, in the order of the seven Parameters.Add
            ' calls that follow, and ID is not supplied.
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand("INSERT INTO ProcessLimits (ControlStripID, [Step], UControl, UAction, LAction, LControl, SPREADLimit) VALUES (?, ?, ?, ?, ?, ?, ?)", Me.Connection)
            Me._adapter.InsertCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.InsertCommand.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
            ' All five limit values are SmallInt, so each must be a whole number from -32768 to
            ' 32767. A value outside that range fails when Update binds it.
            Me._adapter.InsertCommand.Parameters.Add("UControl", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "UControl")
            Me._adapter.InsertCommand.Parameters.Add("UAction", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "UAction")
            Me._adapter.InsertCommand.Parameters.Add("LAction", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "LAction")
            Me._adapter.InsertCommand.Parameters.Add("LControl", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "LControl")
            Me._adapter.InsertCommand.Parameters.Add("SPREADLimit", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "SPREADLimit")
            ' ID is matched on its Original version, so the edit targets the row as loaded. All
            ' other columns, including ControlStripID and Step, are overwritten.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE ProcessLimits SET ControlStripID = ?, [Step] = ?, UControl = ?, UAction = ?, LAction = ?, LControl = ?, SPREADLimit = ? WHERE (ID = ?)", Me.Connection)
            Me._adapter.UpdateCommand.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID")
            Me._adapter.UpdateCommand.Parameters.Add("Step", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "Step")
            Me._adapter.UpdateCommand.Parameters.Add("UControl", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "UControl")
            Me._adapter.UpdateCommand.Parameters.Add("UAction", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "UAction")
            Me._adapter.UpdateCommand.Parameters.Add("LAction", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "LAction")
            Me._adapter.UpdateCommand.Parameters.Add("LControl", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "LControl")
            Me._adapter.UpdateCommand.Parameters.Add("SPREADLimit", Global.System.Data.OleDb.OleDbType.SmallInt, 0, "SPREADLimit")
            Me._adapter.UpdateCommand.Parameters.Add("Original_ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            ' Uses the same settings key as the other adapters in this file, so unless a
            ' connection is assigned, all five read and write the same database.
            Me._connection.ConnectionString = Global.QCSettings.My.MySettings.Default.QmMaster220ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData() As dsControlStrips.ProcessLimitsDataTable
            Dim dataTable As dsControlStrips.ProcessLimitsDataTable = New dsControlStrips.ProcessLimitsDataTable
            ' Returns all limit rows. Filtering by strip and aliasing Step happen in the dsInputs
            ' ProcessLimits query, not here.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As dsControlStrips.ProcessLimitsDataTable) As Integer
            ' Writes pending inserts and edits in one pass. As with the other Update methods in
            ' this file, rows marked Deleted cannot be saved.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
End Namespace
