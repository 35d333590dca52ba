''' <summary>
''' The programs as the build lays them out in out/, copied into a fresh folder for each test, and
''' a way to run one of them and wait for it.
''' </summary>
Public Module Layout
    ''' <summary>The out/ folder of the build, found upward from the test assembly.</summary>
    Public Function BuiltRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(dir, "out", "Data"))
            dir = Path.GetDirectoryName(dir)
        Loop
        Return Path.Combine(dir, "out")
    End Function

    Public Function NewFolder() As String
        ' Under the home folder, where Mono's folder dialog can select it.
        Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "fm-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>A copy of out/ (Runner.exe, Data/, Playlists/) in a new folder; returns its root.</summary>
    Public Function Install() As String
        Dim root As String = NewFolder()
        Dim source As String = BuiltRoot()
        For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(root, file.Substring(source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
        Directory.CreateDirectory(Path.Combine(root, "Playlists"))
        Return root
    End Function

    ''' <summary>Runs a program (Mono starts a managed one with itself) and waits at most a minute.</summary>
    Public Sub Run(ByVal program As String, ByVal arguments As String, Optional ByVal workingDirectory As String = Nothing)
        Dim info As New ProcessStartInfo(program, arguments)
        info.UseShellExecute = False
        If workingDirectory IsNot Nothing Then info.WorkingDirectory = workingDirectory
        Using p As Process = Process.Start(info)
            If Not p.WaitForExit(60000) Then
                p.Kill()
                Throw New TimeoutException(program & " " & arguments & " did not end")
            End If
        End Using
    End Sub
End Module
