Option Strict Off
Option Explicit On

Namespace dsInputsTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ControlStripsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Connection creates this lazily without a connection string, so a caller sets
        ''' Connection.ConnectionString first, as CSTypes.VariantName does for
        ''' ControlStripVariantsTableAdapter.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' A connection assigned through the setter replaces the lazily created one. Each query
        ''' builds its command from Me.Connection at call time, so the latest assignment applies to
        ''' the next call.
        ''' </summary>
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
        ''' Builds the shared column list and appends the caller's WHERE text, which must contain
        ''' exactly one ? for the Index parameter bound below. The fragment is concatenated into the
        ''' SQL, and both callers here pass fixed text.
        ''' </summary>
        Private Function SelectByIndex(ByVal sWhere As String, ByVal Index As Integer) As dsInputs.ControlStripsDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT ID, [Index], Manufacturer, NPR, Name, Description, Reference, Aim, ReverseOffsets, Hidden, Densitometer, Instructions FROM ControlStrips WHERE " & sWhere, Me.Connection)
            ' Size 0 lets the provider size this integer parameter, and its value fills the single
            ' ? in the WHERE fragment.
            command.Parameters.Add("Index", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Index").Value = Index
            Dim dataTable As dsInputs.ControlStripsDataTable = New dsInputs.ControlStripsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function

        Public Overridable Function GetData(ByVal Index As Integer) As dsInputs.ControlStripsDataTable
            ' Matches the strip Index and also requires Hidden = False, so asking for a hidden
            ' strip yields an empty table.
            Return Me.SelectByIndex("([Index] = ?) AND (Hidden = False)", Index)
        End Function

        Public Overridable Function GetDatanotHidden(ByVal Index As Integer) As dsInputs.ControlStripsDataTable
            ' Matches on Index alone, so the row comes back whether or not Hidden is set. This
            ' query, not GetData, is the one that also returns hidden strips.
            Return Me.SelectByIndex("([Index] = ?)", Index)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ProcessInputsTableAdapter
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
        ''' Returns the input steps of one strip ordered by Step. Step itself is not among the
        ''' selected columns, so callers get the order but not the step numbers, while DisplayOrder
        ''' is returned as a column.
        ''' </summary>
        Public Overridable Function GetDatabyCSID(ByVal ControlStripID As Integer) As dsInputs.ProcessInputsDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Density, Red, Green, Blue, StepName, DisplayOrder FROM ProcessInputs WHERE (ControlStripID = ?) ORDER BY Step", Me.Connection)
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            Dim dataTable As dsInputs.ProcessInputsDataTable = New dsInputs.ProcessInputsDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                ' Fill opens the shared connection only for its own duration if it was closed, and
                ' leaves an already open connection open.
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
        ''' Works like ProcessInputsTableAdapter.GetDatabyCSID but reads ProcessResults and returns
        ''' Parameter instead of StepName. Rows are again ordered by Step, which is not selected.
        ''' </summary>
        Public Overridable Function GetDatabyCSID(ByVal ControlStripID As Integer) As dsInputs.ProcessResultsDataTable
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Density, Red, Green, Blue, Parameter, DisplayOrder FROM ProcessResults WHERE (ControlStripID = ?) ORDER BY Step", Me.Connection)
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            Dim dataTable As dsInputs.ProcessResultsDataTable = New dsInputs.ProcessResultsDataTable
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
    Partial Public Class ProcessLimitsTableAdapter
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

        Public Overridable Function GetDatabyCSID(ByVal ControlStripID As Integer) As dsInputs.ProcessLimitsDataTable
            ' Fill matches result columns to table columns by name, so the alias processStep
            ' decides which column of ProcessLimitsDataTable receives the step number.
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT UControl, UAction, LAction, LControl, SPREADLimit, Step AS processStep FROM ProcessLimits WHERE (ControlStripID = ?) ORDER BY Step", Me.Connection)
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            Dim dataTable As dsInputs.ProcessLimitsDataTable = New dsInputs.ProcessLimitsDataTable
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
    Partial Public Class ControlStripVariantsTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    ' CSTypes.VariantName sets ConnectionString on the connection created here
                    ' right after it creates the adapter.
                    Me._connection = New Global.System.Data.OleDb.OleDbConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the Name of the variant whose Index matches, or Nothing when no row matches or
        ''' the Name is null.
        ''' </summary>
        Public Overridable Function ScalarQueryNamebyIndex(ByVal Index As Integer) As String
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Name FROM ControlStripVariants WHERE ([Index] = ?)", Me.Connection)
            command.Parameters.Add("Index", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Index").Value = Index
            ' The state is captured before any Open so that the Finally block can restore it. A
            ' closed connection is opened, queried and closed again, even if ExecuteScalar throws.
            ' A connection the caller had already opened is queried and left open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' Tests the Open bit with And rather than equality, since ConnectionState is a flags
            ' value.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try
                ' ExecuteScalar returns the first column of the first row and ignores any further
                ' rows, so duplicate Index values yield whichever Name the database returns first.
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' Nothing means the query returned no row, and DBNull means the Name was null. Both
            ' map to Nothing, so the String cast below never sees DBNull.
            If ((returnValue Is Nothing) OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue, String)
            End If
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ProcessResultsStepLookupTableAdapter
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

        Public Overridable Function GetData(ByVal ControlStripID As Integer) As dsInputs.ProcessResultsStepLookupDataTable
            ' Unlike the other ProcessResults queries, this one has no ORDER BY, so callers cannot
            ' rely on row order. Each row pairs a Step with its DisplayOrder.
            Dim command As New Global.System.Data.OleDb.OleDbCommand("SELECT Step, DisplayOrder FROM ProcessResults WHERE (ControlStripID = ?)", Me.Connection)
            command.Parameters.Add("ControlStripID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ControlStripID").Value = ControlStripID
            Dim dataTable As dsInputs.ProcessResultsStepLookupDataTable = New dsInputs.ProcessResultsStepLookupDataTable
            Using adapter As New Global.System.Data.OleDb.OleDbDataAdapter(command)
                adapter.Fill(dataTable)
            End Using
            Return dataTable
        End Function
    End Class
End Namespace
