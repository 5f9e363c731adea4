Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports zalmeRo
Imports QCAims.QCAims

''' <summary>Labs ▸ Manage labs and lab switching, Setup ▸ Options, Data ▸ Backup ▸ Local backup,
''' Get updates ▸ Refresh and Data ▸ Manage data ▸ Delete data.</summary>
Public Class LabListOptionsBackupTests

    ''' <summary>A fresh machine after the start-up licence check (a trial: this site's register code is set).</summary>
    Private Sub TrialMachine()
        FreshMachine()
        Call New QCRegister.clsRegister().verifyRegistration("")
    End Sub

    ''' <summary>A trial machine with one open lab that has a C-41 film line, its aim and readings on the given dates.</summary>
    Private Function LabWithReadings(ByVal ParamArray dDates() As Date) As String
        TrialMachine()
        ' The new lab becomes the program's current file and connection, which the helpers and
        ' forms below use.
        pubSettings.FileName = NewLabFile("Lab One", "L1", pubSettings.RegCode)
        pubDataConnect = New DataConnect(pubSettings.FileName)
        Dim iAim As Integer = AddFilmLineWithAim()
        For Each dDate As Date In dDates
            ' Each date gets one reading of 20, 40, 60 against the film line's aim.
            SaveReading(iAim, dDate, 20, 40, 60)
        Next
        Return pubSettings.FileName
    End Function

    Private Function Count(ByVal sFile As String, ByVal sSql As String) As Integer
        ' The single number printed by a COUNT query is converted; other output makes CInt throw.
        Return CInt(Sqlite(sFile, sSql))
    End Function

    <Fact>
    Public Sub ManageLabsListsRemovesAndOpensLabsAndTheLabsMenuFindsTheirFiles()
        TrialMachine()
        Dim sOne As String = NewLabFile("Lab One", "L1", pubSettings.RegCode)
        Dim sTwo As String = NewLabFile("Lab Two", "L2", pubSettings.RegCode)
        ' As frmFile's Add existing file (behind the multi-lab licence) checks and adds each file.
        Dim myLabs As New cLabSettings.QCLabGroups.LabsList
        ' Files are added as Lab Two then Lab One, yet the form is expected to list Lab One first.
        For Each sFile As String In New String() {sTwo, sOne}
            Dim myDetails As New DataLabDetails(New DataConnect(sFile).oleConnection)
            ' Each file must open its lab details and pass the file check before it is put on the
            ' list.
            Assert.True(myDetails.OpenLabData())
            Assert.True(New cFileCheck().FileCheck(New DataConnect(sFile).oleConnection))
            Assert.True(myLabs.AddLab2List(myDetails.LabID, myDetails.LabName, sFile, ""))
        Next
        myLabs.SaveLabSettings()

        Using frm As New frmFile
            Dim bLoaded As Boolean = False
            ' LoadFile is watched to prove that Open hands the chosen lab to the program.
            AddHandler frm.LoadFile, Sub() bLoaded = True
            frm.Show()
            ' A trial licenses no lab list: existing files cannot be added.
            Assert.False(frm.btnFindFile.Enabled)
            Assert.Equal(New String() {"Lab One", "Lab Two"}, frm.lvFiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            frm.lvFiles.Items(1).Selected = True
            ' The confirmation is answered Yes; the returned captions show it was the only dialog.
            Dim asked = Answering(New Dictionary(Of String, DialogResult) From {{"Remove lab from list", DialogResult.Yes}}, Sub() frm.btnRemoveFile.PerformClick())
            Assert.Equal({"Remove lab from list"}, asked)
            Assert.True(frm.LabsChanged)
            Assert.Equal(1, frm.lvFiles.Items.Count)
            frm.lvFiles.Items(0).Selected = True
            ' Opening the lab left on the list is expected to set it as the current file.
            frm.btnOpen.PerformClick()
            Assert.True(bLoaded)
            Assert.Equal(sOne, pubSettings.FileName)
        End Using
        ' The Labs menu entry of the lab that is left (Tag = LabID) leads to its file; the removed lab's file is kept.
        Dim myMenuList As New cLabSettings.QCLabGroups.LabsList
        Assert.Equal(1, myMenuList.LabCount)
        Assert.Equal(sOne, myMenuList.LabFileName(CStr(myMenuList.Labs(0)("LabID"))))
        ' Removing a lab from the list leaves its file on disk.
        Assert.True(File.Exists(sTwo))
    End Sub

    <Fact>
    Public Sub OptionsStoreAutoSendItsTimeAndInternetConfirmation()
        TrialMachine()
        ' confirmWeb starts as True so the test can see the form turn it off.
        Global.zalmeRo.My.MySettings.Default.confirmWeb = True
        Using frm As New frmOptions
            frm.Show()
            ' The send-time picker stays disabled until the web service box is ticked.
            Assert.False(frm.DateTimePickerDataSend.Enabled)
            frm.chkWebService.Checked = True
            ' 17.5 hours after midnight is 17:30, which is the time of day expected to be stored.
            frm.DateTimePickerDataSend.Value = Today.AddHours(17.5)
            frm.chkInternet.Checked = False
            frm.btnClose.PerformClick()
        End Using
        Assert.True(pubSettings.AutoSend)
        Assert.Equal(New TimeSpan(17, 30, 0), Global.zalmeRo.My.MySettings.Default.timeSend)
        Assert.False(Global.zalmeRo.My.MySettings.Default.confirmWeb)
        ' With confirmation off, the Internet jobs go ahead without asking.
        Assert.True(Global.zalmeRo.My.MyProject.Application.Item("Updates"))
        ' Reload rereads the settings from their store, so in-memory changes made here do not
        ' carry into later tests.
        Global.zalmeRo.My.MySettings.Default.Reload()
    End Sub

    <Fact>
    Public Sub LocalBackupCopiesTheLabFileBesideItUnderTodaysDate()
        Dim sFile As String = LabWithReadings(#3/1/2020#)
        Dim bDone As Boolean
        ' Yes confirms the backup; the "Backup" box that follows is closed with OK.
        Dim asked = Answering(New Dictionary(Of String, DialogResult) From {{"Backup data file", DialogResult.Yes}}, Sub() bDone = New cBackup().Backup(False))
        Assert.True(bDone)
        Assert.Equal({"Backup data file", "Backup"}, asked)
        ' The copy is named "Lab One(...).mdb" in the lab file's folder; Single requires exactly
        ' one such file.
        Dim sCopy As String = Directory.GetFiles(Path.GetDirectoryName(sFile), "Lab One(*).mdb").Single()
        ' The copy must match the lab file byte for byte, and its one reading is counted below.
        Assert.Equal(File.ReadAllBytes(sFile), File.ReadAllBytes(sCopy))
        Assert.Equal(1, Count(sCopy, "SELECT COUNT(*) FROM ResultsSource"))
    End Sub

    <Fact>
    Public Sub RefreshRebuildsTheOpenLabInTheLatestFormatAndKeepsTheOldFile()
        Dim sFile As String = LabWithReadings(#3/1/2020#, #3/2/2020#)
        TemplateBesideProgram()
        Using frm As New frmUpdate
            frm.Show()
            ' Yes confirms the upgrade; the "Update" box that follows is closed with OK.
            Dim asked = Answering(New Dictionary(Of String, DialogResult) From {{"Upgrade", DialogResult.Yes}}, Sub() frm.btnRefresh.PerformClick())
            Assert.Equal({"Upgrade", "Update"}, asked)
        End Using
        ' The old file is kept under its name with ".old" appended.
        Assert.True(File.Exists(sFile & ".old"))
        Dim myDetails As New DataLabDetails(New DataConnect(sFile).oleConnection)
        Assert.True(myDetails.OpenLabData())
        Assert.Equal("Lab One", myDetails.LabName)
        Assert.Equal(Global.zalmeRo.My.MyProject.Application.QCDataVersion, New dataVersion(New DataConnect(sFile).oleConnection).Version)
        Assert.Equal(2, Count(sFile, "SELECT COUNT(*) FROM ResultsSource"))
        ' Calculations are carried over, so the new file has as many rows as the old one.
        Assert.Equal(Count(sFile & ".old", "SELECT COUNT(*) FROM Calculations"), Count(sFile, "SELECT COUNT(*) FROM Calculations"))
        Assert.Equal(2, New MainData.Status(1, 1).Monitors)
        ' A memo in the rebuilt file records the rename of the old file.
        Assert.Contains("Original file renamed to: Lab One.mdb.old", CStr(New DataMemo(sFile).Memos().Rows(0)("Memo")))
    End Sub

    <Fact>
    Public Sub DeleteDataRemovesHiddenEquipmentAndResultsBeforeTheDateButKeepsAimsInUse()
        Dim sFile As String = LabWithReadings(#3/1/2020#, Today)
        Assert.True(New DataEquipment(sFile).AddEquipment("Old line", "Minilab film processor", "C-41", "N", 1))
        ' The second line (ID 2) is hidden, so the Delete equipment option can remove it.
        Assert.True(New DataEquipment(sFile).RemoveEquipment(2, False))
        Using frm As New frmRemoveData
            frm.Show()
            ' The cut is six months back: the 2020 reading falls before it and today's reading
            ' after it.
            frm.MonthCalendarRemove.SetDate(Today.AddMonths(-6))
            For Each chk As CheckBox In {frm.chkEquipment, frm.chkResults, frm.chkAims, frm.chkReference, frm.chkCorrectionFactors}
                chk.Checked = True
            Next
            Dim answers As New Dictionary(Of String, DialogResult) From {{"Backup", DialogResult.No}, {"Delete equipment", DialogResult.Yes}, {"Delete records", DialogResult.Yes}}
            Dim asked = Answering(answers, Sub() frm.btnRemove.PerformClick())
            ' Each dialog the removal opens is listed in order; all but the three answered ones
            ' get OK.
            Assert.Equal({"Backup", "Delete equipment", "Equipment deletion", "Delete records", "Delete aims", "Delete references", "Delete correstion factors", "Deletion"}, asked)
            Assert.Equal(1, frm.DataDeleted)
        End Using
        Assert.Equal(1, Count(sFile, "SELECT COUNT(*) FROM Equipment"))
        Assert.Equal(1, Count(sFile, "SELECT COUNT(*) FROM ResultsSource"))
        ' The one equipment line left, one reading after the cut and the one aim still in use
        ' remain.
        Assert.Equal(1, Count(sFile, "SELECT COUNT(*) FROM AimsSource"))
    End Sub

    <Fact>
    Public Sub DeleteDataAsksAboutARecentDateAndDeletesOnlyResultsBeforeThatDay()
        ' A cut only ten days back brings up the "Data delete" question first.
        Dim dCut As Date = Today.AddDays(-10)
        ' Today has no time part, so dCut is midnight: minus one minute is 23:59 the day before,
        ' the only reading before that day.
        Dim sFile As String = LabWithReadings(dCut.AddMinutes(-1), dCut, dCut.AddDays(1))
        Using frm As New frmRemoveData
            frm.Show()
            frm.MonthCalendarRemove.SetDate(dCut)
            frm.chkResults.Checked = True
            Dim answers As New Dictionary(Of String, DialogResult) From {{"Data delete", DialogResult.Yes}, {"Backup", DialogResult.No}, {"Delete records", DialogResult.Yes}}
            Assert.Equal({"Data delete", "Backup", "Delete records", "Deletion"}, Answering(answers, Sub() frm.btnRemove.PerformClick()))
            ' After a deletion the Remove button is disabled.
            Assert.False(frm.btnRemove.Enabled)
        End Using
        ' The readings at and after dCut are kept: 2 of 3.
        Assert.Equal(2, Count(sFile, "SELECT COUNT(*) FROM ResultsSource"))
    End Sub
End Class
