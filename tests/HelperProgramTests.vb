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

        ' A root that cannot be listed stops the scan with a message; what the roots before it
        ' gave is in the list while the message is up.
        Using scan As Process = Process.Start(New ProcessStartInfo(Path.Combine(data, "CLZA2.exe"), "ab/|zz/|") With {.UseShellExecute = False, .WorkingDirectory = work})
            Dim listed As String() = {}
            Dim limit As Date = Date.Now.AddSeconds(20)
            Do Until listed.Length > 0 Or Date.Now > limit
                Threading.Thread.Sleep(200)
                If IO.File.Exists(Path.Combine(data, "CLZA2.PXD")) Then listed = IO.File.ReadAllLines(Path.Combine(data, "CLZA2.PXD"))
            Loop
            scan.Kill()
            Assert.Equal({"ab/x/1.swf"}, listed)
        End Using
    End Sub

    <Fact>
    Public Sub FdtzWritesEachFlashAddressOfAPageOnce()
        Dim data As String = Path.Combine(Install(), "Data")
        Using site As New Site(Function(root) New Dictionary(Of String, String) From {{"/page.html",
            "<html><body><embed src=""" & root & "/m/abs.swf"" />" & vbCrLf &
            "<a href=""//" & root.Substring(7) & "/m/proto.flv"">p</a> <a href='/m/root.f4v'>r</a>" & vbCrLf &
            "<a href=""" & root & "/m/abs.swf"">again</a> <a href=""rel.swf"">rel</a> <a href=""https" & root.Substring(4) & "/m/secure.swf"">s</a>" & vbCrLf &
            "<code>&lt;embed src=&quot;" & root & "/m/code.swf&quot;&gt;</code></body></html>"},
            {"/d/s/page.html", "<a href=""../up.swf"">up</a>"}, {"/", "<a href=""bare.swf"">bare</a>"}})
            Dim list As String = Path.Combine(data, "FDTZ2.PXD")
            Run(Path.Combine(data, "FDTZ.exe"), """" & site.Address & "/page.html|0""")

            Assert.Equal({"/m/abs.swf", "/m/code.swf", "/m/proto.flv", "/m/root.f4v", "/rel.swf"}.Select(Function(p) site.Address & p).Concat({"https" & site.Address.Substring(4) & "/m/secure.swf"}),
                         IO.File.ReadAllLines(list).OrderBy(Function(l) l))
            ' A parent-folder link is taken from the page's own folder; a bare host is the root.
            Run(Path.Combine(data, "FDTZ.exe"), """" & site.Address & "/d/s/page.html|0""")
            Assert.Equal({site.Address & "/d/up.swf"}, IO.File.ReadAllLines(list))
            Run(Path.Combine(data, "FDTZ.exe"), """" & site.Address & "|0""")
            Assert.Equal({site.Address & "/bare.swf"}, IO.File.ReadAllLines(list))
            ' An address without the flag ends the program and leaves no list.
            Run(Path.Combine(data, "FDTZ.exe"), """" & site.Address & "/page.html""")
            Assert.False(IO.File.Exists(list))
        End Using
    End Sub

    <Fact>
    Public Sub RunnerStoresItsArgumentAndStartsTheMainProgram()
        Dim root As String = InstallWithRecorder()
        Dim started As String = Path.Combine(root, "Data", "started.txt")
        ' The browser's menu key may not be there yet; Runner makes it for its entry.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Internet Explorer\MenuExt", False)

        Run(Path.Combine(root, "Runner.exe"), """/tmp/movie one.swf""")
        Using entry As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\MenuExt\Download flash files with Flash Manager 3.1")
            Assert.Equal(root & "\IESCRIPT.html", entry.GetValue(""))
        End Using
        Assert.Equal("/tmp/movie one.swf ", RunnerValue("loc"))
        Assert.Equal("", RunnerValue("net"))
        Threading.Thread.Sleep(500)
        Assert.Equal("|x", IO.File.ReadAllText(started).Trim())

        Run(Path.Combine(root, "Runner.exe"), """|http://127.0.0.1/page.html""")
        Assert.Equal("|http://127.0.0.1/page.html ", RunnerValue("net"))
        Assert.Equal("", RunnerValue("loc"))
        ' Without an argument both values are left blank, for the main program started later.
        Run(Path.Combine(root, "Runner.exe"), "")
        Assert.Equal("", RunnerValue("net"))
    End Sub
End Class
