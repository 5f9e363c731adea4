Imports System.IO

''' <summary>Fresh copies of the template database and a clean settings folder for each test.</summary>
Public Module TestFiles
    ''' <summary>The repository's root, found from the test assembly's folder.</summary>
    Public Function RepoRoot() As String
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(d.FullName, "zalmeRo.sln"))
            d = d.Parent
        Loop
        Return d.FullName
    End Function

    ''' <summary>A new SQLite file made from the template script QMMaster220.sql, in a fresh temp folder.</summary>
    Public Function FreshTemplate(Optional ByVal sName As String = "QMMaster220.mdb") As String
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "zalmeRoTest", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sDir)
        Dim sFile As String = Path.Combine(sDir, sName)
        Dim psi As New ProcessStartInfo("sqlite3", """" & sFile & """ "".read '" & Path.Combine(RepoRoot(), "010_zalmeRo", "src", "QMMaster220.sql") & "'""")
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New IOException("sqlite3 failed on the template script")
        End Using
        Return sFile
    End Function

    ''' <summary>The Jet-style connection string the program builds for a lab file.</summary>
    Public Function ConnectionString(ByVal sFile As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFile & ";Jet OLEDB:Database Password=x"
    End Function

    ''' <summary>The program's settings folder (CommonApplicationData\Velvefen\zalmeRo), emptied.</summary>
    Public Function CleanSettingsFolder() As String
        Dim sDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Velvefen", "zalmeRo")
        If Directory.Exists(sDir) Then Directory.Delete(sDir, True)
        Directory.CreateDirectory(sDir)
        Return sDir
    End Function

    ''' <summary>Runs SQL on a lab file with sqlite3 (it must succeed); returns what it prints, rows joined by ";".</summary>
    Public Function Sqlite(ByVal sFile As String, ByVal sSql As String) As String
        Dim psi As New ProcessStartInfo("sqlite3", """" & sFile & """ """ & sSql & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using p As Process = Process.Start(psi)
            Dim sOut As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New IOException("sqlite3 failed on: " & sSql)
            Return sOut.Trim().Replace(vbLf, ";")
        End Using
    End Function

    ''' <summary>The input and enable tables of a strip reading grid (Step, Red, Green, Blue), as frmDensInput binds them.</summary>
    Public Function StepTables(ByVal ParamArray sSteps() As String) As DataTable()
        Dim myInputs As New DataTable
        Dim myEnable As New DataTable
        For Each sCol As String In {"Step", "Red", "Green", "Blue", "DisplayOrder"}
            myInputs.Columns.Add(sCol, If(sCol = "Step", GetType(String), GetType(Integer)))
            If sCol <> "Step" Then myEnable.Columns.Add(sCol, If(sCol = "DisplayOrder", GetType(Integer), GetType(Boolean)))
        Next
        For Each sStep As String In sSteps
            myInputs.Rows.Add(sStep, DBNull.Value, DBNull.Value, DBNull.Value, myInputs.Rows.Count + 1)
            myEnable.Rows.Add(True, True, True, myEnable.Rows.Count + 1)
        Next
        Return {myInputs, myEnable}
    End Function
End Module
