Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>The trilinear plot window (005) on a fresh lab file, as the menu item opens it.</summary>
Public Class TrilinearTests
    ''' <summary>
    ''' Searches nested controls too and takes the first match; a missing name throws, because
    ''' element 0 of an empty array is read.
    ''' </summary>
    Private Function Find(Of T As Control)(ByVal myForm As Form, ByVal sName As String) As T
        Return CType(myForm.Controls.Find(sName, True)(0), T)
    End Function

    <Fact>
    Public Sub LastResultOfEachEquipmentGoesToTheTrilinearChart()
        Dim sFile As String = FreshTemplate()
        ' The strip list comes from the master file beside the program.
        File.Copy(FreshTemplate(), Path.Combine(New ApplicationServices.ApplicationBase().Info.DirectoryPath, "QMMaster220.mdb"), True)
        ' Two paper lines and a film line; the paper line A has an older and a newer result of the RA-4 strip (2).
        Sqlite(sFile, "INSERT INTO Equipment (ID, Name, NPR, Enabled) VALUES (1, 'Line A', 'P', 1), (2, 'Line B', 'P', 1), (3, 'Film', 'N', 1);" &
            " INSERT INTO AimsSource (ID, Code, ControlStripID) VALUES (1, 'RA4-1', 2), (2, 'C41-1', 1);" &
            " INSERT INTO ResultsSource (id, EquipmentID, AimsSourceID, DateTime) VALUES (1, 1, 1, '2024-03-01 10:00:00'), (2, 1, 1, '2024-03-02 10:00:00'), (3, 2, 1, '2024-03-01 12:00:00'), (4, 3, 2, '2024-03-02 12:00:00');" &
            " INSERT INTO Calculations (ResultsSourceID, Step, DRed, DGreen, DBlue) VALUES (1, 2, 9, 9, 9), (2, 1, 1, 1, 1), (2, 2, 4, -3, 2), (3, 2, -5, 6, 1), (4, 2, 7, 7, 7);")
        Using myForm As New Global.QCTrilinearPlot.frmTrilinear(sFile, "Lab 1", 1)
            myForm.Show()
            ' DoEvents lets the work queued by Show run before the radio buttons and lists are
            ' used.
            Application.DoEvents()
            Find(Of RadioButton)(myForm, "rbPaper").Checked = True
            Dim lstStrips As ListBox = Find(Of ListBox)(myForm, "ListBoxControlStrips")
            ' With Paper chosen only one strip is expected: RA-4 (ControlStripID 2), the strip the
            ' paper lines' results use.
            Assert.Equal(1, lstStrips.Items.Count)
            lstStrips.SelectedIndex = 0
            ' Index 1 of the parameter list is the one the expected title shows as LD.
            Find(Of ListBox)(myForm, "ListBoxParameter").SelectedIndex = 1
            Find(Of Button)(myForm, "ButtonGetData").PerformClick()
            ' The chart opens as its own frmTrilin window; Single throws unless exactly one is
            ' open.
            Dim myChart As Global.QCTrilinearPlot.frmTrilin = Application.OpenForms.OfType(Of Global.QCTrilinearPlot.frmTrilin)().Single()
            Try
                Assert.Equal("Lab 1: RA-4 Control Strip/LD", myChart.title)
                ' Line A shows its newer result 2 (4, -3, 2) from step 2, not the older result 1
                ' (9, 9, 9); the film line's result 4 is left out under Paper.
                Assert.Equal({"Line A 4 -3 2", "Line B -5 6 1"}, From v In myChart.dataValues Select String.Join(" ", v.name, v.Red, v.Green, v.Blue))
                Assert.Equal(New Single() {8, 5, -5, -8}, From b In myChart.boundaryValues Select b.density)
            Finally
                ' Closed in Finally so the chart window does not outlive a failed assert.
                myChart.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LegendLettersStartAgainAfterTheLastPair()
        Using myChart As New Global.QCTrilinear.ChartTrilinear
            ' 104 values with Red 1 to 104; only the legend letters of the last two are checked.
            myChart.values = Enumerable.Range(1, 104).Select(Function(i) New Global.QCTrilinear.triValues With {.Red = CShort(i)}).ToArray()
            Assert.Equal({"YZ", "a"}, {myChart.values(102).legend, myChart.values(103).legend})
        End Using
    End Sub
End Class
