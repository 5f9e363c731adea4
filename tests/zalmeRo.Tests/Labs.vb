Imports System.IO
Imports Xunit
Imports zalmeRo
Imports QCAims.QCAims

''' <summary>Machines and lab files for the zalmeRo tests, made through the program's own classes.</summary>
Module Labs
    ''' <summary>A fresh machine: an empty settings folder read as the program reads it, no lab list loaded.</summary>
    Sub FreshMachine()
        CleanSettingsFolder()
        pubSettings = New QCSettings.QCsettings.xmlSetting(True)
        myLabList = Nothing
    End Sub

    ''' <summary>A fresh machine with a fresh template open as its lab file.</summary>
    Function FreshLab() As String
        FreshMachine()
        pubSettings.FileName = FreshTemplate()
        pubDataConnect = New DataConnect(pubSettings.FileName)
        Return pubSettings.FileName
    End Function

    ''' <summary>The template beside the program, as the build puts it beside zalmeRo.exe. (Not through
    ''' My.Application.Info: read first from here, it would describe this assembly, version included, to the program.)</summary>
    Sub TemplateBesideProgram()
        File.Copy(FreshTemplate(), Path.Combine(Path.GetDirectoryName(GetType(MDIParentQC).Assembly.Location), "QMMaster220.mdb"), True)
    End Sub

    ''' <summary>A lab file as frmNewFile makes it: the template copied, its lab row and the register code.</summary>
    Function NewLabFile(ByVal sLab As String, ByVal sLabID As String, ByVal sRegCode As String) As String
        Dim sFile As String = FreshTemplate(sLab & ".mdb")
        Dim myConnect As New DataConnect(sFile)
        Assert.True(New DataLabDetails(myConnect.oleConnection).NewLab(sLab, sLabID))
        Dim myVersion As New dataVersion(myConnect.oleConnection)
        myVersion.Register = sRegCode
        Return sFile
    End Function

    ''' <summary>A C-41 film line (equipment 1, strip 1) in the open lab file and its aim: every step 20 over the previous.</summary>
    Function AddFilmLineWithAim() As Integer
        Dim sFile As String = pubSettings.FileName
        Assert.True(New DataEquipment(sFile).AddEquipment("Film line", "Minilab film processor", "C-41", "N", 1))
        Dim myAims As New StepAims(sFile)
        Dim tAim As DataTable = myAims.newAimTable(1)
        For Each r As DataRow In tAim.Rows
            For Each sCol As String In New String() {"Red", "Green", "Blue"}
                r(sCol) = 20
            Next
        Next
        Dim iAim As Integer = myAims.updateAim(tAim, 0, "C41 aim", "C41-1", 1, 1, 0, Nothing, 0, Now.AddYears(1), "")
        Assert.True(New EquipmentAims(sFile).UpdateAddShareTable(1, "N", "C-41 Control Strip", 1, iAim, 1))
        Return iAim
    End Function

    ''' <summary>Calculates a strip of three steps (R, G, B the same in each step) as frmDensInput does: its result
    ''' grids are bound before the strip is read.</summary>
    Function Score(ByVal iAim As Integer, ByVal iSteps() As Integer) As dataInput1
        Dim myInput As New dataInput1(pubSettings.FileName, 1, 1, iAim)
        Assert.NotNull(myInput.Calculations)
        Assert.NotNull(myInput.Results)
        For r As Integer = 0 To 2
            For Each sCol As String In New String() {"Red", "Green", "Blue"}
                myInput.Inputs.Rows(r)(sCol) = iSteps(r)
            Next
        Next
        myInput.CalculateResults()
        Return myInput
    End Function

    ''' <summary>Reads a strip of three steps as Score does and saves it under the date.</summary>
    Function SaveReading(ByVal iAim As Integer, ByVal dDate As Date, ByVal ParamArray iSteps() As Integer) As dataInput1
        Dim myInput As dataInput1 = Score(iAim, iSteps)
        myInput.datetime = dDate
        Assert.True(myInput.DataSave(0))
        Return myInput
    End Function

    ''' <summary>A C-41 line "Proc1" (equipment 1) in the open lab file and iCount readings of it written into the file
    ''' from 1 March 2020, one a day, for the chart window.</summary>
    Sub AddChartReadings(ByVal iCount As Integer)
        Dim sFile As String = pubSettings.FileName
        Assert.True(New DataEquipment(sFile).AddEquipment("Proc1", "M1", "C-41", "N", 1))
        Dim sb As New System.Text.StringBuilder("INSERT INTO AimsSource (ID, Code, Aim, ControlStripID) VALUES (5,'C1','Aim1',1);")
        For i As Integer = 1 To iCount
            sb.Append("INSERT INTO ResultsSource (id, EquipmentID, AimsSourceID, DateTime, Status, Score) VALUES (" & i & ",1,5,'2020-03-" & i.ToString("00") & " 10:00:00',1,80);")
            sb.Append("INSERT INTO Calculations (ResultsSourceID, Step, DDensity, DRed, DGreen, DBlue) SELECT " & i & ", Step, 1, 2, 3, 4 FROM ProcessResults WHERE ControlStripID = 1;")
        Next
        Sqlite(sFile, sb.ToString)
    End Sub
End Module
