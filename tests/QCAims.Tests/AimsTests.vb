Imports Xunit
Imports QCAims.QCAims

''' <summary>
''' Exercises the aims library on a file from FreshTemplate, which each test calls for itself: aims
''' built from references, offsets and adjustments, aims assigned to equipment, and tables saved
''' with missing or empty cells. Steps writes the r-th value into every colour column of row r, and
''' Reds reads back the Red column. With these two helpers a whole strip can be written or checked
''' as one short integer list.
''' </summary>
Public Class AimsTests

    ''' <summary>Puts iVals(r) into the Red, Green and Blue cells of row r.</summary>
    Private Function Steps(ByVal tbl As DataTable, ByVal ParamArray iVals() As Integer) As DataTable
        ' iVals needs at least as many values as tbl has rows, or iVals(r) throws; any extra
        ' values are ignored.
        For r As Integer = 0 To tbl.Rows.Count - 1
            For Each sCol As String In New String() {"Red", "Green", "Blue"}
                tbl.Rows(r)(sCol) = iVals(r)
            Next
        Next
        Return tbl
    End Function

    Private Function Reds(ByVal tbl As DataTable) As Integer()
        Return tbl.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Red"))).ToArray()
    End Function

    <Fact>
    Public Sub ReferenceReadingsBecomeStoredAimsThatAreCountedAndRecalculated()
        ' E-6 (strip 3) is read against a reference strip; its results are R1, R2, R3 (and G, B).
        Dim sFile As String = FreshTemplate()
        Dim myRefs As New StepReferences(sFile)
        ' The ID argument is 0 here. The later update passes iRefID instead, which rewrites this
        ' same reference rather than adding another.
        Dim iRefID As Integer = myRefs.updateRefTable(Steps(myRefs.newRefTable(3), 200, 150, 50), 0, "E6-1", 3)
        Dim myOfs As New StepOffsets(sFile)
        Dim iOfsID As Integer = myOfs.updateOffsetTable(Steps(myOfs.newOffsetsTable(3), 2, 1, 0), 0, "E6-1", 3, 0)
        Dim myAdj As New AdjustmentSource(sFile)
        Assert.True(myAdj.addAdjustment("Warm", "warmer balance", 3, Steps(myAdj.newUpdateAdjustmentTable(3), 0, -1, 3)))
        Dim iAdjID As Integer = myAdj.getSourceID("Warm", 3).Value

        Dim myAims As New StepAims(sFile)
        Dim tAim As DataTable = myAims.newAimTable(3)
        Dim tSum As DataTable = myAims.AddTables(myRefs.GetRefsByID(iRefID), myOfs.GetOffsets(iOfsID), New StepAdjustments(sFile).GetAdjustments(iAdjID))
        ' Red per step is reference + offset + adjustment: 200+2+0=202, 150+1+0=150, 50+0+3=53.
        ' These are the values read back from the saved aim.
        Specs.csSpecs.CalcResult(tSum, tAim)
        Dim iAimID As Integer = myAims.updateAim(tAim, 0, "E6 aim", "E6-1", 3, 0, iRefID, iAdjID, iOfsID, Now.AddYears(1), "")
        Assert.True(iAimID > 0)
        Assert.Equal(New Integer() {202, 150, 53}, Reds(New StepAims(sFile).getAimsStepsByID(iAimID)))
        Assert.Equal(1, New CountAims(sFile).countAims())

        ' A new reading of step 1 changes its three stored aims when the aim is recalculated.
        Dim sMsg As String = ""
        ' With the references unchanged, recalculation reports 0. After step 1's reference goes
        ' from 200 to 210 it reports 3, and the Red aim becomes 210+2+0=212.
        Assert.Equal(0, New calcAims(sFile).reCalculateAim(iAimID, sMsg))
        myRefs.updateRefTable(Steps(myRefs.GetRefsByID(iRefID), 210, 150, 50), iRefID, "E6-1", 3)
        Assert.Equal(3, New calcAims(sFile).reCalculateAim(iAimID, sMsg))
        Assert.Equal(New Integer() {212, 150, 53}, Reds(New StepAims(sFile).getAimsStepsByID(iAimID)))
    End Sub

    <Fact>
    Public Sub AimIsAssignedToEquipmentAndRemovedAgain()
        Dim sFile As String = FreshTemplate()
        Dim sSQL As String = "INSERT INTO Equipment (ID, Name, NPR, Enabled) VALUES (1, 'Film line', 'N', 1);" &
            " INSERT INTO EquipmentIndex (EquipmentID) VALUES (1);" &
            " INSERT INTO AimsSource (ID, Code, Aim, ControlStripID, ControlVariantID) VALUES (5, 'C41-1', 'C41 aim', 1, 1);"
        Sqlite(sFile, sSQL)
        Dim myEq As New EquipmentAims(sFile)
        Assert.False(myEq.isAimAssigned(1, 5))
        Assert.True(myEq.UpdateAddShareTable(1, "N", "C-41 Control Strip", 1, 5, 1))
        Assert.True(myEq.isAimAssigned(1, 5))
        ' Only ControlVariantID 1 is inserted by this test, so the variant name Standard comes
        ' from the template's own data.
        Dim eqRow As Global.QCAims.dsEquipmentIndex.EquipmentAimsRow = myEq.EquipmentAimsIndex().Select("AimsSourceID=5")(0)
        Assert.Equal("Film line", eqRow.Name)
        Assert.Equal("Standard", eqRow.VariantName)
        Assert.True(myEq.RemoveShareTable(1, 1, 5))
        Assert.False(myEq.isAimAssigned(1, 5))
    End Sub

    <Fact>
    Public Sub AdjustmentWithFewerStoredFactorsThanStepsStillLoads()
        Dim myAdj As New AdjustmentSource(FreshTemplate())
        Dim tAdj As DataTable = myAdj.newUpdateAdjustmentTable(3)
        ' Dropping the third row leaves two factors for a three-step adjustment. When loaded back,
        ' the table still has three rows, and the third Red is DBNull.
        tAdj.Rows.RemoveAt(2)
        Assert.True(myAdj.addAdjustment("Warm", "", 3, Steps(tAdj, 1, 2)))
        Dim tLoaded As DataTable = myAdj.getAdjustmentTable(myAdj.getSourceID("Warm", 3).Value, 3)
        Assert.Equal(2, CInt(tLoaded.Rows(1)("Red")))
        Assert.True(IsDBNull(tLoaded.Rows(2)("Red")))
    End Sub

    <Fact>
    Public Sub AimWithAnEmptyDensityCellIsSaved()
        ' B&W film (strip 4): Base+Fog, Speed and Contrast in visual density; Contrast left empty.
        Dim sFile As String = FreshTemplate()
        Dim myAims As New StepAims(sFile)
        Dim tAim As DataTable = myAims.newAimTable(4)
        ' Only the first two Density cells are set; the third stays empty, yet all three step rows
        ' are stored.
        tAim.Rows(0)("Density") = 20 : tAim.Rows(1)("Density") = 100
        Dim iAimID As Integer = myAims.updateAim(tAim, 0, "BW aim", "BW-1", 4, 0, 0, Nothing, 0, Now.AddYears(1), "")
        Assert.Equal(3, New StepAims(sFile).getAimsStepsByID(iAimID).Rows.Count)
    End Sub
End Class
