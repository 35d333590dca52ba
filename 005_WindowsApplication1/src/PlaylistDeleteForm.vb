''' <summary>
''' Lists the playlist files in a Playlists folder beside the application's directory and deletes
''' the one the user confirms. Load fills ListBox1 with each .PLXD file name minus its extension and
''' selects the first. The delete handler removes the file, resets Form1's playlist button and list
''' view if that playlist was open, and rebuilds Form1's playlist menu from the folder. ListBox1 is
''' owner-drawn with backBrush, which Load creates, so Load must run before rows are painted.
''' </summary>
Public NotInheritable Class PlaylistDeleteForm

    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        ' With nothing selected, no file is touched and only a message is shown.
        If ListBox1.SelectedIndices.Count = 0 Then
            MsgBox("Please select a playlist.", MsgBoxStyle.Information, "Flash Manager")
        Else
            If MsgBox("Are you sure you want to delete this playlist ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Flash Manager") = MsgBoxResult.Yes Then
                ' For an application directory ...\App\bin and item "Rock", this deletes
                ' ...\App\Playlists\Rock.PLXD. Kill raises an error if the file is missing, which
                ' stops before the list or menu change.
                Kill((FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\") + ListBox1.SelectedItem + ".PLXD")
                ' If Form1 currently shows the deleted playlist, its button and items are reset so
                ' they don't point at a removed file.
                If Form1.PlaylistButton.Text = ListBox1.SelectedItem Then
                    Form1.PlaylistButton.Text = "Select A Playlist"
                    Form1.ListView1.Items.Clear()
                End If
                ' The row is removed only after Kill succeeds, so the list stays in step with the
                ' disk.
                ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                ' The menu is rebuilt from the folder rather than edited, so it matches the files
                ' left on disk.
                Form1.PlaylistMenu.MenuItems.Clear()
                Dim sam As MenuItem
                For Each file In IO.Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists")
                    ' The extension check is case-sensitive, so a file ending in ".plxd" is not
                    ' listed.
                    If FileIO.FileSystem.GetFileInfo(file).Extension = ".PLXD" Then
                        ' Each entry is made by renaming the template PlaylistMenuItem and cloning
                        ' it, so every clone takes the template's settings with this playlist's
                        ' name.
                        Form1.PlaylistMenuItem.Text = FileIO.FileSystem.GetName(file).Replace(FileIO.FileSystem.GetFileInfo(file).Extension, "")
                        sam = New MenuItem
                        sam = Form1.PlaylistMenuItem.CloneMenu

                        Form1.PlaylistMenu.MenuItems.Add(sam)
                    End If
                Next
                ' The menu order is: playlists, separator, New, separator, Delete.
                Form1.PlaylistMenu.MenuItems.Add("-")

                Form1.PlaylistMenu.MenuItems.Add(Form1.NewPlaylistMenuItem)
                Form1.PlaylistMenu.MenuItems.Add("-")
                Form1.PlaylistMenu.MenuItems.Add(Form1.DeletePlaylistMenuItem)

            End If

        End If
    End Sub
    Private Const CS_DROPSHADOW As Integer = &H20000
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds the drop-shadow class style to the window class when the form's handle is
            ' created.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Records a minimize so that the next restore to Normal can reset the title control's mode.
    ''' </summary>
    Dim wasMinimized As Boolean = False
    Private Sub PlaylistDeleteForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If
        If wasMinimized = True And WindowState = FormWindowState.Normal Then
            ' Clearing the flag makes the reset happen once per restore, not on every later
            ' resize.
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If
    End Sub
    Dim menup As Boolean = False
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
    Private Const colH As Integer = 22
    ''' <summary>
    ''' Each row is drawn in its bounds, e.Bounds, in the look of its Selected and Focus states.
    ''' </summary>
    Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        ' A negative index (an empty list) has no item to draw.
        If e.Index < 0 Then Exit Sub
        Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
            Case DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect
                ' Unselected rows are filled with backBrush, which Load creates from the list's
                ' own back color.
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.DarkRed, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.DarkRed, e.Bounds)
        End Select
    End Sub
    Dim backBrush As Brush
    Private Sub PlaylistDeleteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        backBrush = New SolidBrush(ListBox1.BackColor)
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False


        ' GetFiles throws if the Playlists folder does not exist.
        For Each file In IO.Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists")
            If FileIO.FileSystem.GetFileInfo(file).Extension = ".PLXD" Then
                ListBox1.Items.Add(FileIO.FileSystem.GetName(file).Replace(FileIO.FileSystem.GetFileInfo(file).Extension, ""))

            End If
        Next
        ' Preselecting the first row lets Delete work at once; an empty folder leaves no
        ' selection, so Delete shows the prompt instead.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If
    End Sub
    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub

End Class
