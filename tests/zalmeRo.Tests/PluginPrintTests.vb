Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit
Imports zalmeRo

''' <summary>Plug-in menu items (PluginMenuManager with the example plug-in) and printing a chart and the history.</summary>
Public Class PluginPrintTests

    ''' <summary>A form as PluginMenuManager sees the main window: its name and a Help menu on its menu strip.</summary>
    Private Function MainWindow() As Form
        Dim frm As New Form With {.Name = "MDIParentQC"}
        frm.MainMenuStrip = New MenuStrip With {.Name = "MenuStrip"}
        frm.MainMenuStrip.Items.Add(New ToolStripMenuItem("Help") With {.Name = "ToolStripMenuItemHelp"})
        frm.Controls.Add(frm.MainMenuStrip)
        Return frm
    End Function

    <Fact>
    Public Sub ExamplePluginItemIsAddedBelowItsLevelAndRuns()
        FreshMachine()
        ' The plugins folder beside the program that runs, here the test runner.
        Dim sPlugins As String = Path.Combine(Application.StartupPath, "plugins")
        Directory.CreateDirectory(sPlugins)
        Dim sDll As String = Path.Combine(sPlugins, "ExamplePlugin.dll")
        File.Copy(Path.Combine(RepoRoot(), "010_zalmeRo", "src", "bin", "Debug", "plugins", "ExamplePlugin.dll"), sDll, True)
        Try
            pubSettings.LabType = 0
            Using frm As Form = MainWindow()
                frm.Show()
                Dim manager As New PluginMenuManager
                manager.getPlugins()
                manager.addPluginMenu(frm)
                Dim mnuHelp As ToolStripMenuItem = CType(frm.MainMenuStrip.Items(0), ToolStripMenuItem)
                Assert.Equal("Example plug-in...", mnuHelp.DropDownItems(0).Text)
                mnuHelp.DropDownItems(0).PerformClick()
                Dim frmPlugin As Form = Application.OpenForms("frmExamplePlugin")
                Assert.NotNull(frmPlugin)
                frmPlugin.Close()
            End Using
            ' Level -1 is not below lab type -1: no item.
            pubSettings.LabType = -1
            Using frm As Form = MainWindow()
                Dim manager As New PluginMenuManager
                manager.getPlugins()
                manager.addPluginMenu(frm)
                Assert.Empty(CType(frm.MainMenuStrip.Items(0), ToolStripMenuItem).DropDownItems)
            End Using
        Finally
            File.Delete(sDll)
        End Try
    End Sub

    <Fact>
    Public Sub ANativeDllInThePluginsFolderLeavesThePluginLoaded()
        FreshMachine()
        Dim sPlugins As String = Path.Combine(Application.StartupPath, "plugins")
        Directory.CreateDirectory(sPlugins)
        Dim sDll As String = Path.Combine(sPlugins, "ExamplePlugin.dll")
        Dim sNative As String = Path.Combine(sPlugins, "native.dll")
        File.Copy(Path.Combine(RepoRoot(), "010_zalmeRo", "src", "bin", "Debug", "plugins", "ExamplePlugin.dll"), sDll, True)
        File.Copy(Path.Combine(RepoRoot(), "010_zalmeRo", "src", "bin", "Debug", "libkernel32.so"), sNative, True)
        Try
            pubSettings.LabType = 0
            Using frm As Form = MainWindow()
                Dim manager As New PluginMenuManager
                manager.getPlugins()
                manager.addPluginMenu(frm)
                Assert.Equal("Example plug-in...", CType(frm.MainMenuStrip.Items(0), ToolStripMenuItem).DropDownItems(0).Text)
            End Using
        Finally
            File.Delete(sDll)
            File.Delete(sNative)
        End Try
    End Sub

    ''' <summary>Clicks the form's Print item, accepts the print dialog (default printer) and returns the PDF the
    ''' PDF queue (stubs/printer) leaves in its folder.</summary>
    Private Function PrintedPdf(ByVal frm As Form, ByVal mnuPrint As ToolStripMenuItem) As String
        Dim sPdfDir As String = If(Environment.GetEnvironmentVariable("ZALMERO_PDF_DIR"), "/tmp/zalmeRo-pdf")
        Process.Start("bash", """" & Path.Combine(RepoRoot(), "stubs", "printer", "start") & """").WaitForExit()
        Dim sBefore() As String = Directory.GetFiles(sPdfDir, "*.pdf")
        frm.Show()
        ' The print dialog is modal: accept it once it is open.
        Dim tim As New Timer With {.Interval = 500}
        AddHandler tim.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f IsNot frm AndAlso f.AcceptButton IsNot Nothing Then
                                         tim.Stop()
                                         f.AcceptButton.PerformClick()
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tim.Start()
        mnuPrint.PerformClick()
        Dim sPdf As String = Nothing
        Dim dEnd As Date = Now.AddSeconds(60)
        Do Until sPdf IsNot Nothing OrElse Now > dEnd
            Threading.Thread.Sleep(500)
            sPdf = Directory.GetFiles(sPdfDir, "*.pdf").Except(sBefore).FirstOrDefault()
        Loop
        Assert.NotNull(sPdf)
        Threading.Thread.Sleep(1000)
        Return sPdf
    End Function

    ''' <summary>The output of a poppler tool (pdfinfo, pdftotext) run on the PDF.</summary>
    Private Function Poppler(ByVal sTool As String, ByVal sPdf As String) As String
        Dim psi As New ProcessStartInfo(sTool, """" & sPdf & """ " & If(sTool = "pdftotext", "-", "")) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub PrintingAChartLeavesAOnePagePdf()
        FreshLab()
        AddChartReadings(3)
        Using chart As New frmChart1("Print lab", 1, 1, "C-41", "Proc1", Nothing)
            Assert.Matches("Pages:\s+1\b", Poppler("pdfinfo", PrintedPdf(chart, chart.PrintToolStripMenuItem)))
        End Using
    End Sub

    <Fact>
    Public Sub PrintingTheHistoryPutsEveryReadingOnThePage()
        FreshLab()
        ' The lab as opening it leaves it: its row in the file, its name in the settings.
        Assert.True(New DataLabDetails(pubDataConnect.oleConnection).NewLab("Print lab", "P1"))
        pubSettings.LabName = "Print lab"
        Dim iAim As Integer = AddFilmLineWithAim()
        ' D-min 21 to 24: D-min deviations 1 to 4, scores 3 to 12.
        For i As Integer = 1 To 4
            SaveReading(iAim, New Date(2020, 3, i, 10, 0, 0), 20 + i, 40 + i, 60 + i)
        Next
        Using frm As New frmHistory(1, "Film line", 1, "C-41 Control Strip", Nothing)
            Dim sText As String = Regex.Replace(Poppler("pdftotext", PrintedPdf(frm, frm.PrintToolStripMenuItem)), "\s+", " ")
            Assert.Contains("Date/Time Comment Code Score", sText)
            For i As Integer = 1 To 4
                Assert.Contains(New Date(2020, 3, i).ToString("d"), sText)
                Assert.Contains(String.Format("C41-1 {0} {1} {1} {1} 0 0 0", 3 * i, i), sText)
            Next
            ' The footer: the equipment and the page count.
            Assert.Contains("Film line 1 of 1", sText)
        End Using
    End Sub
End Class
