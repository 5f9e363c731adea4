' Holds one control-strip reading for a piece of equipment: the measured step inputs, the
' calculated values, and each channel's deviation from its aim target, plus a score and a status.
' Property setters chain lookups. Setting equipmentID loads the equipment and process names,
' setting aimsSourceID loads the aim, adjustment and variant, and setting resultsSourceID reloads
' a whole saved reading through getResults. CalculateResults has the inherited CalcResult work on
' Inputs and Calculations, then compares each channel with the aim targets to fill Results, score
' and status. DataSave writes the ResultsSource header first and takes its new identity, then
' writes the Results and Calculations child rows under that identity.
Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports System.Math
Imports QCControlStrips.ControlStrips
Imports QCAims.QCAims
''' <summary>
''' The channel columns (Density, Red, Green, Blue), the step counts and the step names all come
''' from inherited CSSpecs members. The base is built with the control strip id, so Inputs,
''' Calculations and Results take their shape from that strip.
''' </summary>
Public Class dataInput1 : Inherits CSSpecs
#Region "global variables"
    Private myConnection As OleDbConnection
    Private cmdGetIdentityMonitorResults As OleDbCommand
    ''' <summary>
    ''' Built in each constructor from the database file name. OpenEquipment reads this string, so
    ''' it must be assigned before equipmentID is set.
    ''' </summary>
    Private myConnString As String
    Private _controlStripID As Integer
    Private _equipmentID As Integer
    ''' <summary>
    ''' Set by CalculateScoreStatus: 0 when every checked channel is inside its limits, otherwise
    ''' the highest level (1 or 2) that CheckLimit returned, or 99 once a targeted channel's step
    ''' has no limits at all.
    ''' </summary>
    Private _status As Int16
    ''' <summary>
    ''' Sum of the absolute deviations of every channel whose step has limits, rebuilt from zero on
    ''' each CalculateScoreStatus run.
    ''' </summary>
    Private _score As Int16
    Private _resultsSourceID As Integer
    ''' <summary>
    ''' Filled from StepAims whenever aimsSourceID is set.
    ''' </summary>
    Public aim As String
    Private _variantID As Integer
    Private _comment As String
    Private _datetime As Date
    ''' <summary>
    ''' Lazily built by the Inputs getter on first read and replaced by a copy when Inputs is
    ''' assigned; the same pattern applies to the two tables below.
    ''' </summary>
    Private _inputTable As DataTable
    Private _calculationTable As DataTable
    Private _resultsTable As DataTable
    Private _AdjustmentID As Int32
    Private _AdjustmentName As String
    Private _equipment As String
    Private _process As String
    Private _aimsSourceID As Int32
#End Region
#Region "public functions"
#Region "methods"

    ''' <summary>
    ''' Starts a new reading for one equipment item. Setting equipmentID immediately runs
    ''' OpenEquipment, which depends on myConnString being assigned on the line above.
    ''' </summary>
    Public Sub New(ByVal fileName As String, ByVal iEqid As Integer, ByVal csid As Int32)
        MyBase.New(fileName, csid)
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        Me.controlStripID = csid
        Me.equipmentID = iEqid
        myConnection = New OleDbConnection(myConnString)
    End Sub
    ''' <summary>
    ''' Same as the first constructor, but it also sets aimsSourceID, which pulls the aim text,
    ''' adjustment and variant through StepAims.
    ''' </summary>
    Public Sub New(fileName As String, iEqid As Integer, csid As Integer, AimID As Integer)
        MyBase.New(fileName, csid)
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        Me.controlStripID = csid
        Me.equipmentID = iEqid
        Me.aimsSourceID = AimID
        myConnection = New OleDbConnection(myConnString)
    End Sub

    ''' <summary>
    ''' Opens an existing reading. The connection must be created before resultsSourceID is set,
    ''' because that setter runs getResults, and getResults queries through myConnection.
    ''' </summary>
    Public Sub New(fileName As String, csid As Integer, monID As Integer, bTemp As Boolean)
        MyBase.New(fileName, csid)
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        Me.controlStripID = csid
        myConnection = New OleDbConnection(myConnString)
        Me.resultsSourceID = monID
    End Sub
    ''' <summary>
    ''' Looks up one equipment row by id and copies its name and process name into the ByRef
    ''' arguments. When no row matches, both arguments keep the values they came in with. When the
    ''' process name is null, only the name changes.
    ''' </summary>
    Public Function OpenEquipment(ByVal eqID As Int32, ByRef locEquipment As String, ByRef locProcess As String) As Boolean
        Using Equip As New datasetEquipmentTableAdapters.EquipmentTableAdapter
            Equip.Connection.ConnectionString = Me.myConnString
            ' The typed adapter reuses this object's connection string, so it reads the same
            ' database file as the rest of the class.
            Using eq As datasetEquipment.EquipmentDataTable = Equip.GetDataByID(eqID)
                If eq.Rows.Count > 0 Then
                    Dim EquipRow As datasetEquipment.EquipmentRow = CType(eq.Rows(0), datasetEquipment.EquipmentRow)
                    locEquipment = EquipRow.Name
                    If Not EquipRow.IsProcessNameNull Then locProcess = EquipRow.ProcessName
                End If
            End Using
        End Using
        ' Returns True whether or not a row was found, so callers cannot use the result to detect
        ' a missing equipment id.
        Return True
    End Function

#End Region
#Region "properties"
    ''' <summary>
    ''' Both isValid and validInput report the same inherited valid flag.
    ''' </summary>
    Public ReadOnly Property isValid() As Boolean
        Get
            Return MyBase.valid
        End Get
    End Property
    Public Property controlStripID() As Integer
        Get
            Return _controlStripID
        End Get
        Set(ByVal Value As Integer)
            ' Only stores the new id; unlike equipmentID or aimsSourceID, changing it triggers no
            ' reload.
            If _controlStripID <> Value Then
                _controlStripID = Value
            End If
        End Set
    End Property

    Public ReadOnly Property validInput() As Boolean
        Get
            Return MyBase.valid
        End Get
    End Property
    Public Property equipmentID() As Integer
        Get
            Return _equipmentID
        End Get
        Set(ByVal Value As Integer)
            _equipmentID = Value
            ' Passing the equipmentName and process properties ByRef makes Visual Basic copy their
            ' current values in and write the results back through their setters after the call
            ' returns.
            Me.OpenEquipment(_equipmentID, equipmentName, process)
        End Set
    End Property

    Public Property status() As Int16
        Get
            Return _status
        End Get
        Set(ByVal Value As Int16)
            _status = Value
        End Set
    End Property
    Public Property score() As Int16
        Get
            Return _score
        End Get
        Set(ByVal Value As Int16)
            _score = Value

        End Set
    End Property
    'set the resultsSourceID then get the data for that resultsID
    Public Property resultsSourceID() As Integer
        Get
            Return _resultsSourceID
        End Get
        Set(ByVal Value As Integer)
            _resultsSourceID = Value
            ' The Boolean result of getResults is dropped. If the id has no header row, every
            ' table and header property keeps its previous value.
            getResults(CInt(Value))

        End Set
    End Property

    Public Property variantID() As Integer
        Get
            Return _variantID
        End Get
        Set(ByVal Value As Integer)
            _variantID = Value
            ' Hands the id to the inherited getVariant; variantName and controlStripType read the
            ' inherited VariantName.
            getVariant(_variantID)
        End Set
    End Property
    Public ReadOnly Property variantName() As String
        Get
            Return MyBase.VariantName
        End Get
    End Property
    Public Property comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal Value As String)
            _comment = Value
        End Set
    End Property
    Public Property datetime() As Date
        Get
            Return _datetime
        End Get
        Set(ByVal Value As Date)
            ' A value at exactly midnight is stored through its Date part; any other time of day
            ' is kept as given.
            If Value.TimeOfDay = TimeSpan.Zero Then
                _datetime = Value.Date()
            Else
                _datetime = Value
            End If

        End Set
    End Property
    ''' <summary>
    ''' Lists every aim defined for this control strip, with a display column that appends the
    ''' variant name when one exists. The RIGHT JOIN keeps aims that have no variant.
    ''' </summary>
    Public Function SimilarCodes() As DataTable
        Dim dt As New DataTable
        ' CodeVariant is the aim followed by the variant name in parentheses, so aim "A1" with
        ' variant "V" gives "A1(V)", and an aim with no variant gives just "A1".
        Dim strSimilar As String = "SELECT AimsSource.Aim, AimsSource.ID, AimsSource.Aim & IIf(IsNull([ControlStripVariants].[Name]),'','(' & [ControlStripVariants].[Name] & ')') AS CodeVariant"
        strSimilar &= " FROM ControlStripVariants RIGHT JOIN AimsSource ON ControlStripVariants.Index = AimsSource.ControlVariantID"
        strSimilar &= " WHERE (((AimsSource.ControlStripID)=" & Me.controlStripID.ToString & "));"
        Using da As New OleDb.OleDbDataAdapter
            da.SelectCommand = New OleDbCommand(strSimilar, Me.myConnection)
            ' Fill opens the field connection if it is closed and closes it again afterwards.
            da.Fill(dt)
            Return dt
        End Using
    End Function
    Public ReadOnly Property inputsTable() As DataTable
        Get
            Try
                ' Any exception from the inherited table is shown to the user and turned into a
                ' Nothing result, so callers must handle Nothing. outputsTable below behaves the
                ' same way.
                Return MyBase.inputColumnsTable
            Catch myException As System.Exception
                MessageBox.Show(myException.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            Finally
            End Try
        End Get
    End Property

    Public ReadOnly Property outputsTable() As DataTable
        Get
            Try
                Return MyBase.resultColumnsTable
            Catch myException As System.Exception
                MessageBox.Show(myException.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            Finally
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Built on first read with Step and DisplayOrder text columns plus one Int32 column per input
    ''' channel that the control strip enables. It has one row per input step, holding only the step
    ''' name, so the channel values start as DBNull.
    ''' </summary>
    Public Property Inputs() As DataTable

        Get
            If IsNothing(_inputTable) = True Then
                _inputTable = New DataTable("inputs")
                Dim colStepName As New DataColumn("Step")
                Dim colDisplayOrder As New DataColumn("DisplayOrder")
                With _inputTable
                    .Columns.Add(colStepName)
                    .Columns.Add(colDisplayOrder)
                    ' The flag index fixes the channel: 0 Density, 1 Red, 2 Green, 3 Blue. The
                    ' same order is used for resultColumns and in getResults.
                    If MyBase.inputColumns(0) Then .Columns.Add(New DataColumn("Density", Type.GetType("System.Int32")))
                    If MyBase.inputColumns(1) Then .Columns.Add(New DataColumn("Red", Type.GetType("System.Int32")))
                    If MyBase.inputColumns(2) Then .Columns.Add(New DataColumn("Green", Type.GetType("System.Int32")))
                    If MyBase.inputColumns(3) Then .Columns.Add(New DataColumn("Blue", Type.GetType("System.Int32")))
                End With
                Dim newRow As DataRow
                ' DisplayOrder is left empty here; only the result-side tables fill it.
                For i As Integer = 0 To MyBase.InputSteps - 1
                    newRow = _inputTable.NewRow
                    newRow(0) = MyBase.CSInputStepName(i)
                    _inputTable.Rows.Add(newRow)
                Next
            End If
            Return _inputTable
        End Get
        Set(ByVal Value As DataTable)
            ' Stores a copy, so later edits to, or disposal of, the caller's table do not reach
            ' this object. The value must not be Nothing.
            _inputTable = Value.Copy
        End Set
    End Property
    ''' <summary>
    ''' Same shape as Inputs but driven by the result channels and result steps. It holds the
    ''' calculated value for each parameter and is what CalcResult works on.
    ''' </summary>
    Public Property Calculations() As DataTable

        Get
            If IsNothing(_calculationTable) = True Then
                _calculationTable = New DataTable("calculations")
                Dim colStepName As New DataColumn("Parameter")
                Dim colDisplayOrder As New DataColumn("DisplayOrder")
                With _calculationTable
                    .Columns.Add(colStepName)
                    .Columns.Add(colDisplayOrder)
                    If MyBase.resultColumns(0) Then .Columns.Add(New DataColumn("Density", Type.GetType("System.Int32")))
                    If MyBase.resultColumns(1) Then .Columns.Add(New DataColumn("Red", Type.GetType("System.Int32")))
                    If MyBase.resultColumns(2) Then .Columns.Add(New DataColumn("Green", Type.GetType("System.Int32")))
                    If MyBase.resultColumns(3) Then .Columns.Add(New DataColumn("Blue", Type.GetType("System.Int32")))
                End With
                Dim newRow As DataRow
                For i As Integer = 0 To MyBase.ResultSteps - 1
                    newRow = _calculationTable.NewRow
                    newRow("Parameter") = MyBase.CSResultStepName(i)
                    ' Display order comes from the control strip, one entry per result step index.
                    newRow("DisplayOrder") = MyBase.CSResultDisplayOrder(i)
                    _calculationTable.Rows.Add(newRow)
                Next
            End If
            Return _calculationTable
        End Get
        Set(ByVal Value As DataTable)
            _calculationTable = Value.Copy
        End Set
    End Property
    ''' <summary>
    ''' Built with exactly the same columns and rows as Calculations. It is kept separate so
    ''' CalculateScoreStatus can write deviations here without overwriting the calculated values at
    ''' the same row index.
    ''' </summary>
    Public Property Results() As DataTable

        Get
            If IsNothing(_resultsTable) = True Then
                _resultsTable = New DataTable("result")
                Dim colStepName As New DataColumn("Parameter")
                Dim colDisplayOrder As New DataColumn("DisplayOrder")
                With _resultsTable
                    .Columns.Add(colStepName)
                    .Columns.Add(colDisplayOrder)
                    If MyBase.resultColumns(0) Then .Columns.Add(New DataColumn("Density", Type.GetType("System.Int32")))
                    If MyBase.resultColumns(1) Then .Columns.Add(New DataColumn("Red", Type.GetType("System.Int32")))
                    If MyBase.resultColumns(2) Then .Columns.Add(New DataColumn("Green", Type.GetType("System.Int32")))
                    If MyBase.resultColumns(3) Then .Columns.Add(New DataColumn("Blue", Type.GetType("System.Int32")))
                End With
                Dim newRow As DataRow
                For i As Integer = 0 To MyBase.ResultSteps - 1
                    newRow = _resultsTable.NewRow
                    newRow("DisplayOrder") = MyBase.CSResultDisplayOrder(i)
                    newRow("Parameter") = MyBase.CSResultStepName(i)
                    _resultsTable.Rows.Add(newRow)
                Next
            End If
            Return _resultsTable
        End Get
        Set(ByVal Value As DataTable)
            _resultsTable = Value.Copy
        End Set
    End Property
    Public Property AdjustmentID() As Int32
        Get
            Return _AdjustmentID
        End Get
        Set(ByVal Value As Int32)
            _AdjustmentID = Value
            ' Only positive ids are looked up; zero or a negative id leaves AdjustmentName at its
            ' previous value.
            If Value > 0 Then
                ' Reads from the settings file name in modMain, not from the file name given to
                ' the constructor.
                With New QCAims.QCAims.AdjustmentSource(modMain.pubSettings.FileName)
                    AdjustmentName = .Name(Value, 0, "")
                End With
            End If
        End Set
    End Property
    Public Property AdjustmentName() As String
        Get
            Return _AdjustmentName
        End Get
        Set(ByVal Value As String)
            _AdjustmentName = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs the full evaluation for the current inputs: the inherited calculation first, then
    ''' deviation, score and status against the aim in aimsSourceID.
    ''' </summary>
    Public Sub CalculateResults()
        Try
            ' Reading Me.Inputs and Me.Calculations builds both tables if needed.
            ' CalculateScoreStatus reads _calculationTable directly, so this order is required.
            MyBase.CalcResult(Me.Inputs, Me.Calculations)
            CalculateScoreStatus(Me.aimsSourceID)
        Catch myException As Exception
            ' Every exception ends here and is not rethrown. Status, score and Results may then
            ' hold a partly updated state.
            MessageBox.Show("Error DI280", "Error calculating results", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Property equipmentName() As String
        Get
            Return _equipment
        End Get
        Set(ByVal Value As String)
            _equipment = Value
        End Set
    End Property
    Public Property process() As String
        Get
            Return _process
        End Get
        Set(ByVal Value As String)
            _process = Value
        End Set
    End Property


    Public Property aimsSourceID() As Int32
        Get
            Return _aimsSourceID
        End Get
        Set(ByVal Value As Int32)
            ' The setter loads the aim, adjustment and variant in one step, and each of those
            ' assignments triggers its own setter lookup.
            _aimsSourceID = Value
            ' StepAims reads from the settings file in modMain.
            With New StepAims(modMain.pubSettings.FileName, Value)
                aim = .aim
                AdjustmentID = .AdjustmentID
                variantID = .variantID
            End With


        End Set
    End Property
    ''' <summary>
    ''' Combines the inherited strip name with the variant, so strip "N" with variant "V" gives "N
    ''' (V)"; with no variant it is just "N".
    ''' </summary>
    Public ReadOnly Property controlStripType() As String
        Get
            If MyBase.VariantName <> "" Then
                Return CSName & " (" & MyBase.VariantName & ")"
            Else
                Return CSName
            End If
        End Get
    End Property

#End Region
#End Region
#Region "private methods"
    ''' <summary>
    ''' For each result step and channel it computes deviation = calculated - target. Deviations are
    ''' stored in Results, and limited deviations are accumulated into score and status. Targets,
    ''' calculations and results are matched purely by row index, so the target table must have at
    ''' least as many rows as Calculations, in the same step order.
    ''' </summary>
    Private Sub CalculateScoreStatus(ByVal iAimID As Integer)
        Dim bIsLimit As Boolean
        Dim stepValue As Integer
        Dim Limit As Int16
        Me.status = 0
        Me.score = 0
        Dim i As Integer
        Dim dtTarget As New DataTable
        Dim qa As New QCAims.QCAims.StepAims(modMain.pubSettings.FileName)
        ' The target table uses the same channel column names as Calculations (Density, Red,
        ' Green, Blue).
        dtTarget = qa.getAimsStepsByID(iAimID)

        'set display values to null
        For Each dr As DataRow In Me.Results.Rows
            ' Clearing first means a channel with no target, or no name for the step, shows an
            ' empty deviation rather than one left from an earlier run. Reading Results builds
            ' the table if it does not exist yet.
            For Each dc As DataColumn In _resultsTable.Columns
                If dc.ColumnName = "Density" OrElse dc.ColumnName = "Red" OrElse dc.ColumnName = "Green" OrElse dc.ColumnName = "Blue" Then
                    dr(dc) = DBNull.Value
                Else
                    Continue For
                End If
            Next
        Next
        ' _calculationTable is used without a Nothing check; CalculateResults guarantees it has
        ' been built before this runs.
        For i = 0 To _calculationTable.Rows.Count - 1
            ' A channel with no name for this step is skipped entirely, so its Results cell stays
            ' DBNull and it adds nothing to score or status.
            If MyBase.CSResultStepName(i, "Density") <> "" Then
                ' A named channel whose calculated value is DBNull makes CInt throw;
                ' CalculateResults catches that exception.
                stepValue = CInt(_calculationTable.Rows(i).Item("Density"))
                If Not IsDBNull(dtTarget.Rows(i).Item("Density")) Then
                    ' For example, a calculated density of 152 against a target of 150 stores a
                    ' deviation of 2. A DBNull target skips the channel and leaves its cell empty.
                    _resultsTable.Rows(i).Item("Density") = stepValue - CInt(dtTarget.Rows(i).Item("Density"))

                    ' CheckLimit looks up the step's limits, using the row index converted to a
                    ' 1-based step number, and reports through bIsLimit whether the step has
                    ' limits at all.
                    Limit = Me.CheckLimit(CInt(_resultsTable.Rows(i).Item("Density")), i, bIsLimit)
                    If bIsLimit Then
                        ' Example: deviations of -3 on Density and 4 on Red, both with limits,
                        ' give a score of 7. A sum above the Int16 range makes CShort throw.
                        Me.score = CShort(Me.score + Abs(CInt(_resultsTable.Rows(i).Item("Density"))))

                        If Limit > Me.status Then
                            ' Status keeps the worst level seen. A level-1 channel after a level-2
                            ' channel leaves status at 2.
                            Me.status = Limit
                        End If
                    Else
                        ' A targeted channel on a step without limits forces status to 99. The
                        ' later comparisons only move status upward and CheckLimit returns at most
                        ' 2, so 99 then stays until the next run.
                        Me.status = 99
                    End If
                End If

            End If
            If MyBase.CSResultStepName(i, "Red") <> "" Then
                stepValue = CInt(_calculationTable.Rows(i).Item("Red"))
                If Not IsDBNull(dtTarget.Rows(i).Item("Red")) Then
                    _resultsTable.Rows(i).Item("Red") = stepValue - CInt(dtTarget.Rows(i).Item("Red"))
                    Limit = Me.CheckLimit(CInt(_resultsTable.Rows(i).Item("Red")), i, bIsLimit)
                    If bIsLimit Then
                        Me.score = CShort(Me.score + Abs(CInt(_resultsTable.Rows(i).Item("Red"))))

                        If Limit > Me.status Then
                            Me.status = Limit
                        End If
                    Else
                        Me.status = 99
                    End If
                End If
            End If
            If MyBase.CSResultStepName(i, "Green") <> "" Then
                stepValue = CInt(_calculationTable.Rows(i).Item("Green"))
                If Not IsDBNull(dtTarget.Rows(i).Item("Green")) Then
                    _resultsTable.Rows(i).Item("Green") = stepValue - CInt(dtTarget.Rows(i).Item("Green"))
                    Limit = Me.CheckLimit(CInt(_resultsTable.Rows(i).Item("Green")), i, bIsLimit)
                    If bIsLimit Then
                        Me.score = CShort(Me.score + Abs(CInt(_resultsTable.Rows(i).Item("Green"))))

                        If Limit >= Me.status Then
                            Me.status = Limit
                        End If
                    Else
                        Me.status = 99
                    End If
                End If
            End If
            If MyBase.CSResultStepName(i, "Blue") <> "" Then
                stepValue = CInt(_calculationTable.Rows(i).Item("Blue"))
                If Not IsDBNull(dtTarget.Rows(i).Item("Blue")) Then
                    _resultsTable.Rows(i).Item("Blue") = stepValue - CInt(dtTarget.Rows(i).Item("Blue"))
                    Limit = Me.CheckLimit(CInt(_resultsTable.Rows(i).Item("Blue")), i, bIsLimit)
                    If bIsLimit Then
                        Me.score = CShort(Me.score + Abs(CInt(_resultsTable.Rows(i).Item("Blue"))))

                        If Limit > Me.status Then
                            Me.status = Limit
                        End If
                    Else
                        Me.status = 99
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns 2 for a deviation beyond the outer limits, 1 beyond the inner limits, and 0
    ''' otherwise. The four limits are, in index order: outer upper, inner upper, inner lower, outer
    ''' lower. A limit of zero counts as not set, so zero cannot be used as a real bound.
    ''' </summary>
    Private Function CheckLimit(ByVal iValue As Integer, ByVal iStep As Integer, ByRef bIsLimit As Boolean) As Int16
        Dim i() As Int16
        ' getStepLimits takes a 1-based step number while iStep is the 0-based row index, hence
        ' the + 1.
        i = Me.getStepLimits(iStep + 1)
        'If the step has no limit value, then skip that step

        If i(0) = 0 AndAlso i(1) = 0 AndAlso i(2) = 0 AndAlso i(3) = 0 Then
            bIsLimit = False
            Return 0
        End If
        ' Example with limits (10, 5, -5, -10): a value of 7 passes the first test and fails 7 >
        ' 5, so it returns 1; -12 returns 2 through the outer lower test; 3 returns 0.
        bIsLimit = True
        If Not i(0) = 0 Then
            'Check weighted upper limit
            If iValue > i(0) Then Return 2
        End If
        If Not i(1) = 0 Then
            If iValue > i(1) Then Return 1
        End If
        ' The outer lower bound is tested before the inner one, so a value under both limits
        ' returns 2 rather than 1.
        If Not i(3) = 0 Then
            If iValue < i(3) Then Return 2
        End If
        If Not i(2) = 0 Then
            If iValue < i(2) Then Return 1
        End If
        Return 0
    End Function

#End Region
    ''' <summary>
    ''' Saves the header to ResultsSource, then one Results row per input step and one Calculations
    ''' row per result step. iMonitorID &gt; 0 updates the record named by resultsSourceID;
    ''' otherwise new rows are inserted. Returns True on success and False when the record to update
    ''' is missing. Adapter errors are shown to the user and then rethrown.
    ''' </summary>
    Public Function DataSave(ByVal iMonitorID As Integer) As Boolean
        Dim resultsTable As New DataTable
        Dim strconnection As String = pubDataConnect.oleConnection
        ' This local connection, built from pubDataConnect.oleConnection, shadows the myConnection
        ' field. Every query in this method therefore uses the shared data connection, not the
        ' file opened in the constructor.
        Dim myConnection As New OleDbConnection(strconnection)
        Dim blnNewRecord As Boolean
        Using DBCommand As New OleDbDataAdapter
            cmdGetIdentityMonitorResults = New OleDbCommand
            cmdGetIdentityMonitorResults.CommandText = "SELECT @@IDENTITY"
            cmdGetIdentityMonitorResults.Connection = myConnection
            ' The handler reads back the identity of each inserted header row and stores it in
            ' _resultsSourceID before the child rows are written.
            AddHandler DBCommand.RowUpdated, AddressOf HandleRowUpdatedResults
            Dim strInputSelect As String = "SELECT * from ResultsSource"
            If iMonitorID > 0 Then
                blnNewRecord = False
                ' The update filters on the current resultsSourceID; iMonitorID only chooses
                ' between update and insert.
                strInputSelect &= " WHERE id=" & Me.resultsSourceID.ToString
            Else
                blnNewRecord = True
            End If

            Dim SelectCommand As New OleDbCommand(strInputSelect, myConnection)
            DBCommand.SelectCommand = SelectCommand
            DBCommand.Fill(resultsTable)
            ' The builder uses bracket quoting so column names such as datetime are emitted in
            ' brackets. It also stays attached to the adapter after the commands are fetched.
            Dim cb As New OleDbCommandBuilder(DBCommand)
            cb.QuotePrefix = "["
            cb.QuoteSuffix = "]"
            DBCommand.UpdateCommand = cb.GetUpdateCommand()
            DBCommand.InsertCommand = cb.GetInsertCommand()
            Dim resultsrow As DataRow
            If iMonitorID > 0 Then
                'need to update a monitor record
                If resultsTable.Rows.Count > 0 Then
                    resultsrow = resultsTable.Rows(0)
                Else
                    MessageBox.Show("Error: data not found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit Function returns the Boolean default, so the caller receives False and
                    ' nothing is written.
                    Exit Function
                End If
            Else
                resultsrow = resultsTable.NewRow
            End If
            resultsrow("datetime") = Me.datetime
            resultsrow("AimsSourceID") = Me.aimsSourceID
            resultsrow("EquipmentID") = Me.equipmentID

            resultsrow("Status") = Me.status
            resultsrow("Score") = Me.score

            ' Each save clears DateSent and stamps DateEntered with the current time, even when an
            ' existing record is updated.
            resultsrow("DateSent") = DBNull.Value
            resultsrow("DateEntered") = Now
            If Me.comment <> "" Then
                resultsrow("Comment") = Me.comment
            Else
                resultsrow("Comment") = DBNull.Value
            End If


            Try
                If blnNewRecord Then
                    resultsTable.Rows.Add(resultsrow)
                End If
            Catch exc As Exception
                MessageBox.Show(exc.Message, "File update error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw exc

            Finally
            End Try
            Try
                ' For a new record, this Update raises RowUpdated. The handler runs while the
                ' adapter holds the connection open, so the identity query runs on the same
                ' connection as the insert.
                DBCommand.Update(resultsTable)
            Catch exc As Exception
                MessageBox.Show(exc.Message, "File update error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw exc
            End Try
        End Using
        'parent record is saved
        Dim strResults As String
        'save results
        Dim ResultResultsTable As New DataTable
        ' For a new record the whole Results table is read, but only its schema is used, since
        ' fresh rows are created with NewRow.
        strResults = "SELECT * from Results"
        If Not blnNewRecord Then
            strResults &= " WHERE ResultsSourceID=" & resultsSourceID
        End If
        Dim DBCommandResults As New OleDbCommand(strResults, myConnection)
        Using DBCommandAdapter_Results As New OleDbDataAdapter
            DBCommandAdapter_Results.SelectCommand = DBCommandResults
            Dim cb1 As New OleDbCommandBuilder(DBCommandAdapter_Results)
            ' Only the update command is set explicitly; the builder attached to the adapter
            ' supplies the insert command when the added rows are saved.
            DBCommandAdapter_Results.UpdateCommand = cb1.GetUpdateCommand()
            DBCommandAdapter_Results.Fill(ResultResultsTable)
            Dim resultsRowResults As DataRow
            Dim iResultsRows As Integer 'number of results rows to be saved
            Dim iResultsStep As Integer  'current step number
            'save inputs
            iResultsRows = Me.Results.Rows.Count
            Dim iInputsRows As Integer = Me.Inputs.Rows.Count
            ' One Results row per input step, with Step holding the 1-based index as text.
            For iResultsStep = 1 To iInputsRows
                If blnNewRecord Then
                    resultsRowResults = ResultResultsTable.NewRow
                Else
                    ' An update assumes the fetched rows match the steps one to one and come back
                    ' in step order. Row 0 is step 1, and there must be at least as many rows as
                    ' input steps.
                    resultsRowResults = ResultResultsTable.Rows(iResultsStep - 1)
                End If

                ' For a new record, this already holds the identity that HandleRowUpdatedResults
                ' wrote during the header save above, which is why the header must be saved first.
                resultsRowResults("ResultsSourceID") = Me.resultsSourceID
                resultsRowResults("Step") = iResultsStep.ToString
                If iResultsStep <= iInputsRows Then
                    For Each column As DataColumn In Me.Inputs.Columns
                        ' Each enabled channel maps to an R-prefixed column: Density to RDensity,
                        ' Red to RRed, and so on. A DBNull input leaves the target column
                        ' untouched, so an update keeps the previously stored value.
                        If column.ToString <> "" Then
                            If column.ColumnName = "Density" Then
                                If Not IsDBNull(Me.Inputs.Rows(iResultsStep - 1).Item("Density")) Then
                                    resultsRowResults("RDensity") = CInt(Me.Inputs.Rows(iResultsStep - 1).Item("Density"))
                                End If
                            ElseIf column.ColumnName = "Red" Then
                                If Not IsDBNull(Me.Inputs.Rows(iResultsStep - 1).Item("Red")) Then
                                    resultsRowResults("RRed") = CInt(Me.Inputs.Rows(iResultsStep - 1).Item("Red"))
                                End If
                            ElseIf column.ColumnName = "Green" Then
                                If Not IsDBNull(Me.Inputs.Rows(iResultsStep - 1).Item("Green")) Then
                                    resultsRowResults("RGreen") = Me.Inputs.Rows(iResultsStep - 1).Item("Green")
                                End If
                            ElseIf column.ColumnName = "Blue" Then
                                If Not IsDBNull(Me.Inputs.Rows(iResultsStep - 1).Item("Blue")) Then
                                    resultsRowResults("RBlue") = CInt(Me.Inputs.Rows(iResultsStep - 1).Item("Blue"))
                                End If
                            End If
                        End If
                    Next
                End If
                ' Rows are appended only when iMonitorID is exactly zero; on an update the fetched
                ' rows were edited in place.
                If iMonitorID = 0 Then ResultResultsTable.Rows.Add(resultsRowResults)
            Next
            Try
                DBCommandAdapter_Results.Update(ResultResultsTable)
            Catch exc As Exception
                MessageBox.Show(exc.Message, "File save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw exc
            Finally
            End Try
        End Using


        'save calculations
        Dim resultCalcTable As New DataTable
        ' Calculations rows hold two sets of values per result step: the D columns take the
        ' deviations from Results and the C columns take the calculated values from Calculations.
        Dim strCalc As String = "SELECT * from Calculations"
        If Not blnNewRecord Then
            strCalc &= " WHERE ResultsSourceID=" & resultsSourceID
        End If
        Dim DBCommandCalc As New OleDbCommand(strCalc, myConnection)
        Using DBCommandAdapter_Calc As New OleDbDataAdapter
            DBCommandAdapter_Calc.SelectCommand = DBCommandCalc
            Dim cb2 As New OleDbCommandBuilder(DBCommandAdapter_Calc)
            DBCommandAdapter_Calc.UpdateCommand = cb2.GetUpdateCommand()
            DBCommandAdapter_Calc.Fill(resultCalcTable)
            Dim resultsRowCalc As DataRow
            Dim iResultsRows As Integer
            Dim iResultsStep As Integer
            iResultsRows = Me.Results.Rows.Count
            ' Iterates by the Results row count and indexes Calculations with the same index, so
            ' both tables must have the same number of rows.
            For iResultsStep = 1 To iResultsRows
                If blnNewRecord Then
                    resultsRowCalc = resultCalcTable.NewRow
                Else
                    resultsRowCalc = resultCalcTable.Rows(iResultsStep - 1)
                End If
                resultsRowCalc("ResultsSourceID") = Me.resultsSourceID
                resultsRowCalc("Step") = iResultsStep.ToString
                If iResultsStep <= iResultsRows Then
                    For Each column As DataColumn In Me.Results.Columns
                        If column.ToString <> "" Then
                            If column.ColumnName = "Density" Then
                                If Not IsDBNull(Me.Results.Rows(iResultsStep - 1).Item("Density")) Then
                                    ' Unlike the input save, a DBNull deviation or calculated
                                    ' value is written explicitly as DBNull, so an update clears
                                    ' any old value for that channel.
                                    resultsRowCalc("DDensity") = CInt(Me.Results.Rows(iResultsStep - 1).Item("Density"))
                                Else
                                    resultsRowCalc("DDensity") = DBNull.Value
                                End If
                            ElseIf column.ColumnName = "Red" Then
                                If Not IsDBNull(Me.Results.Rows(iResultsStep - 1).Item("Red")) Then
                                    resultsRowCalc("DRed") = CInt(Me.Results.Rows(iResultsStep - 1).Item("Red"))
                                Else
                                    resultsRowCalc("DRed") = DBNull.Value
                                End If
                            ElseIf column.ColumnName = "Green" Then
                                If Not IsDBNull(Me.Results.Rows(iResultsStep - 1).Item("Green")) Then
                                    resultsRowCalc("DGreen") = Me.Results.Rows(iResultsStep - 1).Item("Green")
                                Else
                                    resultsRowCalc("DGreen") = DBNull.Value

                                End If
                            ElseIf column.ColumnName = "Blue" Then
                                If Not IsDBNull(Me.Results.Rows(iResultsStep - 1).Item("Blue")) Then
                                    resultsRowCalc("DBlue") = CInt(Me.Results.Rows(iResultsStep - 1).Item("Blue"))
                                Else
                                    resultsRowCalc("DBlue") = DBNull.Value

                                End If
                            End If
                        End If
                    Next
                    For Each column As DataColumn In Me.Calculations.Columns
                        If column.ToString <> "" Then
                            If column.ColumnName = "Density" Then
                                If Not IsDBNull(Me.Calculations.Rows(iResultsStep - 1).Item("Density")) Then
                                    resultsRowCalc("CDensity") = CInt(Me.Calculations.Rows(iResultsStep - 1).Item("Density"))
                                Else
                                    resultsRowCalc("CDensity") = DBNull.Value
                                End If
                            ElseIf column.ColumnName = "Red" Then
                                If Not IsDBNull(Me.Calculations.Rows(iResultsStep - 1).Item("Red")) Then
                                    resultsRowCalc("CRed") = CInt(Me.Calculations.Rows(iResultsStep - 1).Item("Red"))
                                Else
                                    resultsRowCalc("CRed") = DBNull.Value
                                End If
                            ElseIf column.ColumnName = "Green" Then
                                If Not IsDBNull(Me.Calculations.Rows(iResultsStep - 1).Item("Green")) Then
                                    resultsRowCalc("CGreen") = Me.Calculations.Rows(iResultsStep - 1).Item("Green")
                                Else
                                    resultsRowCalc("CGreen") = DBNull.Value
                                End If
                            ElseIf column.ColumnName = "Blue" Then
                                If Not IsDBNull(Me.Calculations.Rows(iResultsStep - 1).Item("Blue")) Then
                                    resultsRowCalc("CBlue") = CInt(Me.Calculations.Rows(iResultsStep - 1).Item("Blue"))
                                Else
                                    resultsRowCalc("CBlue") = DBNull.Value
                                End If
                            End If
                        End If
                    Next
                End If
                ' As with Results, rows are appended only for a new record; on an update the
                ' fetched rows were changed in place.
                If iMonitorID = 0 Then resultCalcTable.Rows.Add(resultsRowCalc)
            Next
            Try
                DBCommandAdapter_Calc.Update(resultCalcTable)
            Catch exc As Exception
                MessageBox.Show(exc.Message, "File save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw exc
            Finally
            End Try
        End Using
        ' Reached only after the header and both sets of child rows have been written.
        Return True
    End Function
    ''' <summary>
    ''' Runs after each row the header adapter saves. It acts only on successful inserts.
    ''' </summary>
    Private Sub HandleRowUpdatedResults(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            ' Reads the identity just generated on the insert's connection and writes it into the
            ' row's ID column.
            e.Row("ID") = Int32.Parse(cmdGetIdentityMonitorResults.ExecuteScalar.ToString)
            ' Writing the backing field instead of the resultsSourceID property avoids the setter,
            ' which would call getResults and reload everything mid-save.
            _resultsSourceID = CInt(e.Row("ID"))
            ' Accepting the row clears the change made by setting ID, so it is not reported as a
            ' pending modification.
            e.Row.AcceptChanges()
        End If
    End Sub
    ''' <summary>
    ''' get the data for this result ID. Stores the header data: date, aims source, equipment and comment.
    ''' Then loads the inputs, calculations and results data for this result
    ''' </summary>
    Private Function getResults(ByVal ResultID As Integer) As Boolean
        Using myresultsSourceAdapter As New datasetResultsTableAdapters.ResultsSourceTableAdapter
            ' The header is read through the field connection, the database file opened in the
            ' constructor.
            myresultsSourceAdapter.Connection = Me.myConnection
            'populate data for resultsID
            'datetime
            Using myresultsSourceTable As datasetResults.ResultsSourceDataTable = myresultsSourceAdapter.GetDataByID(ResultID)
                If myresultsSourceTable.Rows.Count = 0 Then
                    Return False
                Else
                    Dim myresultsSourceRow As datasetResults.ResultsSourceRow = CType(myresultsSourceTable.Rows(0), datasetResults.ResultsSourceRow)

                    Me.datetime = myresultsSourceRow.DateTime
                    ' Assigning aimsSourceID and equipmentID here runs their setters, which reload
                    ' the aim, adjustment, variant, equipment name and process.
                    Me.aimsSourceID = myresultsSourceRow.AimsSourceID
                    Me.equipmentID = myresultsSourceRow.EquipmentID
                    If myresultsSourceRow.IsCommentNull = True Then
                        Me.comment = ""
                    Else
                        Me.comment = myresultsSourceRow.Comment
                    End If
                End If
            End Using
        End Using
        'get data for inputs
        Dim strConn As String = pubDataConnect.oleConnection
        ' Aliases the stored R columns back to the channel names, so the loaded table has the same
        ' columns that Inputs builds, and DataSave and CalculateScoreStatus can read it by channel
        ' name.
        Dim strSQL As String = "SELECT ProcessInputs.StepName as Step,ProcessInputs.DisplayOrder  "
        If Me.inputColumns(0) Then strSQL &= ",Results.RDensity as Density"
        If Me.inputColumns(1) Then strSQL &= ",Results.RRed as Red"
        If Me.inputColumns(2) Then strSQL &= ",Results.RGreen as Green"
        If Me.inputColumns(3) Then strSQL &= ",Results.RBlue as Blue"

        ' The joins match each stored step to its ProcessInputs row for the same control strip, so
        ' the step name comes from the current strip definition. Steps without a matching
        ' definition are dropped.
        strSQL &= " FROM ((ResultsSource INNER JOIN Results ON ResultsSource.id = Results.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN ProcessInputs ON (Results.Step = ProcessInputs.Step) AND (AimsSource.ControlStripID = ProcessInputs.ControlStripID)"
        strSQL &= " WHERE(((ResultsSource.id) =" & ResultID & "))"
        strSQL &= " ORDER BY ProcessInputs.Step;"


        Using tempInputs As New DataTable
            ' The inputs query runs on the shared pubDataConnect.oleConnection, while the header
            ' and the queries below use the field connection.
            Using tempConnection As New OleDbConnection(strConn)
                Using tempDataAdapter As New OleDbDataAdapter
                    tempDataAdapter.SelectCommand = New OleDbCommand(strSQL.ToString, tempConnection)
                    tempDataAdapter.Fill(tempInputs)
                End Using
                ' When no input rows are found, the user is told and loading stops, so
                ' Calculations and Results keep their previous contents.
                If tempInputs.Rows.Count = 0 Then
                    MessageBox.Show("The data is invalid", "Invalid data", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                ' The Inputs setter copies the table, so disposing tempInputs at the end of the
                ' Using block does not affect the stored data.
                Me.Inputs = tempInputs
            End Using
        End Using
        'calculations
        Using tempCalculations As New DataTable
            ' Loads the calculated C values per result step, with names and display order from
            ' ProcessResults, ordered by step.
            strSQL = "SELECT ProcessResults.Parameter,ProcessResults.DisplayOrder "

            If Me.resultColumns(0) Then strSQL &= ",Calculations.CDensity as Density"
            If Me.resultColumns(1) Then strSQL &= ",Calculations.CRed as Red"
            If Me.resultColumns(2) Then strSQL &= ",Calculations.CGreen as Green"
            If Me.resultColumns(3) Then strSQL &= ",Calculations.CBlue as Blue"
            strSQL &= " FROM ((ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN ProcessResults ON (Calculations.Step = ProcessResults.Step) AND (AimsSource.ControlStripID = ProcessResults.ControlStripID)"
            strSQL &= " WHERE(((ResultsSource.id) =" & ResultID & "))"
            strSQL &= " ORDER BY ProcessResults.Step;"
            Using tempCalculationsAdapter As New OleDbDataAdapter
                tempCalculationsAdapter.SelectCommand = New OleDbCommand(strSQL.ToString, Me.myConnection)
                tempCalculationsAdapter.Fill(tempCalculations)
            End Using
            Me.Calculations = tempCalculations
        End Using
        ' The deviations come from the same Calculations rows, reading the D columns under the
        ' channel names, so Results lines up row for row with Calculations.
        strSQL = "SELECT ProcessResults.Parameter,ProcessResults.DisplayOrder "

        If Me.resultColumns(0) Then strSQL &= ",Calculations.DDensity as Density"
        If Me.resultColumns(1) Then strSQL &= ",Calculations.DRed as Red"
        If Me.resultColumns(2) Then strSQL &= ",Calculations.DGreen as Green"
        If Me.resultColumns(3) Then strSQL &= ",Calculations.DBlue as Blue"
        Using tempResults As New DataTable
            strSQL &= " FROM ((ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN ProcessResults ON (Calculations.Step = ProcessResults.Step) AND (AimsSource.ControlStripID = ProcessResults.ControlStripID)"
            strSQL &= " WHERE(((ResultsSource.id) =" & ResultID & "))"
            strSQL &= " ORDER BY ProcessResults.Step;"

            'results
            Using tempResultsAdapter As New OleDbDataAdapter
                tempResultsAdapter.SelectCommand = New OleDbCommand(strSQL.ToString, Me.myConnection)

                tempResultsAdapter.Fill(tempResults)
            End Using
            ' Stored as a copy, like Inputs and Calculations above, before the temporary table is
            ' disposed.
            Me.Results = tempResults
        End Using
        Return True
    End Function
End Class
