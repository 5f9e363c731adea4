''' <summary>
''' Opens a web address in the desktop's browser. Mono cannot shell-execute an address (Process.Start(url)
''' throws "Cannot find the specified file" even with xdg-open on the PATH), so there xdg-open is started
''' with it; on Windows the address is shell-executed as before.
''' </summary>
Module Browser
    Public Sub OpenUrl(ByVal sUrl As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & sUrl & """")
        Else
            Process.Start(sUrl)
        End If
    End Sub
End Module
