Option Strict Off
Option Explicit On

Namespace datasetResultsTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ResultsSourceCommentsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first use with a SelectCommand by id and an UpdateCommand, and no insert or
        ''' delete commands.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until it is first read through Connection or replaced through the
        ''' Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first use builds both commands against the current Connection, so a
                ' connection assigned beforehand needs no repointing.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A new OleDbConnection has an empty ConnectionString, so queries fail until a
                ' configured connection is assigned through the setter.
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Both commands keep the connection they were created with, so both must be moved
                ' once the adapter exists.
                If (Not (Me._adapter) Is Nothing) Then
                    Me._adapter.SelectCommand.Connection = value
                    Me._adapter.UpdateCommand.Connection = value
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            ' Reads only the five columns that UpdateCommand writes back, so a row filled here
            ' carries exactly the values Update needs.
            Me._adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand("SELECT id, DateSent, Diagnostic, Comment, DateEntered FROM ResultsSource WHERE (id = ?)", Me.Connection)
            Me._adapter.SelectCommand.Parameters.Add("id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id")
            ' OleDb binds by position, so the four SET parameters below must follow the order
            ' DateSent, Diagnostic, Comment, DateEntered, with the key last.
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand("UPDATE ResultsSource SET DateSent = ?, Diagnostic = ?, Comment = ?, DateEntered = ? WHERE (id = ?)", Me.Connection)
            Me._adapter.UpdateCommand.Parameters.Add("DateSent", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateSent")
            Me._adapter.UpdateCommand.Parameters.Add("Diagnostic", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Diagnostic")
            Me._adapter.UpdateCommand.Parameters.Add("Comment", Global.System.Data.OleDb.OleDbType.VarChar, 0, "Comment")
            Me._adapter.UpdateCommand.Parameters.Add("DateEntered", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateEntered")
            ' The Original version finds the row by the id it was loaded with, even if that id was
            ' changed in memory.
            Me._adapter.UpdateCommand.Parameters.Add("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, "id").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Function GetData(ByVal id As Integer) As datasetResults.ResultsSourceCommentsDataTable
            ' Each call overwrites the id left on the shared command; when no row has that id, an
            ' empty table is returned.
            Me.Adapter.SelectCommand.Parameters(0).Value = id
            Dim dataTable As datasetResults.ResultsSourceCommentsDataTable = New datasetResults.ResultsSourceCommentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function Update(ByVal dataTable As datasetResults.ResultsSourceCommentsDataTable) As Integer
            ' Only Modified rows have a command to run; a table holding Added or Deleted rows
            ' makes the DataAdapter throw, because no InsertCommand or DeleteCommand exists.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Partial Public Class ResultsSourceTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Used only to fill tables; GetDataByID sets its SelectCommand from the collection.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until it is first read through Connection or replaced through the
        ''' Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Two commands: index 0 reads one full row by id and index 1 counts the results of one
        ''' piece of equipment.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    ' Created with no commands; its SelectCommand is borrowed from the collection
                    ' on each read.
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
                ' Only the collection needs repointing, because the adapter's SelectCommand is
                ' always one of its members.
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
                ' Built once, so parameter values stay on the commands between calls.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            ' Reads every column of ResultsSource for a single id, unlike
            ' ResultsSourceCommentsTableAdapter, which reads five.
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand("SELECT id, EquipmentID, AimsSourceID, [DateTime], Comment, Status, Score, DateEntered, DateSent, Hidden, Diagnostic FROM ResultsSource WHERE (id = ?)", Me.Connection)
            Me._commandCollection(0).Parameters.Add("id", Global.System.Data.OleDb.OleDbType.[Integer])
            ' COUNT(*) yields 0 rather than NULL when nothing matches; for example, equipment with
            ' no results gives 0.
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand("SELECT COUNT(*) FROM ResultsSource WHERE (EquipmentID = ?)", Me.Connection)
            Me._commandCollection(1).Parameters.Add("EquipmentID", Global.System.Data.OleDb.OleDbType.[Integer])
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Function GetDataByID(ByVal id As Integer) As datasetResults.ResultsSourceDataTable
            ' The command is taken from the collection on each call, and the adapter keeps
            ' pointing at it afterwards.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = id
            ' A new table on every call means earlier reads are never merged in; an id with no row
            ' gives an empty table.
            Dim dataTable As datasetResults.ResultsSourceDataTable = New datasetResults.ResultsSourceDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function ScalarQueryCountByEqID(ByVal EquipmentID As Integer) As Global.System.Nullable(Of Integer)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            ' Only the equipment id filters this count, so it takes in every result row of that
            ' equipment.
            command.Parameters(0).Value = EquipmentID
            Return AdapterExecuteScalar(command)
        End Function
    End Class
End Namespace
