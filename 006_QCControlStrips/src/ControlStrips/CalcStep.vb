' Evaluates the text formulas held in a control strip's result table against a table of measured
' inputs. CalcTable walks the output table cell by cell, takes the formula at the same row and
' column of the result table, and passes it to Calc. Calc splits a formula into operands and
' operators and turns each operand into a number through parseCmd or parseCmdD. calcResult then
' reduces the two lists one operator at a time with CalcAndRemove. The parsers read the input
' table that CalcTable stores, so Calc only works after CalcTable has set it.
Imports System.Math

Namespace ControlStrips

Public Class CalcStep

    Private _InputTable As DataTable
    Private _ResultTable As DataTable
    Private _OutputTable As DataTable


    ''' <summary>
    ''' The same array both splits the operands and lists the operators, keeping operator i between
    ''' operands i and i+1; "." is not in it, so decimals stay whole.
    ''' </summary>
    Private chActions() As Char = {"*"c, "/"c, "+"c, "-"c}

    Public Sub CalcTable(ByVal InputTable As DataTable, ByRef OutputTable As DataTable, _
                         ByVal ResultTable As DataTable)
        _InputTable = InputTable
        _ResultTable = ResultTable
        _OutputTable = OutputTable

        ' Rows are matched by position, so output row r reads result row r and the result table
        ' needs at least as many rows; each output column name must also exist in the result
        ' table.
        For r As Int32 = 0 To _OutputTable.Rows.Count - 1
            For Each dcol As DataColumn In _OutputTable.Columns
                If (dcol.ColumnName <> "Parameter" AndAlso dcol.ColumnName <> "DisplayOrder") Then
                    If Not IsDBNull(_ResultTable.Rows(r)(dcol.ColumnName)) Then
                        _OutputTable.Rows(r)(dcol.ColumnName) = Calc(_ResultTable.Rows(r)(dcol.ColumnName))
                    Else
                        _OutputTable.Rows(r)(dcol.ColumnName) = DBNull.Value
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' An operand is either a letter D, R, G or B followed by a one-based input row, such as "G2"
    ''' for the Green cell of input row 2, or a plain number. For example, "D2-D1*2" with D2 = 1.5
    ''' and D1 = 0.5 splits into {1.5, 0.5, 2} and {"-", "*"}, multiplies first to get {1.5, 1},
    ''' then subtracts to give 0.5.
    ''' </summary>
    Public Function Calc(ByVal cmd As String) As Double

        If cmd.IndexOfAny(chActions) > -1 Then
            Dim sVals() As String = cmd.Split(chActions)
            Dim dVals As New List(Of Double)
            Dim aActions As List(Of String) = getActions(cmd)
            Dim dArray() As Double = parseCmdD(sVals)
            For i As Int32 = 0 To dArray.GetUpperBound(0)
                dVals.Add(dArray(i))
            Next
            Return calcResult(dVals, aActions)
        Else
            Return parseCmd(cmd)
        End If

    End Function

    Private Function getActions(ByVal cmd As String) As List(Of String)

        Dim dAction As New List(Of String)
        For i As Int32 = 0 To cmd.Length - 1
            If cmd.Substring(i, 1).IndexOfAny(chActions) > -1 Then
                dAction.Add(cmd.Substring(i, 1))
            End If
        Next

        Return dAction
    End Function

    ''' <summary>
    ''' Every operand must be non-empty, since Substring(0, 1) needs at least one character; a
    ''' leading sign or two adjacent operators produce an empty piece. A letter followed by
    ''' non-numeric text gives 0.
    ''' </summary>
    Private Function parseCmdD(ByVal sArray() As String) As Double()

        Dim UPPER As Int32 = sArray.GetUpperBound(0)
        Dim dArray(UPPER) As Double
        Dim sColm As String = ""
        Dim bReturnZero As Boolean = False
        For i As Int32 = 0 To UPPER
            bReturnZero = False
            Dim stmp As String = sArray(i).Substring(0, 1)
            Select Case stmp
                Case "D"
                    sColm = "Density"
                Case "R"
                    sColm = "Red"
                Case "G"
                    sColm = "Green"
                Case "B"
                    sColm = "Blue"
                Case Else
                    bReturnZero = True
            End Select
            If bReturnZero = False Then
                If IsNumeric(sArray(i).Substring(1)) Then
                    Dim idx As Int32 = CInt(sArray(i).Substring(1)) - 1
                    dArray(i) = _InputTable.Rows(idx)(sColm)
                Else
                    dArray(i) = 0
                End If
            Else
                dArray(i) = CDbl(sArray(i))
            End If

        Next

        Return dArray
    End Function

    ''' <summary>
    ''' Single-operand form of parseCmdD. The difference is that a step beyond the input table gives
    ''' 0.
    ''' </summary>
    Private Function parseCmd(ByVal sCmd As String) As Double

        Dim sColm As String = ""
        Dim bReturnZero As Boolean = False
        Dim iResult As Double


        bReturnZero = False
        Dim stmp As String = sCmd.Substring(0, 1)

        Select Case stmp
            Case "D"
                sColm = "Density"
            Case "R"
                sColm = "Red"
            Case "G"
                sColm = "Green"
            Case "B"
                sColm = "Blue"
            Case Else
                bReturnZero = True
        End Select

        If bReturnZero = False Then
            If IsNumeric(sCmd.Substring(1)) Then
                Dim idx As Int32 = CInt(sCmd.Substring(1)) - 1
                If (_InputTable.Rows.Count > idx) Then
                    iResult = _InputTable.Rows(idx)(sColm)
                Else
                    Return 0
                End If
            Else
                iResult = 0
            End If
        Else
            iResult = CDbl(sCmd)
        End If

        Return iResult
    End Function

    ''' <summary>
    ''' Each call reduces one operator and recurses until aActions is empty, then returns the last
    ''' combined value, which is by then the only value left. The leftmost * or / goes first, and
    ''' every - is applied before any +.
    ''' </summary>
    Private Function calcResult(ByVal sVals As List(Of Double), ByVal aActions As List(Of String), _
                                     Optional ByVal iStartVal As Double = 0) As Double

        'do */ first
        Dim idx As Int32 = aActions.IndexOf("*")
        Dim idxDiv As Int32 = aActions.IndexOf("/")
        If idxDiv > -1 AndAlso (idx = -1 OrElse idxDiv < idx) Then idx = idxDiv
        If idx > -1 Then
            iStartVal = CalcAndRemove(sVals, aActions, idx)

            Return calcResult(sVals, aActions, iStartVal)
        End If

        'do -+
        idx = aActions.IndexOf("-")
        If idx > -1 Then
            iStartVal = CalcAndRemove(sVals, aActions, idx)

            Return calcResult(sVals, aActions, iStartVal)
        End If

        idx = aActions.IndexOf("+")
        If idx > -1 Then
            iStartVal = CalcAndRemove(sVals, aActions, idx)

            Return calcResult(sVals, aActions, iStartVal)
        End If

        Return iStartVal

    End Function

    ''' <summary>
    ''' The operator at loc joins values loc and loc+1; removing that operator and the right value
    ''' keeps both lists aligned. Division by zero gives Infinity or NaN, as for any Double.
    ''' </summary>
    Private Function CalcAndRemove(ByVal sVals As List(Of Double), ByVal aActions As List(Of String), _
                                   ByVal loc As Int32) As Double

        Dim iVal As Double
        Select Case aActions(loc)
            Case "*"
                iVal = sVals(loc) * sVals(loc + 1)
            Case "+"
                iVal = sVals(loc) + sVals(loc + 1)
            Case "-"
                iVal = sVals(loc) - sVals(loc + 1)
            Case "/"
                iVal = sVals(loc) / sVals(loc + 1)
        End Select

        aActions.RemoveAt(loc)
        sVals.RemoveAt(loc + 1)
        sVals(loc) = iVal
        Return iVal
    End Function

End Class

End Namespace
