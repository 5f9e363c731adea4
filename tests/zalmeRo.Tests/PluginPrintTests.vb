Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports zalmeRo

''' <summary>Plug-in menu items (PluginMenuManager with the example plug-in) and printing a chart.</summary>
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
    Public Sub PrintingAChartLeavesAOnePagePdf()
        FreshLab()
        AddChartReadings(3)
        ' The PDF queue (stubs/printer) writes each job into this folder.
        Dim sPdfDir As String = If(Environment.GetEnvironmentVariable("ZALMERO_PDF_DIR"), "/tmp/zalmeRo-pdf")
        Process.Start("bash", """" & Path.Combine(RepoRoot(), "stubs", "printer", "start") & """").WaitForExit()
        Dim sBefore() As String = Directory.GetFiles(sPdfDir, "*.pdf")
        Using chart As New frmChart1("Print lab", 1, 1, "C-41", "Proc1", Nothing)
            chart.Show()
            ' The print dialog is modal: accept it (default printer) once it is open.
            Dim tim As New Timer With {.Interval = 500}
            AddHandler tim.Tick, Sub()
                                     For Each f As Form In Application.OpenForms
                                         If f IsNot chart AndAlso f.AcceptButton IsNot Nothing Then
                                             tim.Stop()
                                             f.AcceptButton.PerformClick()
                                             Exit For
                                         End If
                                     Next
                                 End Sub
            tim.Start()
            chart.PrintToolStripMenuItem.PerformClick()
        End Using
        Dim sPdf As String = Nothing
        Dim dEnd As Date = Now.AddSeconds(60)
        Do Until sPdf IsNot Nothing OrElse Now > dEnd
            Threading.Thread.Sleep(500)
            sPdf = Directory.GetFiles(sPdfDir, "*.pdf").Except(sBefore).FirstOrDefault()
        Loop
        Assert.NotNull(sPdf)
        Threading.Thread.Sleep(1000)
        Dim psi As New ProcessStartInfo("pdfinfo", """" & sPdf & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Assert.Matches("Pages:\s+1\b", p.StandardOutput.ReadToEnd())
        End Using
    End Sub
End Class
