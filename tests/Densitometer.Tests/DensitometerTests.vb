Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>Readings sent by the densitometer stand-in (stubs/densitometer, started by stubs/start-services)
''' through the serial port into the strip reading grid, set up as frmDensInput sets it up.</summary>
Public Class DensitometerTests
    Private Const sDevice As String = "/dev/ttyUSB97"

    Private Function OpenGrid(ByVal myForm As Form, ByVal sNPR As String, ByRef mySettings As Global.QCSettings.QCsettings.xmlSetting) As Global.InputGrid.InputGridCOM
        ' Without the modem-line shim the port cannot open and the program shows a box that would hang the run.
        Assert.Contains("libtiocm.so", Environment.GetEnvironmentVariable("LD_PRELOAD"))
        Assert.True(File.Exists(sDevice), "run stubs/start-services first")
        CleanSettingsFolder()
        mySettings = New Global.QCSettings.QCsettings.xmlSetting(True)
        mySettings.Port = sDevice
        mySettings.EnableCom = True
        mySettings.AutoID = True
        Dim myTables() As DataTable = StepTables("LD", "MD", "HD")
        Dim myGrid As New Global.InputGrid.InputGridCOM(mySettings)
        myForm.Controls.Add(myGrid)
        myForm.Show()
        myGrid.Initialize(myTables(0), myTables(1), sNPR, "Step", 200, False)
        Return myGrid
    End Function

    Private Sub Feed(ByVal ParamArray sLines() As String)
        Dim psi As New ProcessStartInfo(Path.Combine(RepoRoot(), "stubs", "densitometer", "feed"), String.Join(" ", From s In sLines Select """" & s & """"))
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    Private Function Row(ByVal myGrid As Global.InputGrid.InputGridCOM, ByVal iRow As Integer) As String
        Return String.Join(" ", From myCell As DataGridViewCell In myGrid.dgvInput.Rows(iRow).Cells Select sValue = myCell.Value.ToString())
    End Function

    ''' <summary>Lets the form's timer read the port until bDone or two seconds have passed.</summary>
    Private Sub WaitFor(ByVal bDone As Func(Of Boolean))
        Dim tEnd As Date = Now.AddSeconds(2)
        Do Until bDone() OrElse Now > tEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub ReadingsThroughThePortFillTheGridByTag()
        Using myForm As New Form
            Dim mySettings As Global.QCSettings.QCsettings.xmlSetting = Nothing
            Dim myGrid = OpenGrid(myForm, "P", mySettings)
            ' 3-digit, decimal and 4-digit devices (hundredths, halves rounded to even); the tag picks the column; the next step after Blue.
            Feed("R123 G045 B067", "R1.00 B1.20", "R2006 G1235 B1245")
            WaitFor(Function() Row(myGrid, 2) <> "HD   ")
            Assert.Equal("LD 123 45 67", Row(myGrid, 0))
            Assert.Equal("MD 100  120", Row(myGrid, 1))
            Assert.Equal("HD 201 124 124", Row(myGrid, 2))
        End Using
    End Sub

    <Fact>
    Public Sub FilterMismatchIsAskedAndNoDiscardsYesStopsAsking()
        Using myForm As New Form
            Dim mySettings As Global.QCSettings.QCsettings.xmlSetting = Nothing
            ' A film strip: paper tags (upper-case C M Y) mean the wrong filter set.
            Dim myGrid = OpenGrid(myForm, "N", mySettings)
            Dim answers As New Dictionary(Of String, DialogResult) From {{"Data format", DialogResult.No}}
            Dim asked As New List(Of String)
            Answering(answers, Sub()
                                   Feed("C123 M045 Y067")
                                   WaitFor(Function() asked.Count = 1)
                                   Assert.Equal({"Data format"}, asked)
                                   Assert.Equal("LD   ", Row(myGrid, 0))

                                   answers("Data format") = DialogResult.Yes
                                   Feed("C123 M045 Y067")
                                   WaitFor(Function() Row(myGrid, 0) <> "LD   ")
                                   Assert.False(mySettings.AutoID)
                                   Assert.Equal("LD 123 45 67", Row(myGrid, 0))
                                   Feed("C123 M045 Y067")
                                   WaitFor(Function() Row(myGrid, 1) <> "MD   ")
                                   Assert.Equal(2, asked.Count)
                                   Assert.Equal("MD 123 45 67", Row(myGrid, 1))
                               End Sub, asked)
        End Using
    End Sub
End Class
