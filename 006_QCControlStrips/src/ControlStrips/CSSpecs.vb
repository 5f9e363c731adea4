' Loads one control strip's definition from an Access database through the dsInputs table adapters
' and exposes it to callers: its name, NPR, instructions and flags, its input and result steps,
' per-step limits and a step-to-display-order lookup. The public constructor builds a Jet
' connection string from the file path and calls GetCSData to fill the strip, inputs and results
' tables. It then derives the limits, the per-colour column flags, the two Boolean validity tables
' and the lookup from that data. valid becomes True only when GetCSData finds a strip row plus at
' least one input row and one result row; otherwise the limits, validity tables and lookup stay
' Nothing. CalcResult passes the result table's formulas and a caller's input table to CalcStep.
Imports QCControlStrips.dsInputs
Imports QCControlStrips.dsInputsTableAdapters

Namespace ControlStrips
Public Class CSSpecs


    Private CStripID As Integer
    Private locCSName As String
    Private _VariantName As String
    Private locCSInputs() As String
    Private locCSResults() As String
    Private myConnString As String
    Private dtControlStrips As dsInputs.ControlStripsDataTable
    Private dtControlStripVariants As dsInputs.ControlStripVariantsDataTable
    Private dtProcessInputs As dsInputs.ProcessInputsDataTable
    Private dtProcessResults As dsInputs.ProcessResultsDataTable
    Private locLimits() As Integer
    Private sNPR As String
    Private _Reference As Boolean
    ''' <summary>
    ''' Four flags in the order Density, Red, Green, Blue, each True when at least one input step
    ''' has text in that colour column; starts all False and is replaced by getInputColumns.
    ''' </summary>
    Private inputArray(3) As Boolean
    ''' <summary>
    ''' Same four flags for the result steps, replaced by getResultColumns.
    ''' </summary>
    Private resultArray(3) As Boolean
    ''' <summary>
    ''' Built by InputValidTableSet; stays Nothing when construction stops early, which
    ''' inputColumnsTable checks before returning it.
    ''' </summary>
    Private inputValidTable As DataTable
    Private resultValidTable As DataTable
    ''' <summary>
    ''' Four rows (UControl, UAction, LAction, LControl) by one column per limit row, filled by
    ''' GetLimits.
    ''' </summary>
    Private _limits(,) As Int16
    ''' <summary>
    ''' Set True only at the end of a successful constructor; when it is False, the step properties
    ''' read dtProcessInputs and dtProcessResults, which may be Nothing or empty.
    ''' </summary>
    Public valid As Boolean = False
    ''' <summary>
    ''' Maps each result step number to its display order, built by hashLookupResults.
    ''' </summary>
    Private hashStepDisplay As Generic.Dictionary(Of Int16, Int16)
    Private _densitometer As Boolean
    Private _instructions As String

    ''' <summary>
    ''' The order of calls matters: GetCSData must fill the tables first, and getInputColumns and
    ''' getResultColumns must run before the ValidTableSet calls, because those read inputColumns
    ''' and resultColumns, which return inputArray and resultArray.
    ''' </summary>
    Public Sub New(ByVal fileName As String, ByVal CSID As Integer)

        CStripID = CSID
        ' The file path is wrapped in double quotes so a path containing spaces stays inside the
        ' Data Source value.
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;" & _
        "Data Source=""" & fileName & """"

        ' When GetCSData returns False, nothing else is derived and valid stays False, so an
        ' unknown or empty strip yields an object rather than an exception.
        If GetCSData() Then
            _limits = GetLimits(CSID)
            Try
                inputArray = getInputColumns(CSID)
                resultArray = getResultColumns(CSID)
                resultValidTable = ResultValidTableSet()
                inputValidTable = InputValidTableSet()
                hashStepDisplay = hashLookupResults(CSID)
            Catch ex As Exception
                Throw
            End Try
            valid = True
        End If

    End Sub

    ''' <summary>
    ''' Runs the same loading sequence, then loads the variant name; a VariantID of 0 or less leaves
    ''' _VariantName Nothing.
    ''' </summary>
    Private Sub New(ByVal fileName As String, ByVal CSID As Integer, ByVal VariantID As Integer)

        CStripID = CSID
        myConnString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;" & _
        "Data Source=""" & fileName & """"

        If GetCSData() Then
            _limits = GetLimits(CSID)
            inputArray = getInputColumns(CSID)
            resultArray = getResultColumns(CSID)
            resultValidTable = ResultValidTableSet()
            inputValidTable = InputValidTableSet()
            hashStepDisplay = hashLookupResults(CSID)
            If VariantID > 0 Then getVariant(VariantID)
            valid = True
        End If

    End Sub

    ''' <summary>
    ''' Each row of the step lookup query adds a key _Step with the value DisplayOrder;
    ''' Dictionary.Add throws ArgumentException when two rows share a step, so step numbers must be
    ''' unique per strip.
    ''' </summary>
    Private Function hashLookupResults(ByVal csid As Integer) As Generic.Dictionary(Of Int16, Int16)

        Using myTable As New dsInputsTableAdapters.ProcessResultsStepLookupTableAdapter
            myTable.Connection.ConnectionString = myConnString
            Dim dt As dsInputs.ProcessResultsStepLookupDataTable = myTable.GetData(csid)
            Dim h As New Generic.Dictionary(Of Int16, Int16)
            For Each dr As dsInputs.ProcessResultsStepLookupRow In dt.Rows
                h.Add(dr._Step, dr.DisplayOrder)
            Next
            Return h
        End Using
    End Function

    Private Function GetCSData() As Boolean
        ' An Integer 0 equals Nothing, so a CSID of 0 leaves the function at once with its default
        ' result of False.
        If CStripID = Nothing Then
            Exit Function
        End If

        Dim drControlStrips As dsInputs.ControlStripsRow
        Dim drControlStripVariants As dsInputs.ControlStripVariantsRow

        'Get Strip Details
        Using tblControlStrips As New dsInputsTableAdapters.ControlStripsTableAdapter
            tblControlStrips.Connection.ConnectionString = myConnString
            Try
                dtControlStrips = tblControlStrips.GetData(CStripID)

                ' When the first query returns no rows, the strip is looked up again through
                ' GetDatanotHidden; failure is reported only if both queries come back empty.
                If dtControlStrips.Rows.Count = 0 Then
                    dtControlStrips = tblControlStrips.GetDatanotHidden(CStripID)
                End If
            Catch ex As Exception
                Throw
            End Try
        End Using


        If dtControlStrips.Rows.Count = 0 Then
            Return False
        End If

        ' Only the first strip row is used when more than one is returned.
        drControlStrips = dtControlStrips.Rows(0)
        CSName = drControlStrips.Name
        sNPR = drControlStrips.NPR
        ' A null Instructions value becomes an empty string, so instructions does not return
        ' Nothing once loading gets past this point.
        If drControlStrips.IsInstructionsNull Then
            _instructions = ""
        Else
            _instructions = drControlStrips.Instructions
        End If
        ' Assigned through the densitometer property setter rather than the field.
        densitometer = drControlStrips.Densitometer
        _Reference = drControlStrips.Reference


        'Get Inputs
        Using tblProcessInputs As New dsInputsTableAdapters.ProcessInputsTableAdapter
            tblProcessInputs.Connection.ConnectionString = myConnString
            dtProcessInputs = tblProcessInputs.GetDatabyCSID(CStripID)
        End Using

        ' A strip with no input steps counts as not found, and dtProcessResults is then never
        ' loaded.
        If dtProcessInputs.Rows.Count = 0 Then
            Return False
        End If

        'Get Results
        Using tblProcessResults As New dsInputsTableAdapters.ProcessResultsTableAdapter
            tblProcessResults.Connection.ConnectionString = myConnString
            dtProcessResults = tblProcessResults.GetDatabyCSID(CStripID)
        End Using

        If dtProcessResults.Rows.Count = 0 Then
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Returns flags indexed 0 Density, 1 Red, 2 Green, 3 Blue; a flag becomes True as soon as any
    ''' row has a non-null, non-empty value in that column and never reverts. For example, two rows
    ''' with Density "a" then null and Blue null then "b" give {True, False, False, True}. It reruns
    ''' the inputs query by ID rather than reading dtProcessInputs.
    ''' </summary>
    Private Function getInputColumns(ByVal CStripID As Integer) As Boolean()
        Dim Result(3) As Boolean
        Using myTable As New dsInputsTableAdapters.ProcessInputsTableAdapter
            myTable.Connection.ConnectionString = myConnString
            Using dt As dsInputs.ProcessInputsDataTable = myTable.GetDatabyCSID(CStripID)
                For Each dr As dsInputs.ProcessInputsRow In dt.Rows
                    If Not dr.IsDensityNull Then
                        If dr.Density <> "" Then Result(0) = True
                    End If
                    If Not dr.IsRedNull Then
                        If dr.Red <> "" Then Result(1) = True
                    End If
                    If Not dr.IsGreenNull Then
                        If dr.Green <> "" Then Result(2) = True
                    End If
                    If Not dr.IsBlueNull Then
                        If dr.Blue <> "" Then Result(3) = True
                    End If
                Next
            End Using
        End Using

        Return Result
    End Function
    ''' <summary>
    ''' Same scan as getInputColumns, applied to the result rows.
    ''' </summary>
    Private Function getResultColumns(ByVal CStripID As Integer) As Boolean()
        Dim Result(3) As Boolean
        Using myTable As New dsInputsTableAdapters.ProcessResultsTableAdapter
            myTable.Connection.ConnectionString = myConnString
            Using dt As dsInputs.ProcessResultsDataTable = myTable.GetDatabyCSID(CStripID)
                For Each dr As dsInputs.ProcessResultsRow In dt.Rows
                    If Not dr.IsDensityNull Then
                        If dr.Density <> "" Then Result(0) = True
                    End If
                    If Not dr.IsRedNull Then
                        If dr.Red <> "" Then Result(1) = True
                    End If
                    If Not dr.IsGreenNull Then
                        If dr.Green <> "" Then Result(2) = True
                    End If
                    If Not dr.IsBlueNull Then
                        If dr.Blue <> "" Then Result(3) = True
                    End If
                Next
            End Using
        End Using

        Return Result
    End Function

    ''' <summary>
    ''' Builds a 4 × n Int16 array, n being the number of limit rows in query order. A null limit
    ''' and a zero limit both store 0, so the two cannot be told apart afterwards.
    ''' </summary>
    Private Function GetLimits(ByVal CStripID As Integer) As Int16(,)
        Using tblProcessLimits As New dsInputsTableAdapters.ProcessLimitsTableAdapter
            tblProcessLimits.Connection.ConnectionString = myConnString
            Using dtProcessLimits As dsInputs.ProcessLimitsDataTable = tblProcessLimits.GetDatabyCSID(CStripID)

                Dim counter As Integer
                ' The upper bound is Rows.Count - 1, so 3 limit rows give columns 0 to 2; with no
                ' rows the second dimension is empty and Length is 0.
                Dim LimitsA(3, dtProcessLimits.Rows.Count - 1) As Int16
                counter = 0
                For Each dr As dsInputs.ProcessLimitsRow In dtProcessLimits
                    ' UControl, UAction, LAction, LControl

                    'UControl
                    If dr.IsUControlNull OrElse dr.UControl = Nothing Then
                        LimitsA(0, counter) = Nothing
                    Else
                        LimitsA(0, counter) = dr.UControl
                    End If

                    'UAction
                    If dr.IsUActionNull OrElse dr.UAction = Nothing Then
                        LimitsA(1, counter) = Nothing
                    Else
                        LimitsA(1, counter) = dr.UAction
                    End If

                    'LAction
                    If dr.IsLActionNull OrElse dr.LAction = Nothing Then
                        LimitsA(2, counter) = Nothing
                    Else
                        LimitsA(2, counter) = dr.LAction
                    End If

                    'LControl
                    If dr.IsLControlNull OrElse dr.LControl = Nothing Then
                        LimitsA(3, counter) = Nothing
                    Else
                        LimitsA(3, counter) = dr.LControl
                    End If

                    counter += 1
                Next
                Return LimitsA
            End Using

        End Using
    End Function

    ''' <summary>
    ''' A variantID of 0 equals Nothing and gives an empty name without a query; any other ID takes
    ''' its name from the scalar query.
    ''' </summary>
    Protected Sub getVariant(ByVal variantID As Integer)

        If variantID = Nothing Then
            _VariantName = ""
            Exit Sub
        End If

        Using myTable As New dsInputsTableAdapters.ControlStripVariantsTableAdapter
            myTable.Connection.ConnectionString = myConnString
            _VariantName = myTable.ScalarQueryNamebyIndex(variantID)
        End Using

    End Sub

    Public ReadOnly Property resultDisplayLookup() As Generic.Dictionary(Of Int16, Int16)
        Get
            Return hashStepDisplay
        End Get
    End Property

    Public ReadOnly Property inputColumns() As Boolean()
        Get
            Return inputArray
        End Get
    End Property

    Public ReadOnly Property resultColumns() As Boolean()
        Get
            Return resultArray
        End Get
    End Property

    ''' <summary>
    ''' Throws when construction stopped before InputValidTableSet ran.
    ''' </summary>
    Public ReadOnly Property inputColumnsTable As DataTable
        Get
            If IsNothing(inputValidTable) Then Throw New Exception("Invalid inputs")
            Return inputValidTable
        End Get
    End Property
    Public ReadOnly Property resultColumnsTable As DataTable
        Get
            If IsNothing(resultValidTable) Then Throw New Exception("Invalid outputs")
            Return resultValidTable
        End Get
    End Property

    ''' <summary>
    ''' Gives one Boolean column per colour flagged in inputColumns, plus DisplayOrder, and turns
    ''' each input row into a row marking which flagged colours hold text. Unflagged colours get no
    ''' column, so readers must check that a column exists. It depends on inputArray already being
    ''' set.
    ''' </summary>
    Public Function InputValidTableSet() As DataTable

        Dim mytable As New DataTable
        Dim myColumns() As Boolean = inputColumns
        Dim drInputs As dsInputs.ProcessInputsRow
        Dim drTable As DataRow

        If myColumns(0) Then
            mytable.Columns.Add("Density", Type.GetType("System.Boolean"))
        End If
        If myColumns(1) Then
            mytable.Columns.Add("Red", Type.GetType("System.Boolean"))
        End If
        If myColumns(2) Then
            mytable.Columns.Add("Green", Type.GetType("System.Boolean"))
        End If
        If myColumns(3) Then
            mytable.Columns.Add("Blue", Type.GetType("System.Boolean"))
        End If
        ' DisplayOrder is always added, so the table has between one and five columns.
        mytable.Columns.Add("DisplayOrder", Type.GetType("System.Int16"))

        For Each drInputs In dtProcessInputs.Rows
            drTable = mytable.NewRow
            drTable("DisplayOrder") = drInputs.DisplayOrder

            If myColumns(0) Then
                If Not drInputs.IsDensityNull AndAlso drInputs.Density <> "" Then
                    drTable("Density") = True
                Else
                    drTable("Density") = False
                End If
            End If

            If myColumns(1) Then
                If Not drInputs.IsRedNull AndAlso drInputs.Red <> "" Then
                    drTable("Red") = True
                Else
                    drTable("Red") = False
                End If
            End If

            If myColumns(2) Then
                If Not drInputs.IsGreenNull AndAlso drInputs.Green <> "" Then
                    drTable("Green") = True
                Else
                    drTable("Green") = False
                End If
            End If

            If myColumns(3) Then
                If Not drInputs.IsBlueNull AndAlso drInputs.Blue <> "" Then
                    drTable("Blue") = True
                Else
                    drTable("Blue") = False
                End If
            End If

            mytable.Rows.Add(drTable)
        Next

        Return mytable

    End Function

    ''' <summary>
    ''' Same construction as InputValidTableSet, built over the result rows using the resultColumns
    ''' flags.
    ''' </summary>
    Public Function ResultValidTableSet() As DataTable

        Dim mytable As New DataTable
        Dim myColumns() As Boolean = resultColumns
        Dim drInputs As dsInputs.ProcessResultsRow
        Dim drTable As DataRow

        If myColumns(0) Then
            mytable.Columns.Add("Density", Type.GetType("System.Boolean"))
        End If
        If myColumns(1) Then
            mytable.Columns.Add("Red", Type.GetType("System.Boolean"))
        End If
        If myColumns(2) Then
            mytable.Columns.Add("Green", Type.GetType("System.Boolean"))
        End If
        If myColumns(3) Then
            mytable.Columns.Add("Blue", Type.GetType("System.Boolean"))
        End If
        mytable.Columns.Add("DisplayOrder", Type.GetType("System.Int16"))

        For Each drInputs In dtProcessResults.Rows
            drTable = mytable.NewRow
            drTable("DisplayOrder") = drInputs.DisplayOrder

            If myColumns(0) Then
                If Not drInputs.IsDensityNull AndAlso drInputs.Density <> "" Then
                    drTable("Density") = True
                Else
                    drTable("Density") = False
                End If
            End If

            If myColumns(1) Then
                If Not drInputs.IsRedNull AndAlso drInputs.Red <> "" Then
                    drTable("Red") = True
                Else
                    drTable("Red") = False
                End If
            End If

            If myColumns(2) Then
                If Not drInputs.IsGreenNull AndAlso drInputs.Green <> "" Then
                    drTable("Green") = True
                Else
                    drTable("Green") = False
                End If
            End If

            If myColumns(3) Then
                If Not drInputs.IsBlueNull AndAlso drInputs.Blue <> "" Then
                    drTable("Blue") = True
                Else
                    drTable("Blue") = False
                End If
            End If

            mytable.Rows.Add(drTable)
        Next

        Return mytable

    End Function

    ''' <summary>
    ''' Unlike the validity tables, this checks all four colour columns regardless of resultColumns;
    ''' the array is indexed [colour, row], with colours 0 to 3 being Density, Red, Green, Blue. For
    ''' example, 2 result rows give Boolean(3, 1).
    ''' </summary>
    Public ReadOnly Property ResultValid() As Boolean(,)
        Get
            Dim counter As Integer
            Dim iStep As Integer
            Dim sColm As String = ""
            Dim StepCount As Integer = dtProcessResults.Rows.Count - 1
            Dim storeBOOL(3, StepCount) As Boolean
            For counter = 0 To 3
                For iStep = 0 To StepCount
                    Select Case counter
                        Case 0
                            sColm = "Density"
                        Case 1
                            sColm = "Red"
                        Case 2
                            sColm = "Green"
                        Case 3
                            sColm = "Blue"
                    End Select
                    If IsDBNull(dtProcessResults.Rows(iStep)(sColm)) Then
                        storeBOOL(counter, iStep) = False
                    Else
                        If dtProcessResults.Rows(iStep)(sColm).ToString = "" Then
                            storeBOOL(counter, iStep) = False
                        Else
                            storeBOOL(counter, iStep) = True
                        End If
                    End If
                Next
            Next

            Return storeBOOL
        End Get


    End Property

    ''' <summary>
    ''' st is a zero-based row position in dtProcessResults, not a step number; the four flags for
    ''' that row come back in the same colour order.
    ''' </summary>
    Public ReadOnly Property ResultValid(ByVal st As Int16) As Boolean()
        Get
            Dim counter As Integer
            Dim sColm As String = ""

            Dim StepCount As Integer
            StepCount = dtProcessResults.Rows.Count

            Dim storeBOOL(3) As Boolean
            For counter = 0 To 3
                Select Case counter
                    Case 0
                        sColm = "Density"
                    Case 1
                        sColm = "Red"
                    Case 2
                        sColm = "Green"
                    Case 3
                        sColm = "Blue"
                End Select
                If IsDBNull(dtProcessResults.Rows(st)(sColm)) Then
                    storeBOOL(counter) = False
                Else
                    If dtProcessResults.Rows(st)(sColm).ToString = "" Then
                        storeBOOL(counter) = False
                    Else
                        storeBOOL(counter) = True
                    End If
                End If
            Next

            Return storeBOOL
        End Get


    End Property

    Public ReadOnly Property InputSteps() As Integer
        Get
            Return dtProcessInputs.Rows.Count
        End Get
    End Property

    Public ReadOnly Property ResultSteps() As Int16
        Get
            Return dtProcessResults.Rows.Count
        End Get
    End Property

    Public ReadOnly Property ResultTable() As DataTable
        Get
            Return dtProcessResults
        End Get
    End Property

    Public ReadOnly Property Reference() As Boolean
        Get
            Return _Reference
        End Get
    End Property

    Public Property densitometer() As Boolean
        Get
            Return _densitometer
        End Get
        Set(ByVal value As Boolean)
            _densitometer = value
        End Set
    End Property

    Public ReadOnly Property instructions() As String
        Get
            Return _instructions
        End Get
    End Property

    Public ReadOnly Property NPR() As String
        Get
            Return sNPR
        End Get
    End Property

    Public Property CSName() As String
        Get
            Return locCSName
        End Get
        Set(ByVal sVal As String)
            locCSName = sVal
        End Set
    End Property

    ''' <summary>
    ''' iStep is a zero-based row position; the StepName cell is converted implicitly to String.
    ''' </summary>
    Public ReadOnly Property CSInputStepName(ByVal iStep As Int32) As String
        Get
            Return dtProcessInputs.Rows(iStep)("StepName")
        End Get
    End Property

    Public ReadOnly Property CSInputDisplayOrder(ByVal iStep As Int32) As String
        Get
            Return dtProcessInputs.Rows(iStep)("DisplayOrder")
        End Get
    End Property

    ''' <summary>
    ''' sColor must be a column name of the inputs table, such as "Density"; a DBNull cell gives "".
    ''' </summary>
    Public ReadOnly Property CSInputStepName(ByVal iStep As Int32, ByVal sColor As String) As String
        Get
            If IsDBNull(dtProcessInputs.Rows(iStep)(sColor)) Then
                Return ""
            Else
                Return dtProcessInputs.Rows(iStep)(sColor).ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same as the input overload but reads the results table; both DBNull and empty text give "".
    ''' </summary>
    Public ReadOnly Property CSResultStepName(ByVal iStep As Int32, ByVal sColor As String) As String
        Get
            If IsDBNull(dtProcessResults.Rows(iStep)(sColor)) Then
                Return ""
            Else
                If dtProcessResults.Rows(iStep)(sColor).ToString = "" Then
                    Return ""
                Else
                    Return dtProcessResults.Rows(iStep)(sColor).ToString
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' The result step's name comes from its Parameter column.
    ''' </summary>
    Public ReadOnly Property CSResultStepName(ByVal iStep As Int32) As String
        Get
            Return dtProcessResults.Rows(iStep)("Parameter").ToString
        End Get
    End Property

    Public ReadOnly Property CSResultDisplayOrder(ByVal iStep As Int32) As String
        Get
            Return dtProcessResults.Rows(iStep)("DisplayOrder").ToString
        End Get
    End Property

    ''' <summary>
    ''' CSstep is one-based, so step 1 reads column 0 of _limits. For example, with limits for 3
    ''' steps, getStepLimits(2) returns column 1 as {UControl, UAction, LAction, LControl}. A step
    ''' past the last column throws IndexOutOfRangeException.
    ''' </summary>
    Public Function getStepLimits(ByVal CSstep As Integer) As Int16()

        Dim sendLimits(3) As Int16
        ' Comparing Length with Nothing means Length = 0, so with no limit rows four zeros are
        ' returned.
        If _limits.Length = Nothing Then Return sendLimits

        For cnt As Integer = 0 To 3
            sendLimits(cnt) = _limits(cnt, CSstep - 1)
        Next
        Return sendLimits
    End Function

    Public ReadOnly Property Limits() As Int16(,)
        Get
            Return _limits
        End Get
    End Property

    Public ReadOnly Property VariantName() As String
        Get
            Return _VariantName
        End Get
    End Property

    ''' <summary>
    ''' tCalculations is filled in place: each of its cells except Parameter and DisplayOrder
    ''' receives the value of the formula in the same row and column of ResultTable, evaluated
    ''' against tInput.
    ''' </summary>
    Public Sub CalcResult(ByVal tInput As DataTable, ByRef tCalculations As DataTable)
        Dim myCalc As New CalcStep
        myCalc.CalcTable(tInput, tCalculations, Me.ResultTable)
        myCalc = Nothing
    End Sub

End Class

End Namespace
