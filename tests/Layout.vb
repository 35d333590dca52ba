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

    ''' <summary>An install (see Install) whose Data\FM30.exe is a script that records the
    ''' arguments it is started with in Data\started.txt, so Runner can run without starting the
    ''' main program.</summary>
    Public Function InstallWithRecorder() As String
        Dim root As String = Install()
        Dim started As String = Path.Combine(root, "Data", "started.txt")
        IO.File.WriteAllText(Path.Combine(root, "Data", "FM30.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > """ & started & """" & vbLf)
        Run("chmod", "+x """ & Path.Combine(root, "Data", "FM30.exe") & """")
        Return root
    End Function

    ''' <summary>A value of the HKCU key that holds Runner's "loc" and "net"; the key is closed after
    ''' the read, since Mono sees another program's writes to a key only once its handles to it are
    ''' closed.</summary>
    Public Function RunnerValue(ByVal name As String) As Object
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Form1.RunnerKey)
            Return key.GetValue(name)
        End Using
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

    ''' <summary>Serves pages on 127.0.0.1 (path -> content) until disposed; Address is its root.</summary>
    Public Class Site
        Implements IDisposable
        Private ReadOnly listener As New Net.HttpListener()
        Public ReadOnly Address As String = "http://127.0.0.1:" & New Random().Next(20000, 40000)

        Public Sub New(ByVal pages As Func(Of String, Dictionary(Of String, String)))
            Dim content As Dictionary(Of String, String) = pages(Address)
            listener.Prefixes.Add(Address & "/")
            listener.Start()
            Threading.Tasks.Task.Run(
                Sub()
                    While listener.IsListening
                        Try
                            Dim context As Net.HttpListenerContext = listener.GetContext()
                            Dim page As String = Nothing
                            content.TryGetValue(context.Request.Url.AbsolutePath, page)
                            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(If(page, ""))
                            context.Response.StatusCode = If(page Is Nothing, 404, 200)
                            context.Response.OutputStream.Write(body, 0, body.Length)
                            context.Response.Close()
                        Catch ex As Exception
                        End Try
                    End While
                End Sub)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Stop()
        End Sub
    End Class
End Module
