''' <summary>
''' The Flash Files Downloader: FDTZ.exe finds the flash files of a web page, the chosen ones are
''' downloaded into a folder, and ATAP2 adds the downloaded files to a playlist through AddSavedFilesToPlaylist.
''' </summary>
Public Class FFD
    Private f As New Process
    ''' <summary>The files that Download... saved, which AddSavedFilesToPlaylist adds to a playlist.</summary>
    Private Saved As New List(Of String)

    ''' <summary>Runs FDTZ.exe on the address; Timer1 lists what it found once it has ended.</summary>
    Public Sub Search()
        ListBox1.Items.Clear()
        Label9.Visible = True
        Fbutton1.Enabled = False
        f = New Process
        f.StartInfo.FileName = IO.Path.Combine(My.Application.Info.DirectoryPath, "FDTZ.exe")
        f.StartInfo.Arguments = Chr(34) & TextBox1.Text & "|0" & Chr(34)
        f.Start()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If f.HasExited Then
            Timer1.Enabled = False
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\FDTZ2.PXD") Then
                ListBox1.Items.AddRange(IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\FDTZ2.PXD"))
            End If
            Label9.Visible = False
            Fbutton1.Enabled = True
        End If
    End Sub

    Private Sub Fbutton1_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        Search()
    End Sub

    ''' <summary>Saves the selected addresses into a chosen folder, each under its own file name.</summary>
    Private Sub Fbutton2_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        Dim fbd As New FolderBrowserDialog
        fbd.ShowNewFolderButton = True
        If ListBox1.SelectedItems.Count <> 0 AndAlso fbd.ShowDialog = DialogResult.OK Then
            Dim web As New Net.WebClient
            For Each address As String In ListBox1.SelectedItems
                Dim file As String = IO.Path.Combine(fbd.SelectedPath, IO.Path.GetFileName(New Uri(address).LocalPath))
                web.DownloadFile(address, file)
                Saved.Add(file)
            Next
        End If
    End Sub

    Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        ATAP2.Close()
        ATAP2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Appends the saved files to the playlist, in the format ATAP writes (the count, then one
    ''' "name \ path" line per item, UTF-16), and reloads it in Form1 when it is the one shown.
    ''' </summary>
    Public Sub AddSavedFilesToPlaylist(ByVal playlist As String)
        Dim file As String = FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & playlist & ".PLXD"
        Dim lines As String() = IO.File.ReadAllLines(file)
        Dim items As New List(Of String)
        If lines.Length > 0 Then items.AddRange(lines.Skip(1).Take(CInt(Val(lines(0)))))
        For Each saved As String In Me.Saved
            items.Add(IO.Path.GetFileNameWithoutExtension(saved) & " \ " & saved)
        Next
        IO.File.WriteAllText(file, items.Count.ToString & String.Concat(items.Select(Function(item) vbCrLf & item)), System.Text.Encoding.Unicode)
        Form1.LoadPlaylistByName(playlist)
    End Sub

    Private Sub Cancel_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub

    Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        If e.Index < 0 Then Exit Sub
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
            e.Graphics.DrawString(ListBox1.Items(e.Index), ListBox1.Font, Brushes.White, e.Bounds)
        Else
            e.Graphics.FillRectangle(New SolidBrush(ListBox1.BackColor), e.Bounds)
            e.Graphics.DrawString(ListBox1.Items(e.Index), ListBox1.Font, Brushes.DarkRed, e.Bounds)
        End If
    End Sub
End Class
