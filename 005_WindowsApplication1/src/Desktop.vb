''' <summary>
''' Hands a folder to the desktop to open. Process.Start(folder) does that on Windows; Mono 6.8 fails
''' to pass a folder on to the desktop's xdg-open ("Cannot find the specified file"), so on Unix
''' xdg-open is started by name, with the program's backslash paths made Unix paths.
''' </summary>
Module Desktop
    Sub OpenFolder(ByVal folder As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", Chr(34) & folder.Replace("\", "/") & Chr(34))
        Else
            Process.Start(folder)
        End If
    End Sub
End Module
