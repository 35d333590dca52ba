' Runs the player form's volume slider, its playlist and item menu commands, copying selected list
' files to a folder, and auto-hiding of the control panel and cursor. Three panel MouseUp handlers
' move the PictureBox3 knob to the cursor, clamp it to the track, and turn its offset into a
' percentage. That percentage goes to VolumeLabel, the FlashOCX FlashVars and the speaker icon.
' Menu commands check for a selection, then close and reopen a default dialog form modally. Timer2
' polls the cursor to show Panel10 and start the one-shot Timer3, which hides the panel when the
' cursor is above it, and Timer2 then hides or shows the cursor to match.
Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MousePosition is in screen coordinates, so subtracting Me.Left gives an X measured from the
    ''' form's left edge, and the extra 10 offsets the knob from the pointer.
    ''' </summary>
    Private Sub Panel27_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel27.MouseUp
        PictureBox3.Left = MousePosition.X - Me.Left - 10

        ' These clamps keep the knob between VolumeTrackStart and the point where its right edge
        ' meets VolumeTrackEnd.
        If PictureBox3.Left < VolumeTrackStart.Left Then PictureBox3.Left = VolumeTrackStart.Left
        If PictureBox3.Left + PictureBox3.Width > VolumeTrackEnd.Left Then PictureBox3.Left = VolumeTrackEnd.Left - PictureBox3.Width
        ' Each pixel past the track start counts as 100/30 percent, truncated by Int: a knob 15 px
        ' in gives Int(50) = 50, and 20 px gives Int(66.66…) = 66.
        VolumeLabel.Text = Int((PictureBox3.Left - VolumeTrackStart.Left) / 30 * 100)
        ' The player receives a fraction, so a level of 50 becomes "v=0.5".
        FlashOCX.FlashVars = "v=" + (Val(VolumeLabel.Text) / 100).ToString
        If Val(VolumeLabel.Text) = 0 Then
            PictureBox2.Width = 40
            PictureBox2.Image = My.Resources.VSoffO
        Else
            PictureBox2.Image = My.Resources.VSO
        End If
        ' Width bands size the icon: 67 and up gives 40, 34 to 66 gives 35, 1 to 33 gives 31, and
        ' zero matches no case and keeps the 40 set above.
        Select Case Val(VolumeLabel.Text)
            Case Is > 66
                PictureBox2.Width = 40
            Case Is > 33
                PictureBox2.Width = 35
            Case Is > 0
                PictureBox2.Width = 31
        End Select
        ' "%" is appended only after every Val read of the label has been done.
        VolumeLabel.Text += "%"
    End Sub


    ''' <summary>
    ''' Same steps as Panel27_MouseUp, so a change to the volume mapping must be made in all three
    ''' handlers.
    ''' </summary>
    Private Sub Panel25_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel25.MouseUp
        PictureBox3.Left = MousePosition.X - Me.Left - 10

        If PictureBox3.Left < VolumeTrackStart.Left Then PictureBox3.Left = VolumeTrackStart.Left
        If PictureBox3.Left + PictureBox3.Width > VolumeTrackEnd.Left Then PictureBox3.Left = VolumeTrackEnd.Left - PictureBox3.Width
        VolumeLabel.Text = Int((PictureBox3.Left - VolumeTrackStart.Left) / 30 * 100)
        FlashOCX.FlashVars = "v=" + (Val(VolumeLabel.Text) / 100).ToString
        If Val(VolumeLabel.Text) = 0 Then
            PictureBox2.Width = 40
            PictureBox2.Image = My.Resources.VSoffO
        Else
            PictureBox2.Image = My.Resources.VSO
        End If
        Select Case Val(VolumeLabel.Text)
            Case Is > 66
                PictureBox2.Width = 40
            Case Is > 33
                PictureBox2.Width = 35
            Case Is > 0
                PictureBox2.Width = 31
        End Select
        VolumeLabel.Text += "%"
    End Sub

    ''' <summary>
    ''' Same steps as Panel27_MouseUp and Panel25_MouseUp.
    ''' </summary>
    Private Sub Panel26_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel26.MouseUp
        PictureBox3.Left = MousePosition.X - Me.Left - 10

        If PictureBox3.Left < VolumeTrackStart.Left Then PictureBox3.Left = VolumeTrackStart.Left
        If PictureBox3.Left + PictureBox3.Width > VolumeTrackEnd.Left Then PictureBox3.Left = VolumeTrackEnd.Left - PictureBox3.Width
        VolumeLabel.Text = Int((PictureBox3.Left - VolumeTrackStart.Left) / 30 * 100)
        FlashOCX.FlashVars = "v=" + (Val(VolumeLabel.Text) / 100).ToString
        If Val(VolumeLabel.Text) = 0 Then
            PictureBox2.Width = 40
            PictureBox2.Image = My.Resources.VSoffO
        Else
            PictureBox2.Image = My.Resources.VSO
        End If
        Select Case Val(VolumeLabel.Text)
            Case Is > 66
                PictureBox2.Width = 40
            Case Is > 33
                PictureBox2.Width = 35
            Case Is > 0
                PictureBox2.Width = 31
        End Select
        VolumeLabel.Text += "%"
    End Sub


    Private Sub PlaylistsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaylistsMenu.Click

    End Sub


    Private Sub PlaylistsMenu_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles PlaylistsMenu.ItemClicked
        ' The clicked item's text is the playlist name passed to LoadPlaylist.
        LoadPlaylist(e.ClickedItem.Text)
    End Sub

    Private Sub NewPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewPlaylistToolStripMenuItem.Click, NewPlaylistMenuItem.Click
        ' ShowDialog fails on a form that is already shown, so the default instance is closed
        ' first; the copy, move and delete dialogs follow the same pattern.
        AddPlaylistForm.Close()
        If AddPlaylistForm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub DeletePlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePlaylistToolStripMenuItem.Click, DeletePlaylistMenuItem.Click

        PlaylistDeleteForm.Close()
        If PlaylistDeleteForm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub OpenFilesLocationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFilesLocationsToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Please select an item.", MsgBoxStyle.Information, "Flash Manager")
            Exit Sub
        End If
        ' Each item's Tag holds its file path, and the parent folder is opened once per selected
        ' item, so items sharing a folder open it repeatedly.
        For Each selectedIndex In ListView1.SelectedIndices
            OpenFolder(My.Computer.FileSystem.GetParentPath(ListView1.Items(selectedIndex).Tag))
        Next
    End Sub

    Private Sub ArrangeInASeparateWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeInASeparateWindowToolStripMenuItem.Click

        ' Closing first means Show starts from a closed window whether or not PARP was already
        ' open.
        PARP.Close()
        PARP.Show()
    End Sub


#Region "CopyToFolderToolStripMenuItem_Click"
    Private Sub CopyToFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToFolderToolStripMenuItem.Click
        ' Any failure ends the loop with its message, and later items are not copied.
        Try

            ' A copy needs a loaded movie path, tested as a length above 1, even though the files
            ' copied come from the list selection.
            If FlashOCX.Movie.Length > 1 Then

                Dim folderDialog As New FolderBrowserDialog
                folderDialog.ShowNewFolderButton = True
                If folderDialog.ShowDialog() = DialogResult.OK Then

                    For Each itm As ListViewItem In ListView1.SelectedItems
                        ' The target is the chosen folder plus the item's text joined with its
                        ' second column's text, and the source is the path in Tag.
                        If Not FileIO.FileSystem.FileExists(folderDialog.SelectedPath + "\" + itm.Text + itm.SubItems(1).Text) Then
                            FileCopy(itm.Tag, folderDialog.SelectedPath + "\" + itm.Text + itm.SubItems(1).Text)
                        Else
                            ' On Yes, FileCopy overwrites the existing file.
                            If MsgBox("Another file with the name ' " + itm.Text + itm.SubItems(1).Text + " ' already exists." + vbCrLf + " Do you want to replace it with this one ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Flash Manager") = MsgBoxResult.Yes Then
                                FileCopy(itm.Tag, folderDialog.SelectedPath + "\" + itm.Text + itm.SubItems(1).Text)
                            End If
                        End If
                    Next
                    ' A cancelled folder dialog skips the loop and falls through to the end
                    ' without a message.
                    Exit Sub
                End If

            Else
                MsgBox("There is no movie loaded.", MsgBoxStyle.Information, "Flash Manager")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Flash Manager")
        End Try
    End Sub
#End Region


    Private Sub CopyToPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToPlaylistToolStripMenuItem.Click

        ' The copy dialog is opened only when at least one item is selected; MoveToPlaylist
        ' applies the same check.
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Please select an item.", MsgBoxStyle.Information, "Flash Manager")
            Exit Sub
        End If

        CopyItemsForm.Close()
        If CopyItemsForm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub MoveToPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveToPlaylistToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Please select an item.", MsgBoxStyle.Information, "Flash Manager")
            Exit Sub
        End If

        MoveItemsForm.Close()
        If MoveItemsForm.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Any cursor movement since the last tick, in X or Y, shows Panel10 and starts Timer3's
        ' countdown.
        If _lastMousePosition <> MousePosition() Then
            _lastMousePosition = MousePosition
            Panel10.Visible = True
            Timer3.Enabled = True
        End If
        ' _cursorShown follows Panel10.Visible, and Hide or Show runs only when that changes, so
        ' the two calls stay paired.
        If _cursorShown <> Panel10.Visible Then
            _cursorShown = Panel10.Visible
            Select Case _cursorShown
                Case False
                    Cursor.Hide()
                Case True
                    Cursor.Show()
            End Select
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The panel stays visible while the cursor is at or below its top, and the next Timer2
        ' tick then hides or shows the cursor to match.
        If MousePosition.Y < Panel10.Top Then
            Panel10.Visible = False
        End If
        ' Disabling itself makes Timer3 fire once each time Timer2 enables it.
        Timer3.Enabled = False
    End Sub

    Private Sub SeekLn_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SeekLn.Paint

    End Sub
    Private Sub ListView1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged

    End Sub
End Class
