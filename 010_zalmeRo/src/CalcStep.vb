''' <summary>
''' Evaluates a small arithmetic formula for each output cell and writes the numeric result into the
''' output table. CalcTable takes each formula text from the same row and column of the result table
''' and passes it to Calc. Calc splits the text into operands and operators. parseCmdD turns each
''' operand into a number: either a literal, or a Density, Red, Green or Blue value looked up by
''' 1-based row in the input table. calcResult then folds the two lists together through
''' CalcAndRemove. The three tables are held by reference, so results land directly in the caller's
''' output table.
''' </summary>
Public Class CalcStep
	Private _InputTable As DataTable
	Private _ResultTable As DataTable
	Private _OutputTable As DataTable

	Public Sub New(ByVal InputTable As DataTable, ByRef OutputTable As DataTable, ByVal ResultTable As DataTable)
		_InputTable = InputTable
		_ResultTable = ResultTable
		_OutputTable = OutputTable
	End Sub
	Public Sub CalcTable()
		Dim i As Integer
		Dim j As Integer = 0
		Dim oCol As DataColumn
		' Row i of the result table is paired with row i of the output table, so the result table
		' needs at least as many rows and a column for every non-Parameter output column name.
		For i = j To _OutputTable.Rows.Count - 1
			For Each oCol In _OutputTable.Columns
				If Not oCol.ColumnName = "Parameter" Then
					If Not IsDBNull(_ResultTable.Rows(i).Item(oCol.ColumnName)) Then
						Dim dResult As Double = Calc(CStr(_ResultTable.Rows(i).Item(oCol.ColumnName)))
						' An unresolved row reference yields NaN, which survives every arithmetic
						' step, so that cell keeps its previous value instead of being
						' overwritten.
						If Not Double.IsNaN(dResult) Then _OutputTable.Rows(i).Item(oCol.ColumnName) = dResult
					End If
				End If
			Next
		Next
	End Sub
	Public Function Calc(ByVal cmd As String) As Double
		Dim aOper() As Char = {"*"c, "/"c, "+"c, "-"c}
		If cmd.IndexOfAny(aOper) > -1 Then					'look for * / + -
			Dim aInputWithOper() As String
			' Splitting on the operator characters gives one more piece than there are operators.
			' For example, "D2*2+R1" gives D2, 2 and R1 with operators * and +, so values k and
			' k+1 surround operator k.
			aInputWithOper = cmd.Split(aOper)
			Dim lstNum As New List(Of Double)
			Dim lstOper As List(Of String)
			lstOper = getActions(cmd)
			Dim actNumbers() As Double = parseCmdD(aInputWithOper)

			Dim i As Integer
			For i = 0 To actNumbers.GetUpperBound(0)
				lstNum.Add(actNumbers(i))							'turn a numbers array to a number list
			Next
			Return calcResult(lstNum, lstOper, 0.0)
		Else
			Return parseCmdD(New String() {cmd})(0)
		End If
	End Function
	Private Function getActions(ByVal cmd As String) As List(Of String)
		Dim aOper() As Char = {"*"c, "/"c, "+"c, "-"c}
		Dim aReturn As New List(Of String)
		Dim i As Integer
		' Operators are collected in text order, matching the order of the gaps Split leaves in
		' Calc.
		For i = 0 To cmd.Length - 1
			If cmd.Substring(i, 1).IndexOfAny(aOper) > -1 Then
				aReturn.Add(cmd.Substring(i, 1))
			End If
		Next
		Return aReturn
	End Function
	''' <summary>
	''' Integer counterpart of parseCmdD that hands each entry to the single-string overload.
	''' </summary>
	Private Function parseCmd(ByVal sArray() As String) As Integer()
		Dim	ReturnArray(sArray.GetUpperBound(0)) As Integer
		For i As Integer = 0 To sArray.GetUpperBound(0)
			ReturnArray(i) = parseCmd(sArray(i))
		Next
		Return ReturnArray
	End Function
	Private Function parseCmdD(ByVal sArray() As String) As Double()
		Dim ReturnArray(sArray.GetUpperBound(0)) As Double
		Dim ColName As String = ""
		Dim bFlag As Boolean = False

		For i As Integer = 0 To sArray.GetUpperBound(0)
			Dim iTemp As Integer
			bFlag = False
			If sArray(i).Length = 0 Then
				ReturnArray(i) = If(i = 0, 0.0, Double.NaN)		'a leading sign counts from zero; an empty operand between two signs has no value
				Continue For
			End If
			' Matching is case-sensitive; a token starting with any other character, including a
			' lowercase letter, is converted whole with CDbl, which throws on non-numeric text.
			Select Case sArray(i).Substring(0, 1)					'get first character
				Case "D"
					ColName = "Density"
				Case "R"											'Red
					ColName = "Red"
				Case "G"
					ColName = "Green"
				Case "B"
					ColName = "Blue"
				Case Else
					bFlag = True
			End Select

			If Not bFlag Then
				If IsNumeric(sArray(i).Substring(1)) Then			'D2 keeps the number 2 and reads the value from row 2 of the input table
					iTemp = CInt(sArray(i).Substring(1)) - 1
					If iTemp >= 0 AndAlso _InputTable.Rows.Count > iTemp Then		'make sure the row exists in the input table
						ReturnArray(i) = CDbl(_InputTable.Rows(iTemp).Item(ColName))
					Else
						MessageBox.Show("Calculation error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
						ReturnArray(i) = Double.NaN
					End If
				Else
					' A known letter with no numeric suffix, such as "D" alone, counts as 0.
					ReturnArray(i) = 0
				End If
			Else
				ReturnArray(i) = CDbl(sArray(i))
			End If
		Next
		Return ReturnArray
	End Function
	''' <summary>
	''' Same lookup as one parseCmdD entry, but CInt rounds the table value or literal to a whole
	''' number.
	''' </summary>
	Private Function parseCmd(ByVal sCmd As String) As Integer
		Dim ColName As String = ""
		Dim bFlag As Boolean = False
		Select Case sCmd.Substring(0, 1)					'get the first char of the characters
			Case "D"
				ColName = "Density"
			Case "R"
				ColName = "Red"
			Case "G"
				ColName = "Green"
			Case "B"
				ColName = "Blue"
			Case Else
				bFlag = True
		End Select

		If Not bFlag Then
			If IsNumeric(sCmd.Substring(1)) Then					'the characters after the first give the row number
				Dim iRow As Integer = CInt(sCmd.Substring(1)) - 1
				If _InputTable.Rows.Count > iRow Then 				'make sure the row exists in the input table
					Return CInt(_InputTable.Rows(iRow).Item(ColName))
				Else
					MessageBox.Show("Calculation error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If

			Else
				Return 0
			End If
		Else
			Return CInt(sCmd)
		End If
	End Function
	''' <summary>
	''' Reduces the lists one operator at a time and recurses after each step: first the leftmost *
	''' or /, then the leftmost -, then the leftmost +. For example, 2+3*4 does 3*4=12 and then
	''' 2+12=14. iStartVal carries the latest result, which is the answer once no operators remain.
	''' </summary>
	Private Function calcResult(ByVal sVals As List(Of Double), ByVal aActions As List(Of String), ByVal iStartVal As Double) As Double
		Dim iPos As Integer = aActions.FindIndex(Function(a) a = "*" OrElse a = "/")
		If iPos > -1 Then
			iStartVal = CalcAndRemove(sVals, aActions, iPos)
			Return calcResult(sVals, aActions, iStartVal)
		End If
		iPos = aActions.IndexOf("/")
		If iPos > -1 Then
			iStartVal = CalcAndRemove(sVals, aActions, iPos)
			Return calcResult(sVals, aActions, iStartVal)
		End If
		iPos = aActions.IndexOf("-")
		If iPos > -1 Then
			iStartVal = CalcAndRemove(sVals, aActions, iPos)
			Return calcResult(sVals, aActions, iStartVal)
		End If
		iPos = aActions.IndexOf("+")
		If iPos > -1 Then
			iStartVal = CalcAndRemove(sVals, aActions, iPos)
			Return calcResult(sVals, aActions, iStartVal)
		End If
		Return iStartVal
	End Function
	''' <summary>
	''' Drops the operator and the right value and puts the result in place of the left value, so
	''' both lists stay aligned. Division by zero gives Infinity or NaN, not an exception.
	''' </summary>
	Private Function CalcAndRemove(ByVal sVals As List(Of Double), ByVal aActions As List(Of String), ByVal loc As Integer) As Double
		Dim retVal As Double
		Select Case aActions(loc)			'take two values and do the operation
			Case "*"
				retVal = sVals(loc) * sVals(loc + 1)
			Case "+"
				retVal = sVals(loc) + sVals(loc + 1)
			Case "-"
				retVal = sVals(loc) - sVals(loc + 1)
			Case "/"
				retVal = sVals(loc) / sVals(loc + 1)
		End Select
		aActions.RemoveAt(loc)		'remove operational signs according to position number(location) from list
		sVals.RemoveAt(loc + 1)
		sVals(loc) = retVal			'replace the first one into result number
		Return retVal
	End Function
End Class
