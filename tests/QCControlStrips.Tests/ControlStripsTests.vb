Imports Xunit
Imports QCControlStrips.ControlStrips

''' <summary>
''' Checks how CSSpecs loads a strip definition from a fresh template, and how CalcStep evaluates
''' result formulas. Calc builds a fixed three-step input (Density 50, 120, 200; Red 20, 80, 150)
''' and puts each formula in its own result row. It returns the Density values that CalcTable
''' writes, so formula results compare as Doubles, or DBNull for a Null formula.
''' </summary>
Public Class ControlStripsTests

    <Fact>
    Public Sub SeededStripLoadsStepsResultsAndLimits()
        Dim myCS As New CSSpecs(FreshTemplate(), 1)
        Assert.True(myCS.valid)
        Assert.Equal("C-41 Control Strip", myCS.CSName)
        Assert.Equal("N", myCS.NPR)
        Assert.Equal(New Boolean() {False, True, True, True}, myCS.inputColumns)
        Assert.Equal(3, myCS.InputSteps)
        Assert.Equal("HD", myCS.CSInputStepName(2))
        Assert.Equal(3, CInt(myCS.ResultSteps))
        Assert.Equal("R3-R2", myCS.CSResultStepName(2, "Red"))
        ' Four limits for step 3, from highest to lowest.
        Assert.Equal(New Short() {10, 7, -7, -10}, myCS.getStepLimits(3))
        Assert.Equal(3S, myCS.resultDisplayLookup(3))
    End Sub

    <Fact>
    Public Sub HiddenStripLoadsButMissingStripIsNotValid()
        Dim sFile As String = FreshTemplate()
        Sqlite(sFile, "UPDATE ControlStrips SET Hidden = 1 WHERE ID = 4")
        Assert.True(New CSSpecs(sFile, 4).valid)
        ' IDs 0 and 99 have no strip, so valid is False, while the strip hidden above still loads
        ' as valid.
        Assert.False(New CSSpecs(sFile, 0).valid)
        Assert.False(New CSSpecs(sFile, 99).valid)
    End Sub

    ''' <summary>Each formula goes into the Density column of its own result row.</summary>
    Private Function Calc(ByVal ParamArray sFormulas() As Object) As Object()
        Dim tInput As New DataTable
        tInput.Columns.Add("Density", GetType(Integer))
        tInput.Columns.Add("Red", GetType(Integer))
        tInput.Rows.Add(50, 20)
        tInput.Rows.Add(120, 80)
        tInput.Rows.Add(200, 150)
        Dim tResult As New DataTable
        tResult.Columns.Add("Density")
        Dim tOutput As New DataTable
        tOutput.Columns.Add("Parameter")
        tOutput.Columns.Add("Density", GetType(Double))
        For Each sFormula As Object In sFormulas
            tResult.Rows.Add(sFormula)
            tOutput.Rows.Add("p")
        Next
        Call New CalcStep().CalcTable(tInput, tOutput, tResult)
        Return tOutput.Rows.Cast(Of DataRow)().Select(Function(r) r("Density")).ToArray()
    End Function

    <Fact>
    Public Sub FormulasReferToInputStepsWithSumsAndDifferences()
        ' D2 = step 2 density, R3-R2, D1+D3, * before - before +, a constant, and a Null formula.
        Assert.Equal(New Object() {120.0, 70.0, 250.0, 89.0, 12.0, DBNull.Value},
                     Calc("D2", "R3-R2", "D1+D3", "D1+R1*2-1", "12", DBNull.Value))
    End Sub

    <Fact>
    Public Sub BadFormulasGiveZeroInfinityOrThrow()
        ' A single step beyond the input rows or a step that is no number gives 0; division by 0 gives Infinity.
        Assert.Equal(New Object() {0.0, 0.0, Double.PositiveInfinity}, Calc("D9", "Dx", "D2/0"))
        ' On its own, the out-of-range step D9 gives 0; inside a difference it throws, and so does
        ' a leading minus.
        Assert.ThrowsAny(Of Exception)(Function() Calc("D9-D1"))
        Assert.ThrowsAny(Of Exception)(Function() Calc("-D1"))
    End Sub
End Class
