Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports zalmeRo

''' <summary>About's "Check for updated software" against the QCServices stand-in, run here with a data
''' folder of its own, reached through a proxy as the program reaches its hosts.</summary>
Public Class UpdateCheckTests
    <Fact>
    Public Sub UpdateCheckOffersOnlyALaterVersion()
        Dim sData As String = Path.Combine(Path.GetTempPath(), "zalmeRoTest", Guid.NewGuid().ToString("N"))
        Dim sVersion As String = Path.Combine(sData, "version.xml")
        Directory.CreateDirectory(sData)
        File.Copy(Path.Combine(RepoRoot(), "stubs", "QCServices", "data", "version.xml"), sVersion)
        Dim myPort As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        myPort.Start()
        Dim iPort As Integer = CType(myPort.LocalEndpoint, Net.IPEndPoint).Port
        myPort.Stop()
        Dim psi As New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{2}""", Path.Combine(RepoRoot(), "stubs", "QCServices", "bin", "Debug", "QCServices.exe"), iPort, sData))
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using myService As Process = Process.Start(psi)
            myService.StandardOutput.ReadLine()
            Dim myProxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & iPort)
            Try
                Using frm As New frmAbout(True), tmrOffer As New Timer With {.Interval = 50}
                    ' The click handler is non-public, so it is reached by reflection and invoked
                    ' with the button as sender.
                    Dim myCheck As MethodInfo = GetType(frmAbout).GetMethod("btnUpdates_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
                    ' The offer (frmNewVersion, which Answering leaves open) is read and closed here.
                    Dim sOffered As String = ""
                    ' Every 50 ms, records the comment of any open frmNewVersion and closes it;
                    ' sOffered stays empty if none appears.
                    AddHandler tmrOffer.Tick, Sub()
                                                  For Each frmNew As frmNewVersion In Application.OpenForms.OfType(Of frmNewVersion)().ToList()
                                                      sOffered = frmNew.lblComment.Text
                                                      frmNew.Close()
                                                  Next
                                              End Sub
                    tmrOffer.Start()
                    ' The stand-in's own answer is the program's version: up to date.
                    Assert.Equal({"Updates", "Software updates"}, Answering(New Dictionary(Of String, DialogResult), Sub() myCheck.Invoke(frm, {frm.btnUpdates, EventArgs.Empty})))
                    Assert.Equal("", sOffered)
                    ' Raising build 0 to 1 and the comment heading to 2.3.1 makes the served
                    ' version later than the program's.
                    File.WriteAllText(sVersion, File.ReadAllText(sVersion).Replace("<build>0</build>", "<build>1</build>").Replace("zalmeRo 2.3:", "zalmeRo 2.3.1:"))
                    Assert.Equal({"Updates"}, Answering(New Dictionary(Of String, DialogResult), Sub() myCheck.Invoke(frm, {frm.btnUpdates, EventArgs.Empty})))
                    Assert.StartsWith("zalmeRo 2.3.1:", sOffered)
                End Using
            Finally
                Net.WebRequest.DefaultWebProxy = myProxy
                myService.Kill()
            End Try
        End Using
    End Sub
End Class
