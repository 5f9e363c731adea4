Imports Xunit
Imports System.Windows.Forms
Imports zalmeRo

''' <summary>Equipment setup (Setup > Equipment) and the aims wizard (Setup > Aims, the Lab Status grid's Aim column).</summary>
Public Class EquipmentAimsTests

    ''' <summary>Types iVal into a grid cell as a user does: edit, then move on.</summary>
    Private Sub TypeCell(ByVal dgv As DataGridView, ByVal iRow As Integer, ByVal iCol As Integer, ByVal iVal As Integer)
        ' The target cell is made current and opened for editing; the text goes into the editing
        ' control as typing would.
        dgv.CurrentCell = dgv.Rows(iRow).Cells(iCol)
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = iVal.ToString
        ' Moving to row 0, column 1 ends the edit and commits the value; when the target is that
        ' same cell, the edit stays open until the next call moves on.
        dgv.CurrentCell = dgv.Rows(0).Cells(1)
    End Sub

    <Fact>
    Public Sub EquipmentIsAddedRenamedHiddenRestoredAndDeleted()
        Dim myEq As New DataEquipment(FreshLab())
        ' Adds an E-6 reversal line; the test expects True on success.
        Assert.True(myEq.AddEquipment("E6 line", "E-6 rack processor", "E-6", "R", 3))
        Dim iID As Integer = myEq.EqTable()(0).ID
        Assert.True(myEq.RenameEquipment(iID, "E6 rack", "Rack 2", 3))
        Assert.Equal("Rack 2", myEq.EqTable()(0).Model)
        ' RemoveEquipment with False hides the line (it shows in EqDeletedTable), while with True
        ' below it removes it from both tables.
        myEq.RemoveEquipment(iID, False)
        Assert.Equal(0, myEq.eqCount(True))
        Assert.Equal("E6 rack", myEq.EqDeletedTable()(0).Name)
        ' RestoreEquipment brings the hidden line back into the active count.
        myEq.RestoreEquipment()
        Assert.Equal(1, myEq.eqCount(True))
        myEq.RemoveEquipment(iID, True)
        Assert.Equal(0, myEq.EqTable().Rows.Count + myEq.EqDeletedTable().Rows.Count)
    End Sub

    <Fact>
    Public Sub TypedReferenceStripBecomesAnAimAssignedToEquipmentAndReopenedFromTheGrid()
        Dim sFile As String = FreshLab()
        Assert.True(New DataEquipment(sFile).AddEquipment("E6 line", "E-6 rack processor", "E-6", "R", 3))
        ' True opens the wizard for making a new aim, unlike the later opens, which pass an
        ' existing aim id.
        Using frm As New frmAimsWizard1(True)
            frm.Show()
            frm.rbReversal.Checked = True
            frm.lstControlStripType.SelectedIndex = 0
            frm.txtNewCode.Text = "E6-1"
            frm.btnEnterNewCode.PerformClick()
            ' Reference densities D-max, HD, LD typed into the grid; the last one enables Save refs.
            Dim dgv As DataGridView = frm.InputGridRefs.dgvInput
            ' Rows are D-max, HD and LD; columns are Red, Green and Blue, typed into grid columns
            ' 1 to 3, as column 0 is not typed.
            Dim iRefs(,) As Integer = {{200, 190, 180}, {150, 140, 130}, {50, 40, 30}}
            For r As Integer = 0 To 2
                For c As Integer = 1 To 3
                    TypeCell(dgv, r, c, iRefs(r, c - 1))
                Next
            Next
            Assert.True(frm.btnSaveRefs.Enabled)
            frm.btnSaveRefs.PerformClick()
            For Each row As DataRow In frm.InputGridCorrFactors.inputDataSource.Rows
                ' Every correction-factor row gets Red 2, Green 1, Blue 0.
                row("Red") = 2 : row("Green") = 1 : row("Blue") = 0
            Next
            frm.btnSaveFactors.PerformClick()
            frm.btnSaveAim.PerformClick()
            Assert.Equal(1, frm.ListViewAims.SelectedItems.Count)
            ' Ticking the only equipment assigns the aim to it; the index checked below shows this
            ' is stored by the time the wizard closes.
            frm.lstEquipment.SetItemChecked(0, True)
            frm.btnClose.PerformClick()
        End Using
        Dim iAimID As Integer = CType(New QCAims.QCAims.DataAims(sFile).Aims().Rows(0), QCAims.dsAllAims.DataTableAimsRow).AimSourceID
        Dim tAim As DataTable = New QCAims.QCAims.StepAims(sFile).getAimsStepsByID(iAimID)
        ' The D-max aim is reference plus factor: 200 + 2 = 202, 190 + 1 = 191, 180 + 0 = 180.
        Assert.Equal(New Integer() {202, 191, 180}, {CInt(tAim.Rows(0)("Red")), CInt(tAim.Rows(0)("Green")), CInt(tAim.Rows(0)("Blue"))})
        Assert.Equal(iAimID, New QCAims.QCAims.EquipmentAims(sFile).EquipmentAimsIndex()(0).AimsSourceID)

        ' The grid's Aim column opens the wizard on this aim with its equipment ticked.
        Using frm As New frmAimsWizard1(False, iAimID, 1)
            frm.Show()
            Assert.Equal("E6-1", frm.ListViewAims.SelectedItems(0).Text)
            ' Reopened on this aim, the wizard shows the assigned equipment already ticked.
            Assert.True(frm.lstEquipment.GetItemChecked(0))
            frm.btnClose.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ChangedVariantIsSavedWithTheAim()
        Dim sFile As String = FreshLab()
        ' An E-6 aim of the variant Standard (3), made from reference strips and correction factors.
        Dim myRefs As New QCAims.QCAims.StepReferences(sFile)
        Dim myOfs As New QCAims.QCAims.StepOffsets(sFile)
        Dim myAims As New QCAims.QCAims.StepAims(sFile)
        Dim tRefs As DataTable = myRefs.newRefTable(3)
        Dim tOfs As DataTable = myOfs.newOffsetsTable(3)
        Dim tAim As DataTable = myAims.newAimTable(3)
        ' Reference, offset and aim rows all get the same Red 100, Green 90, Blue 80.
        For Each row As DataRow In tRefs.Rows.Cast(Of DataRow).Concat(tOfs.Rows.Cast(Of DataRow)).Concat(tAim.Rows.Cast(Of DataRow))
            row("Red") = 100 : row("Green") = 90 : row("Blue") = 80
        Next
        ' The reference and offset tables are saved first; the ids they return are passed into
        ' updateAim, which returns the new aim id.
        Dim iAimID As Integer = myAims.updateAim(tAim, 0, "E6", "E6", 3, 3, myRefs.updateRefTable(tRefs, 0, "E6", 3), Nothing, myOfs.updateOffsetTable(tOfs, 0, "E6", 3, 3), Now.AddYears(1), "")
        myAims.UpdateAimSteps(tAim, iAimID)
        ' Unlocked, on the correction-factors step, Change variant offers the strip's variants; Save aim stores the one picked.
        Using frm As New frmAimsWizard1(False, iAimID, 0)
            frm.Show()
            frm.chkShowDetails.Checked = True
            ' The lock button is clicked so the aim's fields can be edited.
            frm.ToolStripButtonLock.PerformClick()
            frm.RadioButtonCFactors.Checked = True
            frm.ChangeVariantForSelectedAimToolStripMenuItem.PerformClick()
            Assert.Equal(2, frm.ComboBoxVariants.Items.Count)
            ' Index 1 picks the strip's other variant, not the Standard one the aim was made with.
            frm.ComboBoxVariants.SelectedIndex = 1
            frm.btnSaveFactors.PerformClick()
            frm.btnSaveAim.PerformClick()
            frm.btnClose.PerformClick()
        End Using
        Dim myInfo As New QCAims.QCAims.AimsInfo(sFile)
        Assert.Equal(0, myInfo.countAims("E6", 3, 3))
        ' After saving, no aims are counted under variant 3 and one under 4, so the aim moved to
        ' the picked variant instead of a copy being made.
        Assert.Equal(1, myInfo.countAims("E6", 3, 4))
    End Sub

    <Fact>
    Public Sub AnAimWithoutExpiryDateOpensAndSavesTheTypedDate()
        Dim sFile As String = FreshLab()
        Dim myAims As New QCAims.QCAims.StepAims(sFile)
        Dim tAim As DataTable = myAims.newAimTable(1)
        For Each row As DataRow In tAim.Rows
            row("Red") = 20 : row("Green") = 20 : row("Blue") = 20
        Next
        ' Made with no reference or offset ids (0 and Nothing) and with an expiry date, which the
        ' SQL below clears.
        Dim iAimID As Integer = myAims.updateAim(tAim, 0, "C41 aim", "C41-1", 1, 1, 0, Nothing, 0, Now.AddYears(1), "")
        myAims.UpdateAimSteps(tAim, iAimID)
        ' An aim brought over from an older lab file may have no expiry date.
        Sqlite(sFile, "UPDATE AimsSource SET ExpiryDate=NULL")
        Using frm As New frmAimsWizard1(False, iAimID, 0)
            frm.Show()
            Assert.Equal("C41 aim", frm.ListViewAims.SelectedItems(0).Text)
            frm.chkShowDetails.Checked = True
            frm.ToolStripButtonLock.PerformClick()
            ' The date is typed in the current culture's short form so it parses as the form
            ' expects.
            frm.txtExpiryDate.Text = New Date(2031, 5, 6).ToShortDateString
            frm.btnSaveAim.PerformClick()
            frm.btnClose.PerformClick()
        End Using
        ' date() turns the stored value into yyyy-mm-dd for a format-free compare.
        Assert.Equal("2031-05-06", Sqlite(sFile, "SELECT date(ExpiryDate) FROM AimsSource"))
    End Sub
End Class
