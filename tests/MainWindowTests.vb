''' <summary>The main window's jobs, run through its menus, buttons and list.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Collects the captions of a menu's items in menu order, with separators showing as "-", so a
    ''' test can compare a whole menu in one assert.
    ''' </summary>
    Private Shared Function Texts(ByVal menu As Menu) As String()
        Return menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray()
    End Function

    ''' <summary>
    ''' First matches the caption exactly and throws when no item has it, which fails the test.
    ''' DoEvents then lets the window handle what the click queued before the caller asserts.
    ''' </summary>
    Private Shared Sub ChoosePlaylist(ByVal main As Form1, ByVal playlist As String)
        main.PlaylistMenu.MenuItems.Cast(Of MenuItem)().First(Function(m) m.Text = playlist).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Scrolls a playlist list down to its end and tells whether its first shown row,
    ''' where the list shows it, holds more than its background.</summary>
    Private Shared Function TopRowDrawn(ByVal list As ListBox) As Boolean
        ' Setting TopIndex to the last index scrolls as far as the list allows. When the remaining
        ' rows fill less than the list's height, the list may keep a lower top row, so the row is
        ' read back from TopIndex rather than assumed.
        list.TopIndex = list.Items.Count - 1
        Application.DoEvents()
        ' The row rectangle is in client coordinates, while DrawToBitmap paints the whole control
        ' with its border.
        Dim row As Rectangle = list.GetItemRectangle(list.TopIndex)
        Using picture As New Bitmap(list.Width, list.Height)
            list.DrawToBitmap(picture, New Rectangle(Point.Empty, list.Size))
            ' Half the gap between outer and client width is taken as the border on each side. For
            ' example, a 204-pixel list with a 200-pixel client area gives 2, so client point
            ' (0,0) is read at pixel (2,2). The same offset is used for y.
            Dim border As Integer = (list.Width - list.ClientSize.Width) \ 2
            Dim colors As New HashSet(Of Integer)
            For x As Integer = row.Left To row.Right - 1
                For y As Integer = row.Top To row.Bottom - 1
                    colors.Add(picture.GetPixel(x + border, y + border).ToArgb())
                Next
            Next
            ' A row painted only with its background has a single colour. Text or highlight adds a
            ' second one, so more than one distinct colour counts as drawn.
            Return colors.Count > 1
        End Using
    End Function

    ''' <summary>
    ''' Renders each row as "text \ tag", the same "name \ path" form that ReadPlaylist returns for
    ''' the file's item lines, so the list and the file compare directly.
    ''' </summary>
    Private Shared Function Listed(ByVal main As Form1) As String()
        Return main.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " \ " & CStr(i.Tag)).ToArray()
    End Function

    <Fact>
    Public Sub LoadListsThePlaylistsAndChoosingOneFillsTheList()
        Dim files As String() = MediaFiles("one.swf", "two.flv")
        Dim main As Form1 = Start("Rock", "Jazz")
        ' Rock's items are written after the window has started, yet they appear once Rock is
        ' chosen, so the list is read at the time of choosing.
        WritePlaylist("Rock", files)

        ' Only the first two entries are playlists, and their order is not checked; sorting makes
        ' the comparison independent of it.
        Assert.Equal({"Jazz", "Rock"}, Texts(main.PlaylistMenu).Take(2).OrderBy(Function(t) t))
        Assert.Equal({"-", "New Playlist...", "-", "Delete Playlist..."}, Texts(main.PlaylistMenu).Skip(2))
        Assert.Equal("Select A Playlist", main.PlaylistButton.Text)
        Assert.Equal("100%", main.VolumeLabel.Text)

        ChoosePlaylist(main, "Rock")
        Assert.Equal("Rock", main.PlaylistButton.Text)
        ' Each row pairs the file name without its extension with the full path, so one.swf shows
        ' as "one".
        Assert.Equal({"one \ " & files(0), "two \ " & files(1)}, Listed(main))

        ' File > Playlists > Jazz.
        main.Button8.PerformClick()
        ' The submenu is opened and DoEvents lets it show before its visibility and entries are
        ' asserted.
        main.PlaylistsToolStripMenuItem.ShowDropDown()
        Application.DoEvents()
        Assert.True(main.PlaylistsMenu.Visible)
        Assert.Equal({"Jazz", "Rock"}, main.PlaylistsMenu.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).OrderBy(Function(t) t))
        ' Jazz holds no items, so choosing it must empty the list instead of keeping Rock's rows.
        ClickItem(main.PlaylistsMenu.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Jazz"))
        Assert.Equal("Jazz", main.PlaylistButton.Text)
        Assert.Empty(main.ListView1.Items)
    End Sub

    <Fact>
    Public Sub PlaylistsAreCreatedAndDeletedFromThePlaylistMenus()
        Dim main As Form1 = Start("Old")
        WhileModal(Sub()
                       Forms().AddPlaylistForm.TextBox1.Text = "New one"
                       Click(Forms().AddPlaylistForm.Fbutton3)
                   End Sub, Sub() main.NewPlaylistMenuItem.PerformClick())
        ' A new playlist becomes a file named after it with the .PLXD extension in the playlist
        ' folder, and its name joins the menu.
        Assert.True(IO.File.Exists(Path.Combine(PlaylistFolder, "New one.PLXD")))
        Assert.Contains("New one", Texts(main.PlaylistMenu))

        WhileModal(Sub()
                       Dim dialog As PlaylistDeleteForm = Forms().PlaylistDeleteForm
                       dialog.ListBox1.SelectedItem = "Old"
                       ' The delete asks a question while Fbutton3's click is pending; the inner
                       ' pair answers it Yes so the delete goes ahead.
                       WhileModal(Sub() Answer("Yes"), Sub() Click(dialog.Fbutton3))
                       dialog.Close()
                   End Sub, Sub() main.DeletePlaylistToolStripMenuItem.PerformClick())
        Assert.False(IO.File.Exists(Path.Combine(PlaylistFolder, "Old.PLXD")))
        ' With Old gone, New one is the only playlist ahead of the fixed entries.
        Assert.Equal({"New one", "-", "New Playlist...", "-", "Delete Playlist..."}, Texts(main.PlaylistMenu))

        Dim target As String = NewFolder()
        WhileModal(Sub()
                       ' Read from the outside in: the export dialog is open, its Fbutton3 opens a
                       ' folder chooser that is given the target, and the message that follows is
                       ' answered OK.
                       Answering("OK", Sub() WhileModal(Sub() Choose(target), Sub() Click(Forms().ExportPlaylistsForm.Fbutton3)))
                       Forms().ExportPlaylistsForm.Close()
                   End Sub, Sub() main.ToolStripMenuItem5.PerformClick())
        Assert.True(IO.File.Exists(Path.Combine(target, "New one.PLXD")))
    End Sub

    <Fact>
    Public Sub ItemsAreAddedRemovedAndArrangedInStepWithThePlaylistFile()
        Dim files As String() = MediaFiles("a.swf", "b.swf", "c.flv")
        Dim main As Form1 = Start("List")
        WritePlaylist("List", files(0))
        ChoosePlaylist(main, "List")
        WhileModal(Sub() Choose(files(1)), Sub() main.Button4.PerformClick())
        ' The file's first line is the item count, kept up to date with each change: 2 after b
        ' joins a.
        Assert.Equal({"2", "a \ " & files(0), "b \ " & files(1)}, ReadPlaylist("List"))

        ' PlayFile plays c.flv without it being in the list; the menu item then appends whatever
        ' is playing to the chosen playlist, and the count becomes 3.
        main.PlayFile(files(2))
        main.AddNowPlayingFileToolStripMenuItem.PerformClick()
        Assert.Equal({"3", "a \ " & files(0), "b \ " & files(1), "c \ " & files(2)}, ReadPlaylist("List"))

        ' b, the second row, is removed from both the list and the file, and the count drops back
        ' to 2.
        main.ListView1.Items(1).Selected = True
        main.Button5.PerformClick()
        Assert.Equal({"a \ " & files(0), "c \ " & files(2)}, Listed(main))
        Assert.Equal({"2", "a \ " & files(0), "c \ " & files(2)}, ReadPlaylist("List"))

        WhileModal(Sub()
                       Dim arrange As PARP = Forms().PARP
                       ' In PARP the second row, c, is selected before Fbutton3 and Fbutton2 are
                       ' clicked. The result, c ahead of a, must hold in the main list and in the
                       ' file alike.
                       arrange.ListView1.Items(1).Selected = True
                       Click(arrange.Fbutton3)
                       Click(arrange.Fbutton2)
                   End Sub, Sub() main.ArrangeThePlaylistToolStripMenuItem.PerformClick())
        Assert.Equal({"c \ " & files(2), "a \ " & files(0)}, Listed(main))
        Assert.Equal({"2", "c \ " & files(2), "a \ " & files(0)}, ReadPlaylist("List"))
    End Sub

    <Fact>
    Public Sub ItemsAreCopiedAndMovedToAnotherPlaylist()
        Dim files As String() = MediaFiles("a.swf", "b.swf", "old.flv")
        Dim main As Form1 = Start("From")
        WritePlaylist("From", files(0), files(1))
        ChoosePlaylist(main, "From")

        ' Only a is selected, so a is the only item the later copy acts on.
        main.ListView1.Items(0).Selected = True
        ' With no other playlist, the dialog opens with an empty list and Copy does nothing.
        Dim offered As Integer = -1
        WhileModal(Sub()
                       offered = Forms().CopyItemsForm.ListBox1.Items.Count
                       Click(Forms().CopyItemsForm.Fbutton3.Label3)
                       Forms().CopyItemsForm.Close()
                   End Sub, Sub() main.CopyToPlaylistToolStripMenuItem.PerformClick())
        Assert.Equal(0, offered)
        ' The empty Copy must not have created a playlist file: the folder still holds only From.
        Assert.Equal({"From.PLXD"}, Directory.GetFiles(PlaylistFolder).Select(Function(f) Path.GetFileName(f)))
        ' To is written only now, so it is offered when the dialog opens the second time.
        WritePlaylist("To", files(2))
        ' A click on a button lands on its label or, beside the label, on its panel.
        WhileModal(Sub() WhileModal(Sub() Answer("OK"), Sub() Click(Forms().CopyItemsForm.Fbutton3.Label3)),
                   Sub() main.CopyToPlaylistToolStripMenuItem.PerformClick())
        ' The copied a is placed ahead of To's existing old item, as the expected lines show, and
        ' the count rises to 2.
        Assert.Equal({"2", "a \ " & files(0), "old \ " & files(2)}, ReadPlaylist("To"))
        ' A copy leaves From's two rows in place.
        Assert.Equal(2, main.ListView1.Items.Count)

        ' a is still selected from the copy; without clearing, both rows would be moved.
        main.ListView1.SelectedItems.Clear()
        main.ListView1.Items(1).Selected = True
        WhileModal(Sub() WhileModal(Sub() Answer("OK"), Sub() Click(Forms().MoveItemsForm.Fbutton3.Panel11)),
                   Sub() main.MoveToPlaylistToolStripMenuItem.PerformClick())
        ' The move places b ahead of To's items, as the copy did, and takes it out of From's file
        ' and list, leaving From with a and a count of 1.
        Assert.Equal({"3", "b \ " & files(1), "a \ " & files(0), "old \ " & files(2)}, ReadPlaylist("To"))
        Assert.Equal({"1", "a \ " & files(0)}, ReadPlaylist("From"))
        Assert.Equal({"a \ " & files(0)}, Listed(main))

        ' The files themselves: copied to a folder, and their folder opened on the desktop.
        main.ListView1.Items(0).Selected = True
        Dim target As String = NewFolder()
        WhileModal(Sub() Choose(target), Sub() main.CopyToFolderToolStripMenuItem.PerformClick())
        ' The copy keeps the file's own name in the chosen folder.
        Assert.True(IO.File.Exists(Path.Combine(target, "a.swf")))
        ' A copy that fails is told.
        IO.File.Delete(files(0))
        ' Deleting a.swf makes the next copy fail. Exactly one message must follow, seen as
        ' Answered rising by one.
        Dim told As Integer = Answered
        Answering("OK", Sub() WhileModal(Sub() Choose(NewFolder()), Sub() main.CopyToFolderToolStripMenuItem.PerformClick()))
        Assert.Equal(told + 1, Answered)
        ' The folder of the selected file, not the file itself, is what gets opened.
        main.OpenFilesLocationsToolStripMenuItem.PerformClick()
        Assert.Equal({Path.GetDirectoryName(files(0))}, Opened())
    End Sub

    <Fact>
    Public Sub PlaylistDialogsDrawTheirRowsWhereTheyAreAfterScrolling()
        ' Range(10, 30) gives List10 to List39. That is thirty playlists, enough to make each
        ' dialog's list scroll, and all two-digit, so their alphabetical and numeric orders agree.
        Dim main As Form1 = Start(Enumerable.Range(10, 30).Select(Function(n) "List" & n).ToArray())
        WritePlaylist("List10", MediaFiles("a.swf"))
        ChoosePlaylist(main, "List10")
        ' The copy and move dialogs act on the selected items, so one is selected before any
        ' dialog is opened.
        main.ListView1.Items(0).Selected = True
        ' Each key is the name under which the dialog appears in Application.OpenForms, and each
        ' value opens it. Some dialogs are reached through a tool window's button rather than
        ' straight from the main menu.
        Dim dialogs As New Dictionary(Of String, Action) From {
            {"PlaylistDeleteForm", Sub() main.DeletePlaylistToolStripMenuItem.PerformClick()}, {"ExportPlaylistsForm", Sub() main.ToolStripMenuItem5.PerformClick()},
            {"CopyItemsForm", Sub() main.CopyToPlaylistToolStripMenuItem.PerformClick()}, {"MoveItemsForm", Sub() main.MoveToPlaylistToolStripMenuItem.PerformClick()},
            {"ATAP2", Sub()
                          main.FlashFilesDownloaderToolStripMenuItem.PerformClick()
                          Click(Forms().FFD.Fbutton3)
                      End Sub},
            {"SelectFilesForm", Sub()
                                    main.ToolStripMenuItem9.PerformClick()
                                    Click(Forms().SFE.Fbutton4)
                                End Sub},
            {"PlaylistFileSelectorForm", Sub()
                                             main.FlashGalleryMakerToexeToolStripMenuItem.PerformClick()
                                             Click(Forms().FlashGalleryMakerForm.Fbutton6)
                                         End Sub},
            {"SelectFilesForm2", Sub()
                                     main.ScreenSaverMakerToscrToolStripMenuItem.PerformClick()
                                     Click(Forms().SSM.Fbutton6)
                                 End Sub}}
        Dim drawn As New List(Of String)
        For Each dialog As KeyValuePair(Of String, Action) In dialogs
            WhileModal(Sub()
                           ' Application.OpenForms is looked up by form name. A key that names no
                           ' open form gives Nothing, and the test fails in Part.
                           Dim window As Form = Application.OpenForms(dialog.Key)
                           If TopRowDrawn(Part(window, "ListBox1")) Then drawn.Add(dialog.Key)
                           window.Close()
                       End Sub, dialog.Value)
        Next
        ' Entries are only ever added, so the dictionary enumerates in insertion order. drawn must
        ' therefore equal the keys exactly, meaning every dialog drew its last top row.
        Assert.Equal(dialogs.Keys, drawn)
    End Sub

    <Fact>
    Public Sub ChoosingAnItemPlaysItAndTheKeysStepThroughTheList()
        ' The second name holds & and =, the characters that separate the player's variables.
        Dim files As String() = MediaFiles("a.swf", "b&c=d.flv")
        ' The video's path is passed in the player's variables with its own & and = escaped.
        Dim video As String = "vp=file:///" & files(1).Replace("&", "%26").Replace("=", "%3D")
        Dim main As Form1 = Start("P")
        WritePlaylist("P", files)
        ChoosePlaylist(main, "P")

        ' With nothing chosen, the keys choose nothing.
        Raise(main.FlashOCX, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Down))
        Raise(main.FlashOCX, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Up))
        ' With no row selected, Down and Up must not select one.
        Assert.Empty(main.ListView1.SelectedItems)
        ' Selecting a row plays it, and an .swf is loaded as the movie itself.
        main.ListView1.Items(0).Selected = True
        Assert.Equal(files(0), main.FlashOCX.Movie)
        Raise(main.FlashOCX, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Down))
        ' A video is not loaded directly. The movie becomes hih.swf from the data folder, and the
        ' video's path travels in FlashVars; sm=0 here because smoothing is still off.
        Assert.Equal(DataFolder & "\hih.swf", main.FlashOCX.Movie)
        Assert.Equal(video & "&s=0&p=-2&sm=0&v=1", main.FlashOCX.FlashVars)
        ' Down from the last row wraps round to the first.
        Raise(main.FlashOCX, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Down))
        Assert.Equal(files(0), main.FlashOCX.Movie)

        ' The movie reports its length (xX0caxs1) and position (xX0caxs2) in seconds.
        main.FlashOCX.RaiseFSCommand("xX0caxs1", "125")
        main.FlashOCX.RaiseFSCommand("xX0caxs2", "25")
        ' 125 seconds shows as 2:05 and 25 as 0:25.
        Assert.Equal("0:25 - 2:05", main.Label5.Text)
        ' 25 of 125 seconds is a fifth, so the seeker sits a fifth of its travel (track width less
        ' its own width) right of TrimB. For example, a 260-pixel track and a 10-pixel seeker put
        ' it 50 pixels in.
        Assert.Equal(main.TrimB.Left + (main.SeekLn.Width - main.Seeker.Width) \ 5, main.Seeker.Left)

        ' View > Play As Sequence and Smooth Video: at a movie's end (xX0caxCom) the next item
        ' plays, smoothed, and after the last the first.
        main.PlayAsSequenceToolStripMenuItem.PerformClick()
        main.SmoothVideoToolStripMenuItem.PerformClick()
        main.FlashOCX.RaiseFSCommand("xX0caxCom", "")
        Assert.Equal(DataFolder & "\hih.swf", main.FlashOCX.Movie)
        ' sm=1 now reflects Smooth Video being on.
        Assert.Equal(video & "&s=0&p=-2&sm=1&v=1", main.FlashOCX.FlashVars)
        ' The second end comes after the last row, so play wraps to the first.
        main.FlashOCX.RaiseFSCommand("xX0caxCom", "")
        Assert.Equal(files(0), main.FlashOCX.Movie)
        ' With nothing chosen, nothing follows the movie's end.
        main.ListView1.SelectedItems.Clear()
        main.FlashOCX.RaiseFSCommand("xX0caxCom", "")
        Assert.Equal(files(0), main.FlashOCX.Movie)
    End Sub

    <Fact>
    Public Sub TheViewMenusAndTheVolumeTrackSetThePlayer()
        Dim main As Form1 = Start()
        main.v2.PerformClick()
        Assert.Equal("Medium", main.FlashOCX.Quality2)
        ' View > Quality checks the player's own quality.
        main.FlashOCX.Quality2 = "Low"
        main.Button9.PerformClick()
        main.ToolStripMenuItem7.ShowDropDown()
        Assert.True(main.v3.Checked And Not main.v2.Checked)
        ' The view menu is closed before the next clicks.
        main.ViewMenu.Close()
        main.k3.PerformClick()
        Assert.Equal("ExactFit", main.FlashOCX.CtlScale)
        main.g6.PerformClick()
        Assert.Equal(5, main.FlashOCX.AlignMode)

        ' The knob lands 10 pixels left of the pointer; half of the 30-pixel track is 50%.
        Cursor.Position = New Point(main.Left + main.VolumeTrackStart.Left + 15 + 10, main.Top + 5)
        ' The event's coordinates are all zero, so the volume can only come from Cursor.Position.
        ' main.Left and main.Top turn the window-relative position into screen coordinates.
        Raise(main.Panel26, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("50%", main.VolumeLabel.Text)
        Assert.Equal("v=0.5", main.FlashOCX.FlashVars)
        ' Released past the track's right end, the knob stops at the end.
        Cursor.Position = New Point(main.Left + main.VolumeTrackEnd.Left + 40, main.Top + 5)
        ' The release is raised on Panel27 here, 40 pixels past VolumeTrackEnd. 100% shows that
        ' the value is clamped at the end.
        Raise(main.Panel27, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("100%", main.VolumeLabel.Text)

        ' Full screen hides RightP. Escape on the player restores it and leaves Button12 hidden.
        main.FullScreenModeToolStripMenuItem.PerformClick()
        Assert.False(main.RightP.Visible)
        Raise(main.FlashOCX, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Escape))
        Assert.True(main.RightP.Visible)
        Assert.False(main.Button12.Visible)
    End Sub

    <Fact>
    Public Sub ScreenshotsAreNumberedInTheChosenFormatAndTheCounterOutlivesARestart()
        ' The counter file starts at 0 and the format file at Jpeg, so the first shot is 0.jpeg.
        IO.File.WriteAllText(Path.Combine(DataFolder, "SCH4.PXD"), "0")
        IO.File.WriteAllText(Path.Combine(DataFolder, "ScrSet.PXD"), "Jpeg")
        ' Backslashes become forward slashes, and shot names are appended to the folder path
        ' directly.
        Dim shots As String = TASS.ScreenshotsFolder.Replace("\", "/")
        Dim main As Form1 = Start()
        Try
            main.TakingAScreenshotTojpegToolStripMenuItem.PerformClick()
            ' The shot has the size of the player control.
            Assert.Equal(main.FlashOCX.Size, Image.FromFile(shots & "0.jpeg").Size)
            ' The format is read again for each shot, so switching the file to Png makes the next
            ' shot 1.png.
            IO.File.WriteAllText(Path.Combine(DataFolder, "ScrSet.PXD"), "Png")
            PressKey(main, "F2")
            ' The F2 shot is awaited with WaitUntil rather than assumed to exist when PressKey
            ' returns.
            WaitUntil(Function() IO.File.Exists(shots & "1.png"))
            Assert.True(IO.File.Exists(shots & "1.png"))

            ' A new window continues at 2, and the counter file then holds 3, the next number to
            ' use.
            main = Start()
            main.TakingAScreenshotTojpegToolStripMenuItem.PerformClick()
            Assert.True(IO.File.Exists(shots & "2.png"))
            Assert.Equal("3", IO.File.ReadAllText(Path.Combine(DataFolder, "SCH4.PXD")))

            WhileModal(Sub()
                           ' TASS's Fbutton1, answered Yes, resets the counter, both in the file
                           ' and in the window's ScreenshotCount.
                           WhileModal(Sub() Answer("Yes"), Sub() Click(Forms().TASS.Fbutton1))
                           Forms().TASS.Close()
                       End Sub, Sub() main.ToolStripMenuItem4.PerformClick())
            Assert.Equal("0", IO.File.ReadAllText(Path.Combine(DataFolder, "SCH4.PXD")))
            Assert.Equal(0, main.ScreenshotCount)
        Finally
            ' The three shots are removed and the format file is set back to Jpeg even when an
            ' assert has failed.
            For Each shot As String In {"0.jpeg", "1.png", "2.png"}
                IO.File.Delete(shots & shot)
            Next
            IO.File.WriteAllText(Path.Combine(DataFolder, "ScrSet.PXD"), "Jpeg")
        End Try
    End Sub

    <Fact>
    Public Sub TheToolAndHelpMenusOpenTheirWindows()
        Dim main As Form1 = Start()
        main.ComputerDrivesSearcherToolStripMenuItem.PerformClick()
        ' The drive searcher is checked by its title, the other windows by being visible.
        Assert.Equal("Computer Drives Searcher", Forms().DriveSearchForm.Text)
        main.TemporaryInternetFilesSearcherToolStripMenuItem.PerformClick()
        Assert.True(Forms().TIFS.Visible)
        main.FlashGalleryMakerToexeToolStripMenuItem.PerformClick()
        Assert.True(Forms().FlashGalleryMakerForm.Visible)
        main.ToolStripMenuItem9.PerformClick()
        Assert.True(Forms().SFE.Visible)

        main.ToolStripMenuItem10.PerformClick()
        Dim help As WindowsApplication1.HELP = Forms().HELP
        ' The link event is raised directly on LinkLabel6, which must show Textbox5 with the
        ' downloader's help text.
        Raise(help.LinkLabel6, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(help.LinkLabel6.Links(0)))
        Assert.True(help.Textbox5.Visible)
        Assert.Contains("Flash Files Downloader :", help.Textbox5.Text)
        Dim aboutShown As Boolean = False
        WhileModal(Sub()
                       ' The about window is modal, so its visibility is read while it is open,
                       ' and closing it lets the menu click return.
                       aboutShown = Forms().ABOUTME.Visible
                       Forms().ABOUTME.Close()
                   End Sub, Sub() main.ToolStripMenuItem11.PerformClick())
        Assert.True(aboutShown)
    End Sub
End Class
