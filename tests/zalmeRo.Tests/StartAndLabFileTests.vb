Imports Xunit
Imports System.IO
Imports System.Windows.Forms
Imports zalmeRo

''' <summary>The start and the lab-file jobs of the File and View menus: new, open, upgrade,
''' data folder, ownership, lab details, memo.</summary>
Public Class StartAndLabFileTests
    ''' <summary>
    ''' Captions of the message boxes answered during a test, in order. xUnit builds a new instance
    ''' for each test, so the list starts empty each time.
    ''' </summary>
    Private asked As New List(Of String)

    ''' <summary>A fresh machine (settings, template beside zalmeRo.exe) and a lab file made as frmNewFile makes it.</summary>
    Private Function NewLab(ByVal sLab As String, ByVal sRegCode As String) As String
        FreshMachine()
        ' The template is copied beside the program before the lab file is made, because
        ' MainWindow reads the current data version from it.
        TemplateBesideProgram()
        Return NewLabFile(sLab, "L1", sRegCode)
    End Function

    ''' <summary>As MyApplication_Startup: the data version from the template, the licence check (the trial's
    ''' "Run software"), then the main window opening pubSettings.FileName.</summary>
    Private Function MainWindow(ByVal sFile As String, ByVal answers As Dictionary(Of String, DialogResult)) As MDIParentQC
        ' The data version is set before the licence check and the main window, because opening
        ' compares the lab file against it; the upgrade test shows this when an older file asks
        ' "Upgrade".
        Global.zalmeRo.My.MyProject.Application.QCDataVersion = New Global.zalmeRo.My.MasterDBVersion().DataVersion
        ' CheckRegStartup shows the About box, so "About" is the first caption recorded in asked.
        Answering(answers, Sub() Global.zalmeRo.My.MyProject.Application.CheckRegStartup(), asked)
        Assert.True(Global.zalmeRo.My.MyProject.Application.isRegistered)
        pubSettings.FileName = sFile
        Dim frm As MDIParentQC = Nothing
        ' The main window is made inside Answering because opening the lab file asks questions,
        ' such as the densitometer and no-aims prompts.
        Answering(answers, Sub() frm = New MDIParentQC, asked)
        Return frm
    End Function

    Private Function Grid(ByVal frm As MDIParentQC) As DataGridView
        ' Single fails unless exactly one frmMain is open as a child window.
        Return frm.MdiChildren.OfType(Of frmMain).Single().dgvMain
    End Function

    <Fact>
    Public Sub TrialStartOpensANewLabFileInTheLabStatusGrid()
        Dim sFile As String = NewLab("Test Lab", "00000000")
        Assert.True(New DataEquipment(sFile).AddEquipment("Film line", "Minilab film processor", "C-41", "N", 1))
        Using frm As MDIParentQC = MainWindow(sFile, New Dictionary(Of String, DialogResult) From {{"Densitometer", DialogResult.No}, {"Test Lab No aims", DialogResult.No}})
            Assert.Equal({"About", "Densitometer", "Test Lab No aims"}, asked)
            ' After opening, both the program and the lab file report 2.3. The file's register
            ' code becomes this machine's RegCode, and the ownership item stays hidden.
            Assert.Equal(2.3F, Global.zalmeRo.My.MyProject.Application.QCDataVersion)
            Assert.Equal("zalmeRo - Test Lab", frm.Text)
            Assert.Equal(1, Grid(frm).Rows.Count)
            Assert.False(frm.OwnershipToolStripMenuItem.Available)
            Dim myVersion As New dataVersion(pubDataConnect.oleConnection)
            Assert.Equal(pubSettings.RegCode, myVersion.Register)
            Assert.Equal(2.3F, myVersion.Version)
        End Using
    End Sub

    <Fact>
    Public Sub LabDetailsSavedInTheFormAreReadBack()
        pubDataConnect = New DataConnect(NewLab("Test Lab", "00000000"))
        Using frm As New frmLabDetails
            frm.Show()
            ' The insufficient-data label shows until a contact and an e-mail are saved. After
            ' Save it hides, and OpenLabData reads all four fields back from the file.
            Assert.True(frm.lblInsufficientData.Visible)
            frm.txtContact.Text = "Ann Smith"
            frm.txtEmail.Text = "ann@lab.example"
            frm.btnSave.PerformClick()
            Assert.False(frm.lblInsufficientData.Visible)
        End Using
        Dim myDetails As New DataLabDetails(pubDataConnect.oleConnection)
        Assert.True(myDetails.OpenLabData())
        Assert.Equal({"Test Lab", "L1", "Ann Smith", "ann@lab.example"}, {myDetails.LabName, myDetails.LabID, myDetails.ContactName, myDetails.EmailAddress})
    End Sub

    <Fact>
    Public Sub OpenChecksTheFileIsALabFile()
        Dim sFile As String = NewLab("Test Lab", "00000000")
        ' A lab file made from the template passes the check. A file holding only table x fails it
        ' and shows an "Invalid file" box.
        Assert.True(New cFileCheck().FileCheck(New DataConnect(sFile).oleConnection))
        Dim sOther As String = Path.Combine(Path.GetDirectoryName(sFile), "other.mdb")
        Sqlite(sOther, "CREATE TABLE x (id INTEGER)")
        Dim bOK As Boolean = True
        Answering(New Dictionary(Of String, DialogResult), Sub() bOK = New cFileCheck().FileCheck(New DataConnect(sOther).oleConnection), asked)
        Assert.False(bOK)
        Assert.Equal({"Invalid file"}, asked)
    End Sub

    <Fact>
    Public Sub AnOlderLabFileIsUpgradedWhenOpened()
        ' A 2.1 lab file: Equipment still holds its aim and status columns, there is no EquipmentIndex.
        Dim sFile As String = NewLab("Old Lab", "00000000")
        ' The SQL turns the fresh file into a 2.1 file: the version row is set back,
        ' EquipmentIndex is dropped and the old Equipment columns are added. One film line and one
        ' memo are inserted so the upgrade has data to carry.
        Dim sSql As String = "UPDATE Version SET DBVersion=2.1 WHERE TableName='Global'; DROP TABLE EquipmentIndex;" &
            " ALTER TABLE Equipment ADD VariantID INTEGER; ALTER TABLE Equipment ADD Status SMALLINT; ALTER TABLE Equipment ADD Score INTEGER;" &
            " ALTER TABLE Equipment ADD Monitors INTEGER; ALTER TABLE Equipment ADD LastMonDate DATETIME;" &
            " INSERT INTO Equipment (Name, Model, NPR, ProcessName, Enabled, Status, Monitors) VALUES ('Film line', 'Minilab film processor', 'N', 'C-41', 1, 0, 4);" &
            " INSERT INTO LabMemo ([DateTime], Memo) VALUES ('2010-01-02 10:00:00', 'New chemistry')"
        Sqlite(sFile, sSql)
        Using frm As MDIParentQC = MainWindow(sFile, New Dictionary(Of String, DialogResult) From {{"Upgrade", DialogResult.Yes}, {"Densitometer", DialogResult.No}, {"Old Lab No aims", DialogResult.No}})
            ' Answering Yes to Upgrade upgrades the file in place. The old file is kept with
            ' ".old" added, the version reads 2.3, the old memo stays first and a memo recording
            ' the upgrade follows it.
            Assert.Equal({"About", "Upgrade", "Densitometer", "Old Lab No aims"}, asked)
            Assert.Equal("zalmeRo - Old Lab", frm.Text)
            Assert.Equal(1, Grid(frm).Rows.Count)
        End Using
        Assert.True(File.Exists(sFile & ".old"))
        Assert.Equal(2.3F, New dataVersion(New DataConnect(sFile).oleConnection).Version)
        Dim tMemos As DataTable = New DataMemo(sFile).Memos()
        Assert.Equal("New chemistry", tMemos.Rows(0)("Memo"))
        Assert.StartsWith("Data upgraded to version", CStr(tMemos.Rows(1)("Memo")))
    End Sub

    <Fact>
    Public Sub AnAimWithoutReferenceStripIsUpgradedWithReferenceZero()
        Dim sSource As String = NewLab("Old Lab", "00000000")
        ' The aim row sets no ReferenceStripID. UpgradeV2 from 2.2 shows one "Error" box but still
        ' returns True and copies the row with 0 there.
        Sqlite(sSource, "INSERT INTO AimsSource (Code, Aim, ControlStripID) VALUES ('C41-1', 'C41 aim', 1)")
        Dim sTarget As String = FreshTemplate()
        Dim bOK As Boolean
        Answering(New Dictionary(Of String, DialogResult), Sub() bOK = New QCUpgrade.Upgrade.cUpgrade().UpgradeV2(sSource, sTarget, 2.2F), asked)
        Assert.True(bOK)
        Assert.Equal({"Error"}, asked)
        ' Sqlite returns each row's columns joined by "|" and the rows joined by ";", as the two
        ' rows in the V1 test show.
        Assert.Equal("C41-1|0", Sqlite(sTarget, "SELECT Code, ReferenceStripID FROM AimsSource"))
    End Sub

    <Fact>
    Public Sub V1OffsetsKeepTheirHeadersPastARowWithoutControlStrip()
        ' A 1.x lab file: offsets hold one column per step and colour; the second row names no control strip.
        Dim sTarget As String = FreshTemplate()
        Dim sSource As String = Path.Combine(Path.GetDirectoryName(sTarget), "v1.mdb")
        ' For steps 1 to 5 and the colours R, G and B, this gives 15 INTEGER columns: OffsetR1,
        ' OffsetG1, OffsetB1, OffsetR2 and so on.
        Dim sOffsets As String = String.Join(", ", From i In Enumerable.Range(1, 5) From c In {"R", "G", "B"} Select "Offset" & c & i & " INTEGER")
        Sqlite(sSource, "CREATE TABLE Equipment (ID INTEGER PRIMARY KEY, Name TEXT, NPR TEXT, AimID INTEGER, VariantID INTEGER, Status INTEGER, Score INTEGER, Monitors INTEGER, LastMonDate DATETIME);" &
            " CREATE TABLE ReferenceOffsets (ID INTEGER PRIMARY KEY, DateTime DATETIME, ControlStripID INTEGER, VariantID INTEGER, Code TEXT, " & sOffsets & ");" &
            " CREATE TABLE AimSource (ID INTEGER PRIMARY KEY, ControlStripID INTEGER); CREATE TABLE Aims (ID INTEGER PRIMARY KEY, AimSourceID INTEGER, DateTime DATETIME, Code TEXT);" &
            " CREATE TABLE MonitorSource (MonitorID INTEGER, EquipmentID INTEGER, AimID INTEGER); CREATE TABLE MonitorResults (ID INTEGER PRIMARY KEY); CREATE TABLE ControlStrips (ID INTEGER PRIMARY KEY, Name TEXT);" &
            " INSERT INTO ReferenceOffsets (ControlStripID, VariantID, Code, OffsetR1) VALUES (1, 0, 'A', 1), (NULL, 0, 'B', 2), (1, 0, 'C', 3)")
        Dim bOK As Boolean
        Answering(New Dictionary(Of String, DialogResult), Sub() bOK = New QCUpgrade.Upgrade.cUpgrade().UpgradeV1(sSource, sTarget, 1.5F), asked)
        Assert.True(bOK)
        Assert.Equal({"Error"}, asked)
        ' Row B, which has no control strip, is dropped. Rows A and C keep their own codes and
        ' their red offsets 1 and 3, and UpgradeV1 returns True despite the "Error" box.
        Assert.Equal("A|1;C|3", Sqlite(sTarget, "SELECT s.Code, o.Red FROM ReferenceOffsets o JOIN RefOffsetsSource s ON s.ID = o.RefOffsetsSourceID ORDER BY o.Red"))
    End Sub

    <Fact>
    Public Sub DataFolderDefaultsToLabdataInDocuments()
        Dim sFile As String = NewLab("Test Lab", "00000000")
        Using frm As MDIParentQC = MainWindow(sFile, New Dictionary(Of String, DialogResult) From {{"No equipment", DialogResult.No}})
            ' The data folder is emptied after the window opens, so FindFolder starts from
            ' nothing. Accepting the browse dialog makes labdata in Documents the folder and
            ' creates it.
            pubSettings.DataFolder = ""
            Answering(New Dictionary(Of String, DialogResult) From {{"Browse For Folder", DialogResult.OK}}, Sub() frm.FindFolder(), asked)
        End Using
        Assert.Equal(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "labdata"), pubSettings.DataFolder)
        Assert.True(Directory.Exists(pubSettings.DataFolder))
    End Sub

    <Fact>
    Public Sub OwnershipOfALabFileFromAnotherSiteIsTaken()
        ' The file carries a register code that differs from this machine's. Opening it makes the
        ' ownership item available and keeps that code as fileCode.
        Dim sFile As String = NewLab("Test Lab", "87654321")
        Using frm As MDIParentQC = MainWindow(sFile, New Dictionary(Of String, DialogResult) From {{"No equipment", DialogResult.No}, {"Data file ownership", DialogResult.Yes}})
            Assert.True(frm.OwnershipToolStripMenuItem.Available)
            Assert.Equal("87654321", pubSettings.fileCode)
            asked.Clear()
            ' asked is cleared so that only the menu item's questions count: the ownership
            ' question twice, then an "Ownership" box. Afterwards the settings and the file both
            ' carry this machine's RegCode.
            Answering(New Dictionary(Of String, DialogResult) From {{"Data file ownership", DialogResult.Yes}}, Sub() frm.OwnershipToolStripMenuItem.PerformClick(), asked)
            Assert.Equal({"Data file ownership", "Data file ownership", "Ownership"}, asked)
        End Using
        Assert.Equal(pubSettings.RegCode, pubSettings.fileCode)
        Assert.Equal(pubSettings.RegCode, New dataVersion(New DataConnect(sFile).oleConnection).Register)
    End Sub

    <Fact>
    Public Sub MemosAreAddedEditedAndDeleted()
        Dim sFile As String = NewLab("Test Lab", "00000000")
        pubSettings.FileName = sFile
        Using frm As New frmMemo
            frm.Show()
            frm.txtNewMemo.Text = "Replenisher changed"
            frm.btnEnter.PerformClick()
            ' Selecting the row before Enter makes Enter replace that memo rather than add one, so
            ' the list still has one item. Remove then deletes it from the file as well.
            frm.ListViewMemos.Items(0).Selected = True
            frm.txtNewMemo.Text = "Replenisher and starter changed"
            frm.btnEnter.PerformClick()
            Assert.Equal("Replenisher and starter changed", frm.ListViewMemos.Items(0).SubItems(1).Text)
            frm.ListViewMemos.Items(0).Selected = True
            frm.btnRemove.PerformClick()
            Assert.Equal(0, frm.ListViewMemos.Items.Count)
        End Using
        Assert.Equal(0, New DataMemo(pubSettings.FileName).Memos().Rows.Count)
    End Sub

    <Fact>
    Public Sub RetryAfterAnUnhandledErrorKeepsTheProgramRunning()
        ' ExitApplication starts as True. The handler is private, so it is invoked through
        ' reflection with no sender.
        Dim e As New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(True, New InvalidOperationException("Test error"))
        Dim myHandler As Reflection.MethodInfo = GetType(Global.zalmeRo.My.MyApplication).GetMethod("MyApplication_UnhandledException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Answering(New Dictionary(Of String, DialogResult) From {{"Error", DialogResult.Retry}}, Sub() myHandler.Invoke(Global.zalmeRo.My.MyProject.Application, {Nothing, e}), asked)
        ' Answering Retry leads to two "Error" boxes and sets ExitApplication to False, so the
        ' program keeps running.
        Assert.Equal({"Error", "Error"}, asked)
        Assert.False(e.ExitApplication)
    End Sub
End Class
