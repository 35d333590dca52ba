Imports System.Net
Imports System.Text

''' <summary>The helper programs CLZA2 and FDTZ and the Runner launcher, run as the user runs them.</summary>
Public Class HelperProgramTests

    Private Shared Function Touch(ByVal ParamArray paths As String()) As String()
        For Each p As String In paths
            Directory.CreateDirectory(Path.GetDirectoryName(p))
            IO.File.WriteAllText(p, "x")
        Next
        Return paths
    End Function

    <Fact>
    Public Sub Clza2ListsEveryFlashFileOfAFolderTreeAndARunWithoutArgumentLeavesNoList()
        Dim data As String = Path.Combine(Install(), "Data")
        Dim scanned As String = NewFolder()
        Dim flash As String() = Touch(Path.Combine(scanned, "a.swf"), Path.Combine(scanned, "one", "B.FLV"),
                                      Path.Combine(scanned, "one", "two", "c.f4v"), Path.Combine(scanned, "three", "d.Swf"))
        Touch(Path.Combine(scanned, "notes.txt"), Path.Combine(scanned, "one", "swf"), Path.Combine(scanned, "three", "e.swf.bak"))
        Dim list As String = Path.Combine(data, "CLZA2.PXD")

        Run(Path.Combine(data, "CLZA2.exe"), """" & scanned & """")

        Assert.Equal(flash.OrderBy(Function(s) s), IO.File.ReadAllLines(list).OrderBy(Function(s) s))
        Run(Path.Combine(data, "CLZA2.exe"), "")
        Assert.False(IO.File.Exists(list))
    End Sub

    <Fact>
    Public Sub Clza2ListsTheFilesUnderEveryRootOfAList()
        Dim data As String = Path.Combine(Install(), "Data")
        Dim work As String = NewFolder()
        Touch(Path.Combine(work, "ab", "x", "1.swf"), Path.Combine(work, "cd", "2.flv"), Path.Combine(work, "ef", "3.swf"))

        Run(Path.Combine(data, "CLZA2.exe"), "ab/|cd/|", work)

        Assert.Equal({"ab/x/1.swf", "cd/2.flv"}, IO.File.ReadAllLines(Path.Combine(data, "CLZA2.PXD")).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub FdtzWritesEachFlashAddressOfAPageOnce()
        Dim data As String = Path.Combine(Install(), "Data")
        Dim listener As New HttpListener()
        Dim port As Integer = New Random().Next(20000, 40000)
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim site As String = "http://127.0.0.1:" & port
        Dim page As String = "<html><body><embed src=""" & site & "/m/abs.swf"" />" & vbCrLf &
            "<a href=""//127.0.0.1:" & port & "/m/proto.flv"">p</a> <a href='/m/root.f4v'>r</a>" & vbCrLf &
            "<a href=""" & site & "/m/abs.swf"">again</a> <a href=""rel.swf"">rel</a>" & vbCrLf &
            "<code>&lt;embed src=&quot;" & site & "/m/code.swf&quot;&gt;</code></body></html>"
        Dim serving As Threading.Tasks.Task = Threading.Tasks.Task.Run(
            Sub()
                While listener.IsListening
                    Try
                        Dim context As HttpListenerContext = listener.GetContext()
                        Dim body As Byte() = Encoding.UTF8.GetBytes(If(context.Request.Url.AbsolutePath = "/page.html", page, ""))
                        context.Response.StatusCode = If(body.Length > 0, 200, 404)
                        context.Response.OutputStream.Write(body, 0, body.Length)
                        context.Response.Close()
                    Catch ex As Exception
                    End Try
                End While
            End Sub)
        Try
            Run(Path.Combine(data, "FDTZ.exe"), """" & site & "/page.html|0""")
        Finally
            listener.Stop()
        End Try

        Assert.Equal({site & "/m/abs.swf", site & "/m/code.swf", site & "/m/proto.flv", site & "/m/root.f4v", site & "/rel.swf"},
                     IO.File.ReadAllLines(Path.Combine(data, "FDTZ2.PXD")).OrderBy(Function(s) s))
    End Sub

    ''' <summary>
    ''' A value of the HKCU key that holds Runner's "loc" and "net". Every key is closed after the
    ''' read: Mono keeps an open key's values as first read and sees another program's writes only
    ''' once all its handles to that key are closed.
    ''' </summary>
    Private Shared Function RunnerValue(ByVal name As String) As Object
        Using software As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software")
            For Each maker As String In software.GetSubKeyNames()
                Using makerKey As Microsoft.Win32.RegistryKey = software.OpenSubKey(maker)
                    For Each program As String In makerKey.GetSubKeyNames()
                        Using key As Microsoft.Win32.RegistryKey = makerKey.OpenSubKey(program)
                            If key.GetValueNames().Contains("loc") Then Return key.GetValue(name)
                        End Using
                    Next
                End Using
            Next
        End Using
        Return Nothing
    End Function

    <Fact>
    Public Sub RunnerStoresItsArgumentAndStartsTheMainProgram()
        Dim root As String = Install()
        Dim started As String = Path.Combine(root, "Data", "started.txt")
        ' A script in FM30.exe's place records the arguments it is started with.
        IO.File.WriteAllText(Path.Combine(root, "Data", "FM30.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > """ & started & """" & vbLf)
        Run("chmod", "+x """ & Path.Combine(root, "Data", "FM30.exe") & """")
        Run("bash", """" & Path.Combine(BuiltRoot(), "..", "stubs", "browser-menuext.sh") & """")

        Run(Path.Combine(root, "Runner.exe"), """/tmp/movie one.swf""")
        Assert.Equal("/tmp/movie one.swf ", RunnerValue("loc"))
        Assert.Equal("", RunnerValue("net"))
        Threading.Thread.Sleep(500)
        Assert.Equal("|x", IO.File.ReadAllText(started).Trim())

        Run(Path.Combine(root, "Runner.exe"), """|http://127.0.0.1/page.html""")
        Assert.Equal("|http://127.0.0.1/page.html ", RunnerValue("net"))
        Assert.Equal("", RunnerValue("loc"))
    End Sub
End Class
