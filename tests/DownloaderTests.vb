''' <summary>The Flash Files Downloader, and what Runner hands over to the running program.</summary>
Public Class DownloaderTests

    Private Shared Function FlashSite() As Site
        Return New Site(Function(root) New Dictionary(Of String, String) From {
            {"/page.html", "<a href=""/m/one.swf"">1</a> <a href=""" & root & "/m/two.flv"">2</a> <a href='rel.f4v'>3</a>"},
            {"/m/one.swf", "one"}, {"/m/two.flv", "two"}, {"/rel.f4v", "three"}})
    End Function

    <Fact>
    Public Sub TheDownloaderListsAPageDownloadsTheChosenFilesAndAppendsThemToAPlaylist()
        Dim earlier As String() = MediaFiles("old.swf")
        Dim main As Form1 = Start("Web")
        WritePlaylist("Web", earlier)
        main.PlaylistMenu.MenuItems(0).PerformClick()
        Using site As Site = FlashSite()
            main.FlashFilesDownloaderToolStripMenuItem.PerformClick()
            Dim downloader As FFD = Forms().FFD
            downloader.TextBox1.Text = site.Address & "/page.html"
            Click(downloader.Fbutton1)
            WaitUntil(Function() downloader.Fbutton1.Enabled)
            Assert.Equal({"/m/one.swf", "/m/two.flv", "/rel.f4v"}.Select(Function(p) site.Address & p), downloader.ListBox1.Items.Cast(Of String)().OrderBy(Function(a) a))

            downloader.ListBox1.SelectedItem = site.Address & "/m/one.swf"
            downloader.ListBox1.SelectedItems.Add(site.Address & "/m/two.flv")
            Dim folder As String = NewFolder()
            WhileModal(Sub() Choose(folder), Sub() Click(downloader.Fbutton2))
            Assert.Equal("two", IO.File.ReadAllText(Path.Combine(folder, "two.flv")))

            WhileModal(Sub() Click(Forms().ATAP2.Fbutton3), Sub() Click(downloader.Fbutton3))
            Assert.Equal({"3", "old \ " & earlier(0), "one \ " & Path.Combine(folder, "one.swf"), "two \ " & Path.Combine(folder, "two.flv")}, ReadPlaylist("Web"))
            Assert.Equal({"old", "one", "two"}, main.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub TheRunningProgramTakesWhatRunnerStoresOnce()
        Dim files As String() = MediaFiles("sent.swf")
        Dim runner As String = Path.Combine(InstallWithRecorder(), "Runner.exe")
        Dim main As Form1 = Start()
        Run(runner, """" & files(0) & """")
        WaitUntil(Function() main.FlashOCX.Movie = files(0))
        Assert.Equal(files(0), main.FlashOCX.Movie)
        Assert.Equal("", RunnerValue("loc"))

        Using site As Site = FlashSite()
            Run(runner, """|" & site.Address & "/page.html""")
            WaitUntil(Function() Forms().FFD.Visible AndAlso Forms().FFD.ListBox1.Items.Count = 3)
            Assert.Equal(site.Address & "/page.html", Forms().FFD.TextBox1.Text)
            Assert.Equal("", RunnerValue("net"))
        End Using
        main.FlashOCX.Movie = "X"
        Dim waited As Date = Date.Now.AddSeconds(2)
        WaitUntil(Function() Date.Now > waited)
        Assert.Equal("X", main.FlashOCX.Movie)
    End Sub
End Class
