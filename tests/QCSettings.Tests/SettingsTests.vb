Imports System.IO
Imports QCSettings.QCsettings
Imports Xunit

Public Class SettingsTests
    <Fact>
    Public Sub SettingSavedIsReadBackByNewXmlSetting()
        ' Each test starts by emptying the machine-wide settings folder, so that zalmeRo.xml,
        ' zalmeRoupdates.xml and messages.xml left by an earlier test are not read back.
        Dim sDir As String = CleanSettingsFolder()
        Dim mySettings As New xmlSetting(True)
        ' On an emptied folder the test expects SettingsExist to be False until SaveSettings has
        ' written zalmeRo.xml.
        Assert.False(mySettings.SettingsExist)
        mySettings.LabID = "LAB7"
        mySettings.Port = "/dev/ttyUSB97"
        mySettings.SaveSettings()
        Assert.True(File.Exists(Path.Combine(sDir, "zalmeRo.xml")))

        ' A second instance is built so the asserted values must come from the saved file, not
        ' from the first object's fields.
        Dim myRead As New xmlSetting(True)
        Assert.True(myRead.SettingsExist)
        Assert.Equal("LAB7", myRead.LabID)
        Assert.Equal("/dev/ttyUSB97", myRead.Port)
    End Sub

    <Fact>
    Public Sub LabIDChangesFoldIntoOneRowOfTheUpdatesFile()
        Dim sDir As String = CleanSettingsFolder()
        Dim mySettings As New xmlSetting(True)
        ' Two chained changes for the same REG1 (A to B, then B to C) are expected to fold into
        ' one row with old A and new C, not to add a second row.
        mySettings.updateLabID("A", "B", "REG1")
        mySettings.updateLabID("B", "C", "REG1")
        Assert.True(File.Exists(Path.Combine(sDir, "zalmeRoupdates.xml")))

        Dim myRows = New xmlSetting(True).updatesTable()
        Assert.Equal(1, myRows.Rows.Count)
        Assert.Equal("A", myRows(0).labIDOLD)
        Assert.Equal("C", myRows(0).labIDNEW)
    End Sub

    <Fact>
    Public Sub UnreadableUpdatesFileLeavesAnEmptyLog()
        Dim sDir As String = CleanSettingsFolder()
        ' Settings are saved first so the constructor below finds zalmeRo.xml and goes on to the
        ' bad updates file.
        Call New xmlSetting(True).SaveSettings()
        File.WriteAllText(Path.Combine(sDir, "zalmeRoupdates.xml"), "not xml")
        Dim mySettings As xmlSetting = Nothing
        ' The constructor runs inside Answering so the message box it opens is closed with OK (the
        ' dictionary is empty); the captions it met are returned.
        Dim asked As List(Of String) = Answering(New Dictionary(Of String, System.Windows.Forms.DialogResult), Sub() mySettings = New xmlSetting(True))
        Assert.Equal({"Error"}, asked)
        Assert.Equal(0, mySettings.updatesTable().Rows.Count)
    End Sub

    <Fact>
    Public Sub SavedMessagesAccumulateInMessagesFile()
        Dim sDir As String = CleanSettingsFolder()
        Dim myMessages As New webMessages(New xmlSetting(True).settingsFolder)
        Assert.False(myMessages.messages())
        myMessages.saveWebMessages(OneMessage("first"))
        myMessages.saveWebMessages(OneMessage("second"))
        Assert.True(File.Exists(Path.Combine(sDir, "messages.xml")))

        Dim myRows = New webMessages(sDir).getWebMessages()
        Assert.Equal(2, myRows.Rows.Count)
        ' The newest message comes first: "second", saved last, is row 0.
        Assert.Equal("second", myRows(0).Message)
        Assert.Equal("first", myRows(1).Message)
    End Sub

    Private Function OneMessage(ByVal sText As String) As Global.QCSettings.zalmeroData.dsLabReturn
        Dim ds As New Global.QCSettings.zalmeroData.dsLabReturn
        Dim myRow = ds.LabMessages.NewLabMessagesRow()
        myRow.Message = sText
        myRow.DateTime = Now
        myRow.UserName = "user"
        myRow.EquipmentName = "Minilab"
        ds.LabMessages.AddLabMessagesRow(myRow)
        Return ds
    End Function
End Class
