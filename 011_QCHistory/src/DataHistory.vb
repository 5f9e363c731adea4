' Loads the quality-control history for one equipment and control strip from an OLE DB database
' file into one DataSet, then derives display tables from it. Each constructor runs SetupData1
' three times to build the wide DENS, CALC and DEVI tables, one row per ResultsSource record with
' four value columns per step. SetStatus, DevTable, RawTable and ClcTable then read those tables
' by name, so they must run afterwards. Step counts, step names and limits come from members
' inherited from the base specification class. DeleteRecord removes one record together with its
' Results and Calculations rows.
Imports QCControlStrips.ControlStrips
Imports System.Data.OleDb
Imports System.Text
Imports System.Windows.Forms
Public Class DataHistory
    Inherits QCControlStrips.ControlStrips.CSSpecs
    ''' <summary>
    ''' Shared by every method. The constructors fill DENS, CALC and DEVI, then add Status (when
    ''' computed), StepDevs, StepRaw and StepCalc. GetData returns this same instance, so changes a
    ''' caller makes show up here too.
    ''' </summary>
    Private hisDataSet As DataSet
    Private eqID, CSID As Integer
    Private locTyp, sProcess, sEquipment As String
    Private locMonID As Integer
    Private myDataAdapter As OleDbDataAdapter
    Private myConnString As String
    ''' <summary>
    ''' When MonID is greater than zero, every query is restricted to that single ResultsSource ID;
    ''' with 0 or less, all records for the equipment and strip are loaded. This overload always
    ''' builds the Status table.
    ''' </summary>
    Public Sub New(ByVal EquipmentID As Integer, ByVal CStripID As Integer, ByVal MonID As Integer, ByVal fileName As String)
        ' This runs before SetupData1 because InputSteps, ResultSteps, Limits and the step names
        ' used below are inherited members that the base must populate first.
        MyBase.New(fileName, CStripID)  ' need to inherit database info
        CSID = CStripID
        eqID = EquipmentID
        locMonID = MonID
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        Me.hisDataSet = New System.Data.DataSet
        ' The order matters: SetStatus reads DEVI, and the three step-table builders read DENS,
        ' CALC and DEVI by name. Looking up a missing table gives Nothing, and the first access
        ' would then throw.
        SetupData1(eqID, CSID, "DENS", locMonID)
        SetupData1(eqID, CSID, "CALC", locMonID)
        SetupData1(eqID, CSID, "DEVI", locMonID)
        SetStatus()
        DevTable()
        RawTable()
        ClcTable()
    End Sub
    ''' <summary>
    ''' Loads every record for the equipment and strip, because the monitor ID is fixed at 0. Status
    ''' is built only when bStFlag is True; otherwise TableStatus returns Nothing, since no table
    ''' named Status is added.
    ''' </summary>
    Public Sub New(ByVal EquipmentID As Integer, ByVal CStripID As Integer, ByVal bStFlag As Boolean, ByVal fileName As String)
        MyBase.New(fileName, CStripID)  ' need to inherit database info
        CSID = CStripID
        eqID = EquipmentID
        locMonID = 0
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=""" & fileName & """"
        Me.hisDataSet = New System.Data.DataSet
        SetupData1(eqID, CSID, "DENS", locMonID)
        SetupData1(eqID, CSID, "CALC", locMonID)
        SetupData1(eqID, CSID, "DEVI", locMonID)
        If bStFlag = True Then
            SetStatus()
        End If
        DevTable()
        RawTable()
        ClcTable()
    End Sub
    ''' <summary>
    ''' Builds a DataSet for one ResultsSource ID with three tables, stepraw, stepcalc and stepdevs.
    ''' Each row carries a step name joined from ProcessInputs or ProcessResults by step number and
    ''' control strip, so a step with no matching name row drops out of the inner join.
    ''' </summary>
    Private Function getResult(ByVal ResultID As Integer) As DataSet
        Dim result As New DataSet
        Dim cmdText As String

        cmdText = "SELECT ProcessInputs.StepName as Step,Results.RDensity, Results.RRed, Results.RGreen, Results.RBlue"
        cmdText &= " FROM ((ResultsSource INNER JOIN Results ON ResultsSource.id = Results.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN ProcessInputs ON (Results.Step = ProcessInputs.Step) AND (AimsSource.ControlStripID = ProcessInputs.ControlStripID)"
        cmdText &= " WHERE(((ResultsSource.id) =" & ResultID & "))"
        cmdText &= " ORDER BY ProcessInputs.Step;"
        ' The connection is never opened explicitly; each Fill opens it and closes it again when
        ' the query finishes.
        Using conn As OleDbConnection = New OleDbConnection(myConnString)
            Using adp As OleDbDataAdapter = New OleDbDataAdapter()
                adp.SelectCommand = New OleDbCommand(cmdText.ToString, conn)
                adp.Fill(result, "stepraw")
            End Using
            cmdText = "SELECT ProcessResults.Parameter,Calculations.CDensity, Calculations.CRed, Calculations.CGreen, Calculations.CBlue"
            cmdText &= " FROM ((ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN ProcessResults ON (Calculations.Step = ProcessResults.Step) AND (AimsSource.ControlStripID = ProcessResults.ControlStripID)"
            cmdText &= " WHERE(((ResultsSource.id) =" & ResultID & "))"
            cmdText &= " ORDER BY ProcessResults.Step;"
            Using adp As OleDbDataAdapter = New OleDbDataAdapter()
                adp.SelectCommand = New OleDbCommand(cmdText.ToString, conn)
                adp.Fill(result, "stepcalc")
            End Using
            cmdText = "SELECT ProcessResults.Parameter, Calculations.DDensity, Calculations.DRed, Calculations.DGreen, Calculations.DBlue"
            cmdText &= " FROM ((ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN ProcessResults ON (Calculations.Step = ProcessResults.Step) AND (AimsSource.ControlStripID = ProcessResults.ControlStripID)"
            cmdText &= " WHERE(((ResultsSource.id) =" & ResultID & "))"
            cmdText &= " ORDER BY ProcessResults.Step;"
            Using adp As OleDbDataAdapter = New OleDbDataAdapter()
                adp.SelectCommand = New OleDbCommand(cmdText.ToString, conn)
                adp.Fill(result, "stepdevs")
            End Using
        End Using
        getResult = result
    End Function

    ''' <summary>
    ''' Fills the table named typ with one header row per ResultsSource record, then widens it with
    ''' Density/Red/Green/Blue columns numbered 1..n. It copies each record's step values into those
    ''' columns. Step values come from a second, narrow query held only in myDataSource.
    ''' </summary>
    Sub SetupData1(ByVal eqID As Integer, ByVal CSID As Integer, ByVal typ As String, ByVal locMonID As Integer)
        Dim myDataSource As New DataTable
        Dim myDataAimsSrc As New DataTable
        Dim RCDSelect As New StringBuilder
        RCDSelect.Append("SELECT ")
        ' The value columns depend on typ: DENS reads raw Results, CALC reads computed
        ' Calculations values, and DEVI reads the deviation columns of the same Calculations rows.
        Select Case typ
            Case "DENS"
                RCDSelect.Append("Results.RDensity,Results.RRed, Results.RGreen, Results.RBlue")
            Case "CALC"
                RCDSelect.Append("Calculations.CDensity,Calculations.CRed, Calculations.CGreen, Calculations.CBlue")
            Case "DEVI"
                RCDSelect.Append("Calculations.DDensity,Calculations.DRed, Calculations.DGreen, Calculations.DBlue")

        End Select
        Select Case typ
            Case "DENS"
                RCDSelect.Append(", ResultsSource.id as ResultsSourceid, Results.Step")
                RCDSelect.Append(" FROM (ResultsSource INNER JOIN Results ON ResultsSource.id = Results.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID")
                RCDSelect.Append(" WHERE ResultsSource.EquipmentID=" & eqID.ToString & " AND AimsSource.ControlstripID=" & CSID.ToString)
                ' A monitor ID of 0 or less adds no filter, so every record for this equipment and
                ' control strip is returned.
                If locMonID > 0 Then
                    RCDSelect.Append(" And (ResultsSource.ID =" & locMonID.ToString & ")")
                End If
                ' Sorting by step is required. The loop below maps the i-th row of a record to
                ' step i by position, not by the Step value, so unsorted or missing steps would
                ' shift values into the wrong columns.
                RCDSelect.Append(" ORDER BY Results.Step;")
            Case Else
                RCDSelect.Append(", ResultsSource.id as ResultsSourceid, Calculations.Step")
                RCDSelect.Append(" FROM (ResultsSource INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID) INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID")
                RCDSelect.Append(" WHERE ResultsSource.EquipmentID=" & eqID.ToString & " AND AimsSource.ControlstripID=" & CSID.ToString)
                If locMonID > 0 Then
                    RCDSelect.Append(" And (ResultsSource.ID =" & locMonID.ToString & ")")
                End If
                RCDSelect.Append(" ORDER BY Calculations.Step;")
        End Select

        Using myConnection As OleDbConnection = New OleDbConnection(myConnString)
            Using myDataAdapter As OleDbDataAdapter = New OleDbDataAdapter()
                myDataAdapter.SelectCommand = New OleDbCommand(RCDSelect.ToString, myConnection)
                myDataAdapter.Fill(myDataSource)
            End Using
            ' Header query. Grouping on the ResultsSource fields collapses the join with the step
            ' rows, so each record appears once, and only if it has at least one step row of this
            ' kind. The eight selected columns are the fixed prefix that SetStatus skips with its
            ' offset of 8.
            Dim RAM As New StringBuilder
            RAM.Append("SELECT ResultsSource.id,AimsSource.id as AimsSourceID, ResultsSource.DateTime,AimsSource.Code, ResultsSource.Comment, ResultsSource.Score")
            RAM.Append(",ResultsSource.EquipmentID, AimsSource.ControlStripID")
            Select Case typ
                Case "DENS"
                    RAM.Append(" FROM((ResultsSource INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) INNER JOIN Results ON ResultsSource.id = Results.ResultsSourceID)")
                Case Else
                    RAM.Append(" FROM((ResultsSource INNER JOIN AimsSource ON ResultsSource.AimsSourceID = AimsSource.ID) ) INNER JOIN Calculations ON ResultsSource.id = Calculations.ResultsSourceID")
            End Select
            RAM.Append(" GROUP BY ResultsSource.id, AimsSource.ID, ResultsSource.DateTime,ResultsSource.DateEntered, AimsSource.Code, ResultsSource.Comment, ResultsSource.Score, ResultsSource.EquipmentID, AimsSource.ControlStripID")
            RAM.Append(" HAVING ResultsSource.EquipmentID=" & eqID.ToString & " AND AimsSource.ControlstripID=" & CSID.ToString)
            If locMonID > 0 Then
                RAM.Append(" And (ResultsSource.ID =" & locMonID.ToString & ")")
            End If
            ' Oldest first. DevTable, RawTable and ClcTable show only row 0, which is the earliest
            ' record, or the single record when a monitor ID was given.
            RAM.Append(" ORDER BY ResultsSource.dateTime,ResultsSource.DateEntered;")
            Using myDataAdapter As OleDbDataAdapter = New OleDbDataAdapter()
                myDataAdapter.SelectCommand = New System.Data.OleDb.OleDbCommand(RAM.ToString(), myConnection)
                ' Fill creates the table under the name typ, so DENS, CALC and DEVI become
                ' separate tables in hisDataSet.
                myDataAdapter.Fill(hisDataSet, typ)
            End Using
        End Using
        Dim iH As Integer
        Dim sTemp As String = ""
        ' sTemp picks the R, C or D prefix of the value column names in the step query. iH is the
        ' number of step groups to add: input steps for DENS, result steps for CALC and DEVI.
        Select Case typ
            Case "DENS"
                sTemp = "R"
                iH = InputSteps
            Case "CALC"
                sTemp = "C"
                iH = ResultSteps
            Case "DEVI"
                sTemp = "D"
                iH = ResultSteps
        End Select
        ' Example: with InputSteps = 3, DENS gains Density1, Red1, Green1, Blue1 through Blue3.
        ' That is 12 integer columns after the 8 header columns.
        For h As Integer = 1 To iH
            Dim Density As New System.Data.DataColumn("Density" & h.ToString, System.Type.GetType("System.Int32"))
            Me.hisDataSet.Tables(typ).Columns.Add(Density)
            Dim RedColumn As DataColumn = New DataColumn("Red" & h.ToString, System.Type.GetType("System.Int32"))
            Me.hisDataSet.Tables(typ).Columns.Add(RedColumn)
            Dim GreenColumn As DataColumn = New DataColumn("Green" & h.ToString, System.Type.GetType("System.Int32"))
            Me.hisDataSet.Tables(typ).Columns.Add(GreenColumn)
            Dim BlueColumn As DataColumn = New DataColumn("Blue" & h.ToString, System.Type.GetType("System.Int32"))
            Me.hisDataSet.Tables(typ).Columns.Add(BlueColumn)
        Next
        ' Each header row is matched to its step rows by record id. The filter runs over the
        ' narrow step table fetched above.
        For j As Integer = 0 To Me.hisDataSet.Tables(typ).Rows.Count - 1
            Dim id As Integer = Me.hisDataSet.Tables(typ).Rows(j).Item("id")
            ' A DataView with no Sort keeps the table's order, so the ORDER BY on Step still holds
            ' inside the filtered view.
            Dim rv As DataView = New DataView(myDataSource)
            rv.RowFilter = "ResultsSourceid=" & id.ToString
            If rv.Count > 0 Then
                For i As Integer = 1 To iH
                    Try
                        ' If a record has fewer step rows than iH, rv.Item(i - 1) throws for each
                        ' missing step. A message is shown every time, and those columns stay
                        ' DBNull.
                        Me.hisDataSet.Tables(typ).Rows(j).Item("Density" & i.ToString) = rv.Item(i - 1).Item(sTemp & "Density")
                        Me.hisDataSet.Tables(typ).Rows(j).Item("Red" & i.ToString) = rv.Item(i - 1).Item(sTemp & "Red")
                        Me.hisDataSet.Tables(typ).Rows(j).Item("Green" & i.ToString) = rv.Item(i - 1).Item(sTemp & "Green")
                        Me.hisDataSet.Tables(typ).Rows(j).Item("Blue" & i.ToString) = rv.Item(i - 1).Item(sTemp & "Blue")
                    Catch ex As Exception
                        MessageBox.Show("Error at item with id " & id.ToString, "Invalid data", MessageBoxButtons.OK)
                    End Try
                Next
            Else
                ' A record with no step rows at all gets 0 in every value column instead of
                ' DBNull. One message names the kind and date of the record.
                For i As Integer = 1 To iH
                    Me.hisDataSet.Tables(typ).Rows(j).Item("Density" & i.ToString) = 0
                    Me.hisDataSet.Tables(typ).Rows(j).Item("Red" & i.ToString) = 0
                    Me.hisDataSet.Tables(typ).Rows(j).Item("Green" & i.ToString) = 0
                    Me.hisDataSet.Tables(typ).Rows(j).Item("Blue" & i.ToString) = 0
                Next
                Dim sHdr As String = ""
                Select Case typ
                    Case "DENS"
                        sHdr = "Density:"
                    Case "CALC"
                        sHdr = "Calculations:"
                    Case "DEVI"
                        sHdr = "Deviations:"
                End Select
                sHdr &= CDate(Me.hisDataSet.Tables(typ).Rows(j).Item("DateTime")).ToString & Chr(13) & Chr(10)

                MessageBox.Show(sHdr & "Invalid data at index: " & id.ToString & Chr(13) & Chr(10) & "Zero data substituted in the table", _
                                "Invalid data", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Next
    End Sub
    ''' <summary>
    ''' Classifies every DEVI value against the inherited Limits into a Status table with the same
    ''' column names. A value is 2 when it is outside a hard limit, 1 when it is outside a warning
    ''' limit, and 0 otherwise. A row is added for each DEVI row.
    ''' </summary>
    Private Sub SetStatus()
        Dim iH As Integer
        Dim Lims(,) As Short

        Dim dTable As New DataTable("Status")
        Dim dsTable As DataTable = Me.hisDataSet.Tables("DEVI")

        ' The first eight DEVI columns are the header fields from SetupData1's grouped query, so
        ' the step values start at index 8. Status column 0 corresponds to DEVI column 8.
        Dim iCtr As Integer = 8
        For n As Integer = iCtr To dsTable.Columns.Count - 1
            dTable.Columns.Add(New DataColumn(dsTable.Columns(n).ColumnName, System.Type.GetType("System.Int32")))
        Next

        Lims = Limits
        Dim newRow As DataRow
        Dim iValue As Integer
        ' With no limits the method returns before adding the table, so TableStatus gives Nothing,
        ' as in the constructor that skips this call.
        If Lims.Length = 0 Then
            Exit Sub
        End If
        iH = 0
        For jx As Integer = 0 To dsTable.Rows.Count - 1
            newRow = dTable.NewRow
            iH = 0
            ' Each pass covers one step's four columns (Density, Red, Green, Blue). iH is that
            ' step's index into the second dimension of Lims, and it is reset for every row.
            For nx As Integer = iCtr To dsTable.Columns.Count - 1 Step 4
                For ix As Integer = 0 To 3
                    ' DBNull values, such as steps that failed to load, are skipped, so that
                    ' Status cell stays empty.
                    If IsDBNull(dsTable.Rows(jx).Item(nx + ix)) = False Then
                        iValue = dsTable.Rows(jx).Item(nx + ix)
                        ' Hard limits are tested before warnings, and a limit of 0 disables its
                        ' test. Rows 0 and 3 are the upper and lower hard limits; rows 1 and 2 are
                        ' the upper and lower warnings. Example: limits 15, 10, -10, -15 with
                        ' value 12 give 1, value 16 gives 2, and value 0 gives 0.
                        If Lims(0, iH) <> 0 AndAlso iValue > Lims(0, iH) Then
                            newRow(nx + ix - iCtr) = 2
                        ElseIf Lims(3, iH) <> 0 AndAlso iValue < Lims(3, iH) Then
                            newRow(nx + ix - iCtr) = 2
                        ElseIf Lims(1, iH) <> 0 AndAlso iValue > Lims(1, iH) Then   'accommodate for warnings
                            newRow(nx + ix - iCtr) = 1
                        ElseIf Lims(2, iH) <> 0 AndAlso iValue < Lims(2, iH) Then
                            newRow(nx + ix - iCtr) = 1
                        Else
                            newRow(nx + ix - iCtr) = 0
                        End If
                    End If
                Next
                iH += 1
            Next
            dTable.Rows.Add(newRow)
        Next
        hisDataSet.Tables.Add(dTable)
    End Sub
    ''' <summary>
    ''' Pivots the first DEVI record into one row per result step, with the step name (0-based
    ''' index) in Parameter and the values from the columns numbered j + 1. The table is always
    ''' added, and it is empty when DEVI has no rows.
    ''' </summary>
    Private Sub DevTable()
        Dim myTable As New DataTable("StepDevs")
        Dim colParam As New DataColumn("Parameter")
        colParam.DataType = System.Type.GetType("System.String")
        myTable.Columns.Add(colParam)
        Dim colDensity As DataColumn = New DataColumn("Density")
        colDensity.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colDensity)
        Dim colRed As DataColumn = New DataColumn("Red")
        colRed.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colRed)
        Dim colGreen As DataColumn = New DataColumn("Green")
        colGreen.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colGreen)
        Dim colBlue As DataColumn = New DataColumn("Blue")
        colBlue.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colBlue)
        ' Only row 0 is shown: the earliest record, or the one selected by a positive monitor ID.
        If Me.hisDataSet.Tables("DEVI").Rows.Count > 0 Then
            For j As Integer = 0 To ResultSteps - 1
                Dim newRow As DataRow = myTable.NewRow
                newRow(0) = Me.CSResultStepName(j)
                newRow(1) = Me.hisDataSet.Tables("DEVI").Rows(0).Item("Density" & (j + 1).ToString)
                newRow(2) = Me.hisDataSet.Tables("DEVI").Rows(0).Item("Red" & (j + 1).ToString)
                newRow(3) = Me.hisDataSet.Tables("DEVI").Rows(0).Item("Green" & (j + 1).ToString)
                newRow(4) = Me.hisDataSet.Tables("DEVI").Rows(0).Item("Blue" & (j + 1).ToString)
                myTable.Rows.Add(newRow)
            Next
        End If
        Me.hisDataSet.Tables.Add(myTable)
    End Sub
    ''' <summary>
    ''' Does the same for raw densities: the first DENS record becomes one row per input step, named
    ''' by the input step names.
    ''' </summary>
    Private Sub RawTable()
        Dim myTable As New DataTable("StepRaw")
        Dim colParam As New DataColumn("Step")
        colParam.DataType = System.Type.GetType("System.String")
        myTable.Columns.Add(colParam)
        Dim colDensity As DataColumn = New DataColumn("Density")
        colDensity.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colDensity)
        Dim colRed As DataColumn = New DataColumn("Red")
        colRed.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colRed)
        Dim colGreen As DataColumn = New DataColumn("Green")
        colGreen.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colGreen)
        Dim colBlue As DataColumn = New DataColumn("Blue")
        colBlue.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colBlue)
        If Me.hisDataSet.Tables("DENS").Rows.Count > 0 Then
            For j As Integer = 0 To InputSteps - 1
                Dim newRow As DataRow = myTable.NewRow
                newRow(0) = Me.CSInputStepName(j)
                newRow(1) = Me.hisDataSet.Tables("DENS").Rows(0).Item("Density" & (j + 1).ToString)
                newRow(2) = Me.hisDataSet.Tables("DENS").Rows(0).Item("Red" & (j + 1).ToString)
                newRow(3) = Me.hisDataSet.Tables("DENS").Rows(0).Item("Green" & (j + 1).ToString)
                newRow(4) = Me.hisDataSet.Tables("DENS").Rows(0).Item("Blue" & (j + 1).ToString)
                myTable.Rows.Add(newRow)
            Next
        End If
        Me.hisDataSet.Tables.Add(myTable)
    End Sub
    ''' <summary>
    ''' Does the same for calculated values: the first CALC record becomes one row per result step.
    ''' </summary>
    Private Sub ClcTable()
        Dim myTable As New DataTable("StepCalc")
        Dim colParam As New DataColumn("Parameter")
        colParam.DataType = System.Type.GetType("System.String")
        myTable.Columns.Add(colParam)
        Dim colDensity As DataColumn = New DataColumn("Density")
        colDensity.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colDensity)
        Dim colRed As DataColumn = New DataColumn("Red")
        colRed.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colRed)
        Dim colGreen As DataColumn = New DataColumn("Green")
        colGreen.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colGreen)
        Dim colBlue As DataColumn = New DataColumn("Blue")
        colBlue.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(colBlue)
        If Me.hisDataSet.Tables("CALC").Rows.Count > 0 Then
            For j As Integer = 0 To ResultSteps - 1
                Dim newRow As DataRow = myTable.NewRow
                newRow(0) = Me.CSResultStepName(j)
                newRow(1) = Me.hisDataSet.Tables("CALC").Rows(0).Item("Density" & (j + 1).ToString)
                newRow(2) = Me.hisDataSet.Tables("CALC").Rows(0).Item("Red" & (j + 1).ToString)
                newRow(3) = Me.hisDataSet.Tables("CALC").Rows(0).Item("Green" & (j + 1).ToString)
                newRow(4) = Me.hisDataSet.Tables("CALC").Rows(0).Item("Blue" & (j + 1).ToString)
                myTable.Rows.Add(newRow)
            Next
        End If
        Me.hisDataSet.Tables.Add(myTable)
    End Sub
#Region "Properties"
    ''' <summary>
    ''' Returns three times the step count for the given kind, for example 15 for DEVI when
    ''' ResultSteps is 5. Any other typ falls through and returns 0.
    ''' </summary>
    Default ReadOnly Property GetHeaderData(ByVal typ As String) As Integer
        Get
            Select Case typ
                Case "DEVI", "CALC"
                    Return Me.ResultSteps * 3

                Case "DENS"
                    Return Me.InputSteps * 3

            End Select
        End Get
    End Property
    ''' <summary>
    ''' Hands out the internal DataSet itself, not a copy.
    ''' </summary>
    ReadOnly Property GetData() As DataSet
        Get
            GetData = hisDataSet
        End Get
    End Property
    ''' <summary>
    ''' The two-argument step name overload decides validity. An empty name for that step and colour
    ''' marks the column as unused, and bInput chooses input steps over result steps.
    ''' </summary>
    Public ReadOnly Property ColumnValid(ByVal cl As Integer, ByVal sColor As String, ByVal bInput As Boolean) As Boolean
        Get
            If bInput = True Then
                If Me.CSInputStepName(cl, sColor) = "" Then
                    Return False
                Else
                    Return True
                End If
            Else
                If Me.CSResultStepName(cl, sColor) = "" Then
                    Return False
                Else
                    Return True
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' iColor is passed as the step index to the one-argument step name overload. bInput chooses
    ''' input or result step names.
    ''' </summary>
    ReadOnly Property ColumnHeader(ByVal iColor As Integer, ByVal bInput As Boolean) As String
        Get
            If bInput = True Then
                Return Me.CSInputStepName(iColor)
            Else
                Return Me.CSResultStepName(iColor)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing when the Status table was never added, either because no limits were defined
    ''' or because the status flag was False.
    ''' </summary>
    ReadOnly Property TableStatus() As DataTable
        Get
            Return hisDataSet.Tables("Status")
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Returns 1 once all three deletions have run. It returns 0 when the record is missing or when
    ''' deleting the ResultsSource, Results or Calculations rows throws.
    ''' </summary>
    Function DeleteRecord(ByVal id As Integer) As Integer
        Dim result As DataSet
        Dim cmdText As String
        ' All three adapters share one connection. Each Update writes its deletions at once, so
        ' later blocks run only after the parent row is already gone.
        Using conn As OleDbConnection = New OleDbConnection(myConnString)
            Using adp As OleDbDataAdapter = New OleDbDataAdapter()

                cmdText = "SELECT * from ResultsSource WHERE ID=" & id.ToString
                ' The command builder creates the DELETE statement from the adapter's
                ' SelectCommand when GetDeleteCommand is called. That is why the select is
                ' assigned before that call, even though the builder is created first here.
                Dim cmb As New OleDbCommandBuilder(adp)
                adp.SelectCommand = New OleDbCommand(cmdText, conn)
                adp.DeleteCommand = cmb.GetDeleteCommand
                result = New DataSet
                adp.Fill(result)
                ' The parent ResultsSource row is deleted first. A missing ID stops the whole
                ' method before any child rows are touched.
                If result.Tables(0).Rows.Count > 0 Then
                    result.Tables(0).Rows(0).Delete()
                    Try

                        ' A failure here shows the message and returns 0, and the Results and
                        ' Calculations rows are left in place.
                        adp.Update(result)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Return 0
                    End Try


                Else
                    MessageBox.Show("Record not found")
                    Return 0

                End If
            End Using
            Using adp As OleDbDataAdapter = New OleDbDataAdapter()

                ' If this Update throws, the parent row has already been deleted, and this method
                ' returns 0 with the Calculations rows still present.
                cmdText = "SELECT * from Results WHERE ResultsSourceID=" & id.ToString
                adp.SelectCommand = New OleDbCommand(cmdText, conn)
                Dim cmb As New OleDbCommandBuilder(adp)
                adp.DeleteCommand = cmb.GetDeleteCommand
                result = New DataSet
                adp.Fill(result)
                ' A record with no Results rows skips the Update and goes on to Calculations.
                If result.Tables(0).Rows.Count > 0 Then
                    For i As Integer = 0 To result.Tables(0).Rows.Count - 1
                        result.Tables(0).Rows(i).Delete()
                    Next
                    Try

                        adp.Update(result)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Return 0
                    End Try
                End If
            End Using

            Using adp As OleDbDataAdapter = New OleDbDataAdapter()


                cmdText = "SELECT * from Calculations WHERE ResultsSourceID=" & id.ToString
                adp.SelectCommand = New OleDbCommand(cmdText, conn)
                Dim cmb As New OleDbCommandBuilder(adp)
                adp.DeleteCommand = cmb.GetDeleteCommand
                result = New DataSet
                adp.Fill(result)
                ' Having no Calculations rows is not an error either, so a record with no child
                ' rows still yields 1.
                If result.Tables(0).Rows.Count > 0 Then
                    For i As Integer = 0 To result.Tables(0).Rows.Count - 1
                        result.Tables(0).Rows(i).Delete()
                    Next
                    Try

                        adp.Update(result)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Return 0
                    End Try
                End If
            End Using

        End Using
        Return 1
    End Function


End Class
