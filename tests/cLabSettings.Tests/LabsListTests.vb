Imports System.IO
Imports Xunit

Public Class LabsListTests
    Private ReadOnly sFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Velvefen", "zalmeRo", "lablist.xml")

    <Fact>
    Public Sub LabIsAddedFoundAndRemovedAndKeptInLabList()
        CleanSettingsFolder()
        Dim myLabs As New cLabSettings.QCLabGroups.LabsList
        Dim sMessage As String = ""
        ' AddLab2List returns True for a new LabID; SaveLabSettings writes lablist.xml.
        Assert.True(myLabs.AddLab2List("L1", "Lab one", "/tmp/one.mdb", sMessage))
        Assert.True(myLabs.SaveLabSettings())

        ' A fresh LabsList reads the saved file, so the count and file name come from disk.
        Dim myRead As New cLabSettings.QCLabGroups.LabsList
        Assert.Equal(1, myRead.LabCount)
        Assert.Equal("/tmp/one.mdb", myRead.LabFileName("L1"))
        ' A second lab with the same LabID is refused and the reason is written to sMessage.
        Assert.False(myRead.AddLab2List("L1", "Lab two", "/tmp/two.mdb", sMessage))
        Assert.Contains("duplicate Lab ID", sMessage)
        Assert.True(myRead.RemoveLab("L1"))
        ' No SaveLabSettings follows RemoveLab, yet a new list reads 0 labs, so the removal
        ' reaches the file by itself.
        Assert.Equal(0, New cLabSettings.QCLabGroups.LabsList().LabCount)
    End Sub

    <Fact>
    Public Sub UnreadableLabListGivesAnEmptyList()
        File.WriteAllText(Path.Combine(CleanSettingsFolder(), "lablist.xml"), "not a lab list")
        Dim myLabs As cLabSettings.QCLabGroups.LabsList = Nothing
        ' Built inside Answering so any message box about the unreadable file is answered with OK.
        Answering(New Dictionary(Of String, System.Windows.Forms.DialogResult), Sub() myLabs = New cLabSettings.QCLabGroups.LabsList)
        Assert.Equal(0, myLabs.LabCount)
    End Sub
End Class
