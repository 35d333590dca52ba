Imports System.IO.Compression

''' <summary>The searchers, the packager, the gallery maker and the screen saver maker.</summary>
Public Class ToolWindowTests

    ''' <summary>Flash files of the given sizes in a folder tree, and a text file beside them.</summary>
    Private Shared Function FlashTree() As String()
        ' Three flash files with different extensions are split between a folder and its
        ' subfolder, so a search must descend. The .txt beside them must not be listed.
        Dim folder As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        Dim files As String() = {Path.Combine(folder, "small.swf"), Path.Combine(folder, "sub", "mid.flv"), Path.Combine(folder, "sub", "big.f4v")}
        ' New Byte(n) has n+1 elements, so the files hold 10, 2,000 and 3,000,000 bytes. They show
        ' as "10 Bytes", "1.95 KB" (2000/1024 = 1.953) and "2.86 MB" (3000000/1048576 = 2.861).
        IO.File.WriteAllBytes(files(0), New Byte(9) {})
        IO.File.WriteAllBytes(files(1), New Byte(1999) {})
        IO.File.WriteAllBytes(files(2), New Byte(2999999) {})
        IO.File.WriteAllText(Path.Combine(folder, "notes.txt"), "x")
        Return files
    End Function

    Private Shared Sub Search(ByVal searcher As DriveSearchForm, ByVal folder As String)
        ' RadioButton2 makes the search use the folder typed into TextBox1. Fbutton3 becoming
        ' enabled is taken as the end of the search.
        searcher.RadioButton2.Checked = True
        searcher.TextBox1.Text = folder
        Click(searcher.Fbutton1)
        WaitUntil(Function() searcher.Fbutton3.Enabled)
    End Sub

    ''' <summary>What the program handed over into a package: the movies, their files and the
    ''' settings, without the player template that the packager's stand-in picks.</summary>
    Private Shared Function Entries(ByVal zip As String) As String()
        Using archive As ZipArchive = ZipFile.OpenRead(zip)
            ' Names ending .exe are dropped, so the list holds only what the program put in the
            ' package.
            Return archive.Entries.Select(Function(e) e.FullName).Where(Function(name) Not name.EndsWith(".exe")).ToArray()
        End Using
    End Function

    Private Shared Function Settings(ByVal zip As String) As String
        ' GetEntry gives Nothing when the package has no settings.txt, and Open then throws,
        ' failing the test. The StreamReader detects a byte order mark itself.
        Using archive As ZipArchive = ZipFile.OpenRead(zip), reader As New StreamReader(archive.GetEntry("settings.txt").Open())
            Return reader.ReadToEnd()
        End Using
    End Function

    ''' <summary>The Size column of a list's rows, in the order of their names.</summary>
    Private Shared Function Sizes(ByVal list As ListView) As String()
        ' SubItems(2) is the Size column. OrderBy is stable, so a file listed twice keeps its two
        ' rows next to each other in list order.
        Return list.Items.Cast(Of ListViewItem)().OrderBy(Function(r) r.Text).Select(Function(r) r.SubItems(2).Text).ToArray()
    End Function

    ''' <summary>Whether a caption, as it draws itself, shows text in white, which stands out from the
    ''' window's grey.</summary>
    Private Shared Function ShowsWhite(ByVal caption As Label) As Boolean
        Using picture As New Bitmap(caption.Width, caption.Height)
            caption.DrawToBitmap(picture, New Rectangle(Point.Empty, caption.Size))
            ' Each index i maps to pixel (i Mod width, i \ width). A pixel counts as white when
            ' every channel is above 230.
            Return Enumerable.Range(0, caption.Width * caption.Height).Select(Function(i) picture.GetPixel(i Mod caption.Width, i \ caption.Width)).Any(Function(c) Math.Min(c.R, Math.Min(c.G, c.B)) > 230)
        End Using
    End Function

    ''' <summary>Adds a file through a window's Add button and its open file dialog.</summary>
    Private Shared Sub AddFile(ByVal button As Control, ByVal file As String)
        WhileModal(Sub() Choose(file), Sub() Click(button))
    End Sub

    <Fact>
    Public Sub SizesPastTwoGigabytesAndWithTheCulturesSeparatorShowInEveryList()
        Dim folder As String = NewFolder()
        Dim big As String = Path.Combine(folder, "big.flv"), piece As String = Path.Combine(folder, "part.swf")
        Using file As New FileStream(big, FileMode.Create)
            ' SetLength makes a large file without writing it. 3L << 30 is 3,221,225,472 bytes, or
            ' 3072 MB, beyond Int32.MaxValue; the L keeps the shift in Long, since as an Integer
            ' it would wrap negative.
            file.SetLength(3L << 30)
        End Using
        ' New Byte(1024255) holds 1,024,256 bytes, that is 1000.25 × 1024, so its KB size has a
        ' fraction for the culture to format.
        IO.File.WriteAllBytes(piece, New Byte(1024255) {})
        Dim main As Form1 = Start("Sizes")
        WritePlaylist("Sizes", big, piece)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' de-DE writes the fraction with a comma, giving "1000,25 KB". The thread's culture is put
        ' back in Finally.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            ' both has one row per file; twice has each file twice, once added one by one and once
            ' from the playlist.
            Dim both As String() = {"3072 MB", "1000,25 KB"}, twice As String() = {"3072 MB", "3072 MB", "1000,25 KB", "1000,25 KB"}
            main.ComputerDrivesSearcherToolStripMenuItem.PerformClick()
            Search(Forms().DriveSearchForm, folder)
            Assert.Equal(both, Sizes(Forms().DriveSearchForm.ListView1))

            ' The packager: added one by one, from the playlist, and as additional files.
            main.ToolStripMenuItem9.PerformClick()
            Dim packager As SFE = Forms().SFE
            AddFile(packager.Fbutton1, big)
            AddFile(packager.Fbutton1, piece)
            WhileModal(Sub()
                           Forms().SelectFilesForm.ListBox1.SelectedItem = "Sizes"
                           Forms().SelectFilesForm.ListView1.Items(0).Selected = True
                           Forms().SelectFilesForm.ListView1.Items(1).Selected = True
                           Answering("OK", Sub() Click(Forms().SelectFilesForm.Fbutton3))
                           Forms().SelectFilesForm.Close()
                       End Sub, Sub() Click(packager.Fbutton4))
            Assert.Equal(twice, Sizes(packager.ListView1))
            ' The row that will get an additional file is selected before AddFilesForm opens.
            packager.ListView1.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "part.swf").Selected = True
            Dim shown As String() = {}
            WhileModal(Sub()
                           AddFile(Forms().AddFilesForm.Fbutton1, big)
                           shown = Sizes(Forms().AddFilesForm.ListView1)
                           Click(Forms().AddFilesForm.Fbutton3)
                       End Sub, Sub() Click(packager.Fbutton3))
            ' The dialog lists the file just assigned with the same size formatting.
            Assert.Equal({"3072 MB"}, shown)
            WhileModal(Sub()
                           shown = Sizes(Forms().AddFilesForm.ListView1)
                           Forms().AddFilesForm.Close()
                       End Sub, Sub() Click(packager.Fbutton3))
            ' Opening the dialog again for the same row shows the assigned file was kept.
            Assert.Equal({"3072 MB"}, shown)

            ' The gallery and screen saver makers: added one by one, from the playlist, and as
            ' additional files.
            main.FlashGalleryMakerToexeToolStripMenuItem.PerformClick()
            main.ScreenSaverMakerToscrToolStripMenuItem.PerformClick()
            For Each maker As FlashGalleryMakerForm In {Forms().FlashGalleryMakerForm, Forms().SSM}
                ' SSM uses its own dialogs, SelectFilesForm2 and AssignFilesForm2. These functions
                ' are evaluated at each use so that they reach whichever dialog is currently open.
                Dim pick As Func(Of Form) = Function() If(TypeOf maker Is SSM, CType(Forms().SelectFilesForm2, Form), Forms().PlaylistFileSelectorForm)
                Dim assign As Func(Of Form) = Function() If(TypeOf maker Is SSM, CType(Forms().AssignFilesForm2, Form), Forms().AssignFilesForm)
                AddFile(maker.Fbutton3, big)
                AddFile(maker.Fbutton3, piece)
                WhileModal(Sub()
                               Part(pick(), "ListBox1").SelectedItem = "Sizes"
                               Part(pick(), "ListView1").Items(0).Selected = True
                               Part(pick(), "ListView1").Items(1).Selected = True
                               Answering("OK", Sub() Click(Part(pick(), "Fbutton3")))
                               pick().Close()
                           End Sub, Sub() Click(maker.Fbutton6))
                Assert.Equal(twice, Sizes(maker.ListView1))
                ' Selections from the playlist step are cleared, so only part.swf gets the
                ' additional file.
                maker.ListView1.SelectedItems.Clear()
                maker.ListView1.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "part.swf").Selected = True
                WhileModal(Sub()
                               AddFile(Part(assign(), "Fbutton1"), big)
                               shown = Sizes(Part(assign(), "ListView1"))
                               Click(Part(assign(), "Fbutton3"))
                           End Sub, Sub() Click(maker.Fbutton5))
                Assert.Equal({"3072 MB"}, shown)
                WhileModal(Sub()
                               shown = Sizes(Part(assign(), "ListView1"))
                               assign().Close()
                           End Sub, Sub() Click(maker.Fbutton5))
                Assert.Equal({"3072 MB"}, shown)
            Next
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub TheDrivesSearcherListsAFolderAndPreviewsOpensAndAddsItsRows()
        Dim files As String() = FlashTree()
        Dim main As Form1 = Start("Mine")
        ' Mine is the only playlist, so the first menu item chooses it.
        main.PlaylistMenu.MenuItems(0).PerformClick()
        main.ComputerDrivesSearcherToolStripMenuItem.PerformClick()
        Dim searcher As DriveSearchForm = Forms().DriveSearchForm

        Search(searcher, Path.GetDirectoryName(files(0)))
        ' Rows are keyed by name, so a duplicate name would throw; here every name is distinct.
        Dim rows = searcher.ListView1.Items.Cast(Of ListViewItem)().ToDictionary(Function(r) r.Text)
        Assert.Equal({"big.f4v", "mid.flv", "small.swf"}, rows.Keys.OrderBy(Function(k) k))
        ' SubItems 1, 2 and 4 hold the type, the size and the full path.
        Assert.Equal({".flv", "1.95 KB", files(1)}, {rows("mid.flv").SubItems(1).Text, rows("mid.flv").SubItems(2).Text, rows("mid.flv").SubItems(4).Text})
        Assert.Equal("2.86 MB", rows("big.f4v").SubItems(2).Text)
        Assert.Equal("10 Bytes", rows("small.swf").SubItems(2).Text)

        rows("mid.flv").Selected = True
        rows("mid.flv").Focused = True
        Click(searcher.Fbutton4)
        Assert.Equal(DataFolder & "\hih.swf", searcher.AxShockwaveFlash1.Movie)
        ' The preview uses hih.swf with the path in FlashVars, like the main window, but with
        ' sm=1.
        Assert.Equal("vp=file:///" & files(1) & "&s=0&p=-2&sm=1&v=1", searcher.AxShockwaveFlash1.FlashVars)
        Click(searcher.Fbutton7)
        Assert.Equal({Path.GetDirectoryName(files(1))}, Opened())

        ' mid stays selected from the preview, so both small and mid are added to Mine.
        rows("small.swf").Selected = True
        Click(searcher.Fbutton6)
        WhileModal(Sub() Answer("OK"), Sub() Click(Forms().ATAP.Fbutton3))
        ' After the count line the item order is not checked, so those lines are sorted
        ' descending, which puts "small" before "mid".
        Assert.Equal({"2", "small \ " & files(0), "mid \ " & files(1)}, ReadPlaylist("Mine").Take(1).Concat(ReadPlaylist("Mine").Skip(1).OrderByDescending(Function(l) l)))
        Assert.Equal(2, main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub TheInternetFilesSearcherStartsAtTheCacheFolderAndAddsItsOwnRows()
        Dim files As String() = FlashTree()
        Dim main As Form1 = Start()
        main.TemporaryInternetFilesSearcherToolStripMenuItem.PerformClick()
        Dim searcher As TIFS = Forms().TIFS
        Assert.True(searcher.RadioButton2.Checked)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), searcher.TextBox1.Text)

        Search(searcher, Path.GetDirectoryName(files(0)))
        searcher.ListView1.Items.Cast(Of ListViewItem)().First(Function(r) r.Text = "small.swf").Selected = True
        ' With no playlist yet, the window opens with an empty list and Add does nothing.
        Click(searcher.Fbutton6)
        ' No playlist exists yet, so ATAP offers nothing, and its Fbutton3 must create no file.
        Assert.Empty(Forms().ATAP.ListBox1.Items)
        Click(Forms().ATAP.Fbutton3)
        Assert.Empty(Directory.GetFiles(PlaylistFolder))
        ' Mine is written with no items, so the added row gives a count of 1.
        WritePlaylist("Mine")
        Click(searcher.Fbutton6)
        Assert.Equal(2, Forms().ATAP.SourceMode)
        WhileModal(Sub() Answer("OK"), Sub() Click(Forms().ATAP.Fbutton3))
        Assert.Equal({"1", "small \ " & files(0)}, ReadPlaylist("Mine"))
    End Sub

    <Fact>
    Public Sub ThePackagerMakesOneFileAPerRowWithItsFilesAndSettingsAndKeepsWhatExists()
        Dim files As String() = MediaFiles("one.swf", "two.flv", "extra.xml")
        Dim main As Form1 = Start("Clips")
        WritePlaylist("Clips", files(0), files(1))
        main.ToolStripMenuItem9.PerformClick()
        Dim packager As SFE = Forms().SFE

        WhileModal(Sub()
                       Dim pick As SelectFilesForm = Forms().SelectFilesForm
                       pick.ListBox1.SelectedItem = "Clips"
                       pick.ListView1.Items(0).Selected = True
                       pick.ListView1.Items(1).Selected = True
                       Click(pick.Fbutton3)
                       pick.Close()
                   End Sub, Sub() Click(packager.Fbutton4))
        ' Only the first row, one.swf, gets extra.xml.
        packager.ListView1.Items(0).Selected = True
        WhileModal(Sub()
                       WhileModal(Sub() Choose(files(2)), Sub() Click(Forms().AddFilesForm.Fbutton1))
                       Click(Forms().AddFilesForm.Fbutton3)
                   End Sub, Sub() Click(packager.Fbutton3))
        WhileModal(Sub()
                       Forms().OutputSettingsForm3.ComboBox1.Text = "Low"
                       Forms().OutputSettingsForm3.ComboBox3.Text = "TopLeft"
                       Click(Forms().OutputSettingsForm3.Fbutton3)
                   End Sub, Sub() Click(packager.Fbutton6))
        ' The dialog reads the row's settings back.
        Dim shown As String = ""
        WhileModal(Sub()
                       shown = Forms().OutputSettingsForm3.ComboBox1.Text & " " & Forms().OutputSettingsForm3.ComboBox3.Text
                       Forms().OutputSettingsForm3.Close()
                   End Sub, Sub() Click(packager.Fbutton6))
        Assert.Equal("Low TopLeft", shown)

        Dim target As String = NewFolder()
        ' Fbutton5 is checked at once, before the run ends; Fbutton1 becoming enabled again marks
        ' the end.
        WhileModal(Sub() Choose(target), Sub() Click(packager.Fbutton5))
        ' A run under way cannot be started again.
        Assert.False(packager.Fbutton5.Enabled)
        WaitUntil(Function() packager.Fbutton1.Enabled)
        Assert.True(packager.Fbutton5.Enabled)
        ' SubItems(3) holds each row's status.
        Assert.Equal({"Done !", "Done !"}, packager.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(3).Text))
        Dim one As String = Path.Combine(target, "one.exe"), two As String = Path.Combine(target, "two.exe")
        ' Each row becomes its own .exe, holding its movie, then its additional file if any, then
        ' settings.txt.
        Assert.Equal({"one.swf", "extra.xml", "settings.txt"}, Entries(one))
        ' Trim removes U+FEFF in case the text begins with a byte order mark character.
        Assert.Equal("quality:Low|scale:-1|align:5|smooth:1", Settings(one).Trim(ChrW(&HFEFF)))
        Assert.Equal({"two.flv", "settings.txt"}, Entries(two))

        ' Packaging again, the "already exists" question answered No leaves the files as they are.
        Dim written As Date = IO.File.GetLastWriteTime(one)
        ' Sleeping past a second means any rewrite would show a later write time, even where it is
        ' kept to the second.
        Threading.Thread.Sleep(1100)
        WhileModal(Sub() Choose(target), Sub() Click(packager.Fbutton5))
        WaitUntil(Function() packager.Fbutton1.Enabled, "No")
        ' An unchanged write time shows the No answer kept the first package.
        Assert.Equal(written, IO.File.GetLastWriteTime(one))
    End Sub

    ''' <summary>Adds the playlist's files to a maker through its playlist dialog, gives the first
    ''' row an additional file, sets its settings and makes output.</summary>
    Private Shared Sub Make(ByVal maker As FlashGalleryMakerForm, ByVal playlistDialog As Func(Of Form), ByVal assignDialog As Func(Of Form),
                            ByVal setSettings As Action(Of Form), ByVal settingsDialog As Func(Of Form), ByVal extra As String, ByVal output As String)
        WhileModal(Sub()
                       Dim pick As Form = playlistDialog()
                       ' Both rows of Clips are taken into the maker through the playlist dialog.
                       Part(pick, "ListBox1").SelectedItem = "Clips"
                       Part(pick, "ListView1").Items(0).Selected = True
                       Part(pick, "ListView1").Items(1).Selected = True
                       Click(Part(pick, "Fbutton3"))
                       pick.Close()
                   End Sub, Sub() Click(maker.Fbutton6))
        ' Only the first row gets the additional file, which is why it follows that row in the
        ' output.
        maker.ListView1.Items(0).Selected = True
        WhileModal(Sub()
                       WhileModal(Sub() Choose(extra), Sub() Click(Part(assignDialog(), "Fbutton1")))
                       Click(Part(assignDialog(), "Fbutton3"))
                   End Sub, Sub() Click(maker.Fbutton5))
        WhileModal(Sub()
                       setSettings(settingsDialog())
                       Click(Part(settingsDialog(), "Fbutton3"))
                   End Sub, Sub() Click(maker.Fbutton8))
        WhileModal(Sub() Choose(output), Sub() Click(maker.Fbutton7))
        ' Fbutton7 becoming enabled again marks the end of making.
        WaitUntil(Function() maker.Fbutton7.Enabled)
    End Sub

    <Fact>
    Public Sub TheGalleryMakerMakesOneFileOfItsRowsInTheirOrder()
        Dim files As String() = MediaFiles("one.swf", "two.flv", "extra.xml")
        Dim main As Form1 = Start("Clips")
        WritePlaylist("Clips", files(0), files(1))
        main.FlashGalleryMakerToexeToolStripMenuItem.PerformClick()
        Dim gallery As FlashGalleryMakerForm = Forms().FlashGalleryMakerForm
        Dim output As String = Path.Combine(NewFolder(), "gallery.exe")

        Make(gallery, Function() Forms().PlaylistFileSelectorForm, Function() Forms().AssignFilesForm,
             Sub(dialog) Part(dialog, "ComboBox1").Text = "Medium", Function() Forms().OutputSettingsForm3, files(2), output)
        ' Only the quality was set; scale and align keep -1. TextBox1 holds the same line that is
        ' written to settings.txt.
        Assert.Equal("quality:Medium|scale:-1|align:-1|smooth:1", gallery.TextBox1.Text)
        ' A single archive holds every row in list order, each followed by its additional file,
        ' with settings.txt last.
        Assert.Equal({"one.swf", "extra.xml", "two.flv", "settings.txt"}, Entries(output))
        Assert.Equal(gallery.TextBox1.Text, Settings(output).Trim(ChrW(&HFEFF)))

        gallery.ListView1.SelectedItems.Clear()
        gallery.ListView1.Items(0).Selected = True
        ' With the first row selected, Fbutton2 moves it below the second, so two.flv comes first.
        Click(gallery.Fbutton2)
        Assert.Equal({"two.flv", "one.swf"}, gallery.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.Text))
    End Sub

    <Fact>
    Public Sub TheScreenSaverMakerMakesAScreenSaverWithItsOwnSettings()
        Dim files As String() = MediaFiles("one.swf", "two.flv", "extra.xml")
        Dim main As Form1 = Start("Clips")
        WritePlaylist("Clips", files(0), files(1))
        main.ScreenSaverMakerToscrToolStripMenuItem.PerformClick()
        Dim saver As SSM = Forms().SSM
        Dim output As String = Path.Combine(NewFolder(), "movies.scr")
        Dim captionsShown As Boolean = False

        Make(saver, Function() Forms().SelectFilesForm2, Function() Forms().AssignFilesForm2,
             Sub(dialog)
                 Part(dialog, "ComboBox2").Text = "Slow"
                 ' The captions are checked while the settings dialog is open. And evaluates both
                 ' calls even when the first gives False.
                 captionsShown = ShowsWhite(Part(dialog, "Label2")) And ShowsWhite(Part(dialog, "Label3"))
             End Sub, Function() Forms().SaverSettingsForm, files(2), output)
        Assert.True(captionsShown)
        ' The screen saver's settings line ends after scale with a trailing separator and has no
        ' align or smooth.
        Assert.Equal("quality:Slow|scale:-1|", saver.TextBox1.Text)
        Assert.Equal({"one.swf", "extra.xml", "two.flv", "settings.txt"}, Entries(output))
        Assert.Equal(saver.TextBox1.Text, Settings(output).Trim(ChrW(&HFEFF)))
        ' Making the screen saver must leave no FPEP.exe in the data folder's FPEP2 folder.
        Assert.False(IO.File.Exists(Path.Combine(DataFolder, "FPEP2", "FPEP.exe")))
    End Sub
End Class
