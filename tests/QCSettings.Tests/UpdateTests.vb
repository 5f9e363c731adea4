Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The master-data update's merge rules (QCServices.Tests covers the rows the service adds),
''' through update's own merge functions in the order getUpdates runs them.
''' </summary>
Public Class UpdateTests
    ''' <summary>
    ''' kv alternates a column name and its value, so it needs an even length; each name at i is
    ''' paired with the value at i + 1.
    ''' </summary>
    Private Shared Sub Add(ByVal myTable As DataTable, ByVal ParamArray kv() As Object)
        Dim myRow As DataRow = myTable.NewRow()
        For i As Integer = 0 To kv.Length - 1 Step 2
            myRow(CStr(kv(i))) = kv(i + 1)
        Next
        myTable.Rows.Add(myRow)
    End Sub

    <Fact>
    Public Sub MergeUpdatesLabRowsAndDropsEquipmentAndProcessesNoLongerListed()
        Dim sFile As String = FreshTemplate("lab.mdb")
        Dim myStrips As New Global.QCSettings.zalmeroData.sqlControlStrips
        ' Constraint checks are switched off so rows that fill only some columns, and child rows
        ' for strip 1, are accepted as they are.
        myStrips.EnforceConstraints = False
        ' Description and ReverseOffsets are left null here; the assert below shows the strip
        ' keeps its template values for them.
        Add(myStrips.controlstrips, "id", 1, "Index", 1, "Manufacturer", "Generic", "NPR", "N", "Name", "C-41 new", "Reference", False, "Aim", True, "Hidden", True)
        Add(myStrips.ControlStripVariants, "ControlStripID", 1, "Index", 2, "Name", "Low rep", "Sort", 2)
        Add(myStrips.ProcessInputs, "ControlStripID", 1, "Step", 1, "StepName", "Dmin", "Red", "R", "Green", "G", "Blue", "B", "DisplayOrder", 1)
        Add(myStrips.ProcessResults, "ControlStripID", 1, "Step", 2, "Parameter", "LD-Dmin", "Green", "G2-G1", "Blue", "B2-B1", "DisplayOrder", 2)
        ' SPREADLimit is left null, and the assert below expects the merged limit row to hold null
        ' for it.
        Add(myStrips.ProcessLimits, "ControlStripID", 1, "Step", 1, "UControl", 6, "UAction", 3, "LAction", -3, "LControl", -5)
        Dim myEquipment As New Global.QCSettings.zalmeroData.sqlMasterEquipment
        Add(myEquipment.EquipmentMaster, "Model", "Minilab film processor", "Process", "C-41", "NPR", "N")
        Dim myProcess As New Global.QCSettings.zalmeroData.dsProcess
        Add(myProcess.Process, "ProcessName", "C-41", "NPR", "N", "Description", "C-41 new", "DateTime", Now)

        ' update works directly on the fresh lab.mdb copy, which the later Sqlite queries read.
        Dim myUpdate As New Global.QCSettings.update(sFile)
        Dim iCount As Integer = 0
        For Each sMerge As String In {"updateCS", "updateCSVariants", "updateCSInputs", "updateCSResults", "updateCSLimits", "updateEquipment", "updateProcess"}
            ' The five strip merges share myStrips; the equipment and process merges each take
            ' their own dataset.
            Dim myData As Object = If(sMerge = "updateEquipment", myEquipment, If(sMerge = "updateProcess", CObj(myProcess), myStrips))
            ' The merge functions are private instance methods, so they are called through
            ' reflection; each returns a count of rows changed or removed, summed into iCount.
            iCount += CInt(GetType(Global.QCSettings.update).GetMethod(sMerge, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(myUpdate, {myData}))
        Next
        ' 1 strip, 0 for variants, 1 input, 1 result, 1 limit changed; 5 equipment rows gone; 4 processes gone, 1 changed
        Assert.Equal(14, iCount)

        ' A null from the service keeps a strip's value but clears an input, result or limit value.
        Assert.Equal("C-41 new|1|0|Colour negative film process C-41", Sqlite(sFile, "SELECT Name,Hidden,ReverseOffsets,Description FROM ControlStrips WHERE [Index]=1"))
        ' The template's Standard variant (index 1) stays beside the merged Low rep (index 2).
        Assert.Equal("1|Standard;2|Low rep", Sqlite(sFile, "SELECT [Index],Name FROM ControlStripVariants WHERE ControlStripID=1 ORDER BY [Index]"))
        Assert.Equal("Dmin|null|R", Sqlite(sFile, "SELECT StepName,coalesce(Density,'null'),Red FROM ProcessInputs WHERE ControlStripID=1 AND Step=1"))
        Assert.Equal("null|G2-G1", Sqlite(sFile, "SELECT coalesce(Red,'null'),Green FROM ProcessResults WHERE ControlStripID=1 AND Step=2"))
        Assert.Equal("6|null", Sqlite(sFile, "SELECT UControl,coalesce(SPREADLimit,'null') FROM ProcessLimits WHERE ControlStripID=1 AND Step=1"))
        ' Only the one listed master equipment row is left after the merge.
        Assert.Equal("Minilab film processor|C-41|N", Sqlite(sFile, "SELECT Model,Process,NPR FROM EquipmentMaster"))
        Assert.Equal("C-41|C-41 new", Sqlite(sFile, "SELECT ProcessName,Description FROM Process"))
    End Sub
End Class
