Imports System.Windows.Forms
Imports Xunit

''' <summary>The history table of one equipment and strip (011), as frmHistory builds it, on a fresh lab file.</summary>
Public Class DataHistoryTests
    Private Function Row(ByVal myRow As DataRow) As String
        Return String.Join(" ", myRow.ItemArray)
    End Function

    <Fact>
    Public Sub HistoryHasARowPerReadingNamedStepsStatusAndReportsMissingSteps()
        Dim sFile As String = FreshTemplate()
        ' Paper line 1 read the RA-4 strip (2) twice; the second reading lacks its third step. Line 2's reading is not its history.
        Dim sSQL As String = "INSERT INTO Equipment (ID, Name, NPR, Enabled) VALUES (1, 'Line A', 'P', 1), (2, 'Line B', 'P', 1);" &
            " INSERT INTO AimsSource (ID, Code, ControlStripID) VALUES (1, 'RA4-1', 2);" &
            " INSERT INTO ResultsSource (id, EquipmentID, AimsSourceID, DateTime) VALUES (2, 1, 1, '2024-03-02 10:00:00'), (1, 1, 1, '2024-03-01 10:00:00'), (3, 2, 1, '2024-03-01 11:00:00');" &
            " INSERT INTO Results (ResultsSourceID, Step, RRed, RGreen, RBlue) VALUES (1, 1, 10, 11, 12), (1, 2, 80, 81, 82), (1, 3, 200, 201, 202), (2, 1, 13, 14, 15), (2, 2, 83, 84, 85), (3, 1, 1, 1, 1);" &
            " INSERT INTO Calculations (ResultsSourceID, Step, CRed, CGreen, CBlue, DRed, DGreen, DBlue) VALUES (1, 1, 10, 11, 12, 4, 3, 0), (1, 2, 80, 81, 82, 0, 0, 0), (1, 3, 120, 120, 120, -1, -6, -11), (2, 1, 13, 14, 15, 1, 1, 1), (2, 2, 83, 84, 85, 1, 1, 1), (2, 3, 120, 120, 120, 1, 1, 1);"
        Sqlite(sFile, sSQL)

        Dim myHistory As Global.QCHistory.DataHistory = Nothing
        Dim asked = Answering(New Dictionary(Of String, DialogResult), Sub() myHistory = New Global.QCHistory.DataHistory(1, 2, True, sFile))
        ' The missing third step of reading 2 is reported once and left empty.
        Assert.Equal({"Invalid data"}, asked)
        Dim tDens As DataTable = myHistory.GetData.Tables("DENS")
        Assert.Equal({1, 2}, From r As DataRow In tDens.Rows Select CInt(r("id")))
        Assert.Equal(" 10 11 12  80 81 82  200 201 202", String.Join(" ", tDens.Rows(0).ItemArray.Skip(8)))
        Assert.Equal(" 13 14 15  83 84 85    ", String.Join(" ", tDens.Rows(1).ItemArray.Skip(8)))
        ' Step tables of the first reading, named by the strip's steps.
        Assert.Equal({"D-min  10 11 12", "LD  80 81 82", "HD  200 201 202"}, From r As DataRow In myHistory.GetData.Tables("StepRaw").Rows Select Row(r))
        Assert.Equal({"D-min  4 3 0", "LD  0 0 0", "HD-LD  -1 -6 -11"}, From r As DataRow In myHistory.GetData.Tables("StepDevs").Rows Select Row(r))
        ' Deviations against the step limits (step 1: 3 / 2 / -2 / -3; step 3: 10 / 7 / -7 / -10): 2 past control, 1 past action.
        Assert.Equal(" 2 1 0  0 0 0  0 0 2", Row(myHistory.TableStatus.Rows(0)))
    End Sub
End Class
