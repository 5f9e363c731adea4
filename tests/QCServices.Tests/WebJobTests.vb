Imports System.IO
Imports Xunit
Imports zalmeRo

''' <summary>
''' The web jobs against the QCServices stand-in (stubs/start-services, 127.0.0.1:8765), reached
''' as the program reaches its hosts: through a proxy, as http_proxy does for the program.
''' </summary>
Public Class WebJobTests
    Shared Sub New()
        ' WaitForExit holds the tests back until the script has finished; its exit code is not
        ' checked.
        Process.Start("bash", """" & Path.Combine(RepoRoot(), "stubs", "start-services") & """").WaitForExit()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:8765")
    End Sub

    <Fact>
    Public Sub GetUpdatesAddsTheServiceMasterDataToTheLabFile()
        Dim sFile As String = FreshTemplate("lab.mdb")
        Dim iCount As Integer = 0
        Dim sMsg As String = ""
        ' getUpdates returns the number of added records through iCount, and returns sMsg, which
        ' the assertion shows if the update fails.
        Assert.True(New Global.QCSettings.update(sFile).getUpdates("LAB1", "12345678", iCount, sMsg), sMsg)
        ' One strip with 2 inputs, 2 results and 2 limits, one equipment model and one process more than the template.
        Assert.Equal(9, iCount)
        ' Sqlite returns rows joined by ";" and columns by "|", as the expected strings show;
        ' Index is bracketed because it is an SQL keyword.
        Assert.Equal("C-41 Short Strip|N", Sqlite(sFile, "SELECT Name,NPR FROM ControlStrips WHERE [Index]=7"))
        Assert.Equal("D-min|R;HD|R", Sqlite(sFile, "SELECT StepName,Red FROM ProcessInputs WHERE ControlStripID=7 ORDER BY Step"))
        Assert.Equal("R1;R2-R1", Sqlite(sFile, "SELECT Red FROM ProcessResults WHERE ControlStripID=7 ORDER BY Step"))
        Assert.Equal("5;10", Sqlite(sFile, "SELECT UControl FROM ProcessLimits WHERE ControlStripID=7 ORDER BY Step"))
        Assert.Equal("7|C-41", Sqlite(sFile, "SELECT COUNT(*),(SELECT Process FROM EquipmentMaster WHERE Model='Dip and dunk film processor') FROM EquipmentMaster"))
        Assert.Equal("6|N", Sqlite(sFile, "SELECT COUNT(*),(SELECT NPR FROM Process WHERE ProcessName='ECN-2') FROM Process"))
    End Sub

    <Fact>
    Public Sub WebBackupRoundTrip()
        CleanSettingsFolder()
        ' Replacing the global with fresh settings keeps this test from depending on what earlier
        ' tests left in pubSettings.
        pubSettings = New QCSettings.QCsettings.xmlSetting(True)
        Dim sFile As String = FreshTemplate("backup.mdb")
        Dim sRestored As String = Path.Combine(Path.GetDirectoryName(sFile), "restored.mdb")
        ' Backup and restore report different success texts; both end in "; files match", the text
        ' that Transfer waits for.
        Assert.Equal("Transfer completed successfully; files match", Transfer(frmTransferStatus.eMode.backup, sFile))
        Assert.Equal("Transfer complete; files match", Transfer(frmTransferStatus.eMode.restore, sRestored))
        Assert.Equal(File.ReadAllBytes(sFile), File.ReadAllBytes(sRestored))
        ' List files and Delete selected file, as frmWebBackup calls them.
        Using ws As New zalmeroQCDataBackup.MTOMWse
            ' QCTEST01 is the folder Transfer used, so the uploaded backup.mdb is listed there
            ' until DeleteFile removes it.
            Assert.Contains("backup.mdb", ws.GetFilesList("QCTEST01"))
            Assert.Equal("backup.mdb", ws.GetFilesListDS("QCTEST01").Tables(0).Rows(0)(0))
            Assert.True(ws.DeleteFile("QCTEST01", "backup.mdb"))
            Assert.DoesNotContain("backup.mdb", ws.GetFilesList("QCTEST01"))
        End Using
    End Sub

    <Fact>
    Public Sub RestoreOfAFileMissingOnTheServerReportsTheFailure()
        Dim asked As New List(Of String)
        Using frm As New frmTransferStatus
            frm.mode = frmTransferStatus.eMode.restore
            ' A random name in the temp folder keeps the failed restore from touching any existing
            ' file.
            frm.filename = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb")
            frm.serverFileName = "missing.mdb"
            frm.folder = "QCTEST01"
            Dim dEnd As Date = Now.AddSeconds(60)
            Answering(New Dictionary(Of String, Windows.Forms.DialogResult), Sub()
                                                                                  frm.Show()
                                                                                  Do
                                                                                      Windows.Forms.Application.DoEvents()
                                                                                  Loop Until asked.Count > 0 OrElse Now > dEnd
                                                                              End Sub, asked)
            ' asked holds the caption of each box shown, so exactly one box, the download failure,
            ' must have appeared before the loop ended.
            Assert.Equal({"File download"}, asked)
        End Using
    End Sub

    ''' <summary>What frmWebBackup's Backup and Restore open: the transfer dialog, until its transfer ends.</summary>
    Private Function Transfer(ByVal mode As frmTransferStatus.eMode, ByVal sFile As String) As String
        Using frm As New frmTransferStatus
            frm.mode = mode
            frm.filename = sFile
            frm.serverFileName = "backup.mdb"
            frm.folder = "QCTEST01"
            frm.Show()
            Dim dEnd As Date = Now.AddSeconds(60)
            Do
                Windows.Forms.Application.DoEvents()
            Loop Until frm.lblMsg.Text.EndsWith("; files match") OrElse frm.lblMsg.Text.ToUpper().Contains("ERROR") OrElse Now > dEnd
            Return frm.lblMsg.Text
        End Using
    End Function

    <Fact>
    Public Sub InternetActivationIsRefused()
        CleanSettingsFolder()
        pubSettings = New QCSettings.QCsettings.xmlSetting(True)
        Dim sMessage As String = ""
        ' A freshly cleared settings folder holds no registration, so verification fails before
        ' the web attempt.
        Assert.False(New QCRegister.clsRegister().verifyRegistration(sMessage))
        zalmeRo.My.MySettings.Default.confirmWeb = False
        Using frm As New frmRegister
            frm.Show()
            frm.btnWebRegister.PerformClick()
            Assert.Equal("Error", frm.lblStatus.Text)
        End Using
        Assert.Equal(CByte(rg.REG_TRIAL), New QCRegister.clsRegister().IsRegistered())
    End Sub

    <Fact>
    Public Sub SendDataTransfersUnsentResultsOnce()
        CleanSettingsFolder()
        pubSettings = New QCSettings.QCsettings.xmlSetting(True)
        ' Called for its effect on the registration state before sending; its result is not
        ' checked.
        Call New QCRegister.clsRegister().verifyRegistration("")
        Dim sFile As String = FreshTemplate("send.mdb")
        pubSettings.FileName = sFile
        pubDataConnect = New DataConnect(sFile)
        ' A lab the service has not seen, with one equipment, one aim and two readings saved by the program.
        Assert.True(New DataLabDetails(pubDataConnect.oleConnection).NewLab("Send lab", Guid.NewGuid().ToString("N").Substring(0, 12)))
        Assert.True(New DataEquipment(sFile).AddEquipment("Proc1", "M1", "C-41", "N", 1))
        ' Gives aim 5 one Aims row per result step of strip 1, each value 100, so the saved
        ' readings below have an aim to be calculated against.
        Sqlite(sFile, "INSERT INTO AimsSource (ID, Code, Aim, ControlStripID, ControlVariantID, ReferenceStripID, ReferenceOffsetID, AdjustmentID) VALUES (5,'C1','Aim1',1,0,0,0,0);INSERT INTO Aims (AimsSourceID, Step, Density, Red, Green, Blue) SELECT 5, Step, 100, 100, 100, 100 FROM ProcessResults WHERE ControlStripID = 1")
        For i As Integer = 1 To 2
            Dim myInput As New dataInput1(sFile, 1, 1, 5)
            myInput.datetime = Now.AddDays(-i)
            For Each row As DataRow In myInput.Inputs.Rows
                For Each col As DataColumn In myInput.Inputs.Columns
                    ' Only Int32 columns are filled, with 101 on the first pass and 102 on the
                    ' second; the readings are also dated one and two days back, so they differ.
                    If col.DataType Is GetType(Int32) Then row(col) = 100 + i
                Next
            Next
            Assert.True(myInput.DataSave(0))
        Next
        Using frm As New frmSendData(False)
            frm.Show()
            Assert.True(frm.SendData(sFile, 0, "", False), frm.txtStatus.Text)
            Assert.Contains("Records added: 2", frm.txtStatus.Text)
            ' After the first send no ResultsSource row lacks DateSent, out of 2 rows, so the
            ' second send finds nothing to send.
            Assert.Equal("0|2", Sqlite(sFile, "SELECT COUNT(*),(SELECT COUNT(*) FROM ResultsSource) FROM ResultsSource WHERE DateSent IS NULL"))
            frm.txtStatus.Text = ""
            Assert.True(frm.SendData(sFile, 0, "", False))
            Assert.Contains("No data to send", frm.txtStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SendDataStopsWhenTheReadingsCalculationsCannotBeRead()
        CleanSettingsFolder()
        pubSettings = New QCSettings.QCsettings.xmlSetting(True)
        Call New QCRegister.clsRegister().verifyRegistration("")
        Dim sFile As String = FreshTemplate("sendfail.mdb")
        pubSettings.FileName = sFile
        pubDataConnect = New DataConnect(sFile)
        Assert.True(New DataLabDetails(pubDataConnect.oleConnection).NewLab("Fail lab", Guid.NewGuid().ToString("N").Substring(0, 12)))
        Assert.True(New DataEquipment(sFile).AddEquipment("Proc1", "M1", "C-41", "N", 1))
        Sqlite(sFile, "INSERT INTO ResultsSource (EquipmentID, AimsSourceID, DateTime) VALUES (1, 0, datetime('now', '-1 day'))")
        Using frm As New frmSendData(False)
            frm.Show()
            Assert.True(frm.SendData(sFile, 0, "", False), frm.txtStatus.Text)
            ' The reading unsent again, its Calculations rows now unreadable: nothing goes and it stays unsent.
            Sqlite(sFile, "UPDATE ResultsSource SET DateSent = NULL;ALTER TABLE Calculations RENAME TO CalculationsOld")
            ' The send fails with one box titled Error. Because DateSent stays NULL, the count
            ' after the form closes still finds the reading unsent.
            Dim asked As List(Of String) = Answering(New Dictionary(Of String, Windows.Forms.DialogResult), Sub() Assert.False(frm.SendData(sFile, 0, "", False)))
            Assert.Equal({"Error"}, asked)
            Assert.Contains("Error while sending data", frm.txtStatus.Text)
        End Using
        Assert.Equal("1", Sqlite(sFile, "SELECT COUNT(*) FROM ResultsSource WHERE DateSent IS NULL"))
    End Sub

    <Fact>
    Public Sub MessageBroughtBackBySendIsListedAndErased()
        CleanSettingsFolder()
        pubSettings = New QCSettings.QCsettings.xmlSetting(True)
        Dim sFile As String = FreshTemplate("messages.mdb")
        pubSettings.FileName = sFile
        pubDataConnect = New DataConnect(sFile)
        Dim sLabID As String = Guid.NewGuid().ToString("N").Substring(0, 12)
        Assert.True(New DataLabDetails(pubDataConnect.oleConnection).NewLab("Message lab", sLabID))
        ' The service holds a message for the lab; after the trial's Run software a send brings it back.
        Directory.CreateDirectory("/tmp/qcservices/messages")
        ' The file is named by the new lab's random ID, so the message belongs to this lab only.
        File.WriteAllText("/tmp/qcservices/messages/" & sLabID & ".xml", "<dsLabReturn xmlns=""http://tempuri.org/dsLabReturn.xsd""><LabMessages><Message>Check the developer</Message><LabEquipmentID>1</LabEquipmentID>" &
            "<DateTime>2024-03-01T10:00:00</DateTime><UserName>Agent</UserName><EquipmentName>Proc1</EquipmentName></LabMessages></dsLabReturn>")
        Dim noAnswers As New Dictionary(Of String, Windows.Forms.DialogResult)
        Answering(noAnswers, Sub() Global.zalmeRo.My.MyProject.Application.CheckRegStartup())
        Using frm As New frmSendData(False)
            frm.Show()
            Assert.True(frm.SendData(sFile, 0, "", False), frm.txtStatus.Text)
        End Using
        ' The main window shows the Messages menu, its window lists the message, Erase clears them and hides the menu.
        Dim frmMain As MDIParentQC = Nothing
        ' The main form is built inside Answering, so any box its constructor shows is answered
        ' instead of blocking the test.
        Answering(noAnswers, Sub() frmMain = New MDIParentQC)
        Using frmMain
            Assert.True(frmMain.MessagesToolStripMenuItem.Visible)
            frmMain.MessagesToolStripMenuItem.PerformClick()
            Dim frmMsg As frmMessages = Windows.Forms.Application.OpenForms.OfType(Of frmMessages)().Single()
            Assert.Equal("Check the developer", frmMsg.ListViewMessages.Items.Cast(Of Windows.Forms.ListViewItem)().Single().SubItems(4).Text)
            ' Erase asks "Delete messages" and gets Yes. Afterwards the menu is hidden and the
            ' stored web messages read back as Nothing.
            Answering(New Dictionary(Of String, Windows.Forms.DialogResult) From {{"Delete messages", Windows.Forms.DialogResult.Yes}}, Sub() frmMsg.btnErase.PerformClick())
            Assert.False(frmMain.MessagesToolStripMenuItem.Visible)
            Assert.Null(New QCSettings.QCsettings.webMessages(pubSettings.settingsFolder).getWebMessages())
        End Using
    End Sub
End Class
