' A dialog that takes a playlist name, writes an empty Unicode ".PLXD" file for it into a
' Playlists folder under the parent of the application's directory, and then rebuilds Form1's
' playlist menu from that folder. Before anything is written, the name is checked against the
' forbidden characters held in ListBox1 and against fixed captions. The window class also gets a
' drop shadow.
Imports System.IO
Public NotInheritable Class AddPlaylistForm

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub AddPlaylistForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When the dialog opens, title bar double-click toggling and two of the title bar's
        ' buttons are switched off, and focus goes to the name box so the user can type at once.
        TitleControlBox1.IsDoubleClickToggleEnabled = False
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TextBox1.Focus()
    End Sub

    Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        ' Each ListBox1 entry is treated as a forbidden substring. The first match shows Label2's
        ' list and stops before any file is touched.
        For Each item In ListBox1.Items
            If TextBox1.Text.Contains(item) Then
                MsgBox("A file name can't contain any of the following characters : " & vbNewLine & Label2.Text, MsgBoxStyle.Critical, "Flash Manager")
                Exit Sub
            End If

        Next
        ' An empty name falls to the second branch, and a name equal to one of these three
        ' captions falls to the last.
        If Not TextBox1.Text = "" And Not TextBox1.Text = "Create a new playlist..." And Not TextBox1.Text = "Select A Playlist" And Not TextBox1.Text = "Delete a playlist..." Then
            ' Answering Yes truncates the existing playlist to empty. Answering No keeps the file,
            ' but the menu is still rebuilt and the dialog still closes.
            If FileIO.FileSystem.FileExists(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & TextBox1.Text & ".PLXD") Then
                If MsgBox("This playlist already exists , do you want to overwrite it ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Flash Manager") = MsgBoxResult.Yes Then
                    FileIO.FileSystem.WriteAllText(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & TextBox1.Text & ".PLXD", "", False, System.Text.Encoding.Unicode)
                End If
            Else
                FileIO.FileSystem.WriteAllText(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & TextBox1.Text & ".PLXD", "", False, System.Text.Encoding.Unicode)
            End If
            ' The final menu order is every playlist file, a separator, the new-playlist item, a
            ' separator, then the delete item.
            Form1.PlaylistMenu.MenuItems.Clear()
            Dim D As String
            For Each D In Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists")
                If FileIO.FileSystem.GetFileInfo(D).Extension = ".PLXD" Then
                    ' The name goes into PlaylistMenuItem before cloning so the copy carries it.
                    ' Only an exact, case-sensitive ".PLXD" extension is listed.
                    Form1.PlaylistMenuItem.Text = FileIO.FileSystem.GetName(D).Replace(FileIO.FileSystem.GetFileInfo(D).Extension, "")
                    Dim LL As New MenuItem
                    LL = Form1.PlaylistMenuItem.CloneMenu
                    Form1.PlaylistMenu.MenuItems.Add(LL)
                End If
            Next

            Form1.PlaylistMenu.MenuItems.Add("-")
            Form1.PlaylistMenu.MenuItems.Add(Form1.NewPlaylistMenuItem)
            Form1.PlaylistMenu.MenuItems.Add("-")
            Form1.PlaylistMenu.MenuItems.Add(Form1.DeletePlaylistMenuItem)
            Close()
        ElseIf TextBox1.Text = "" Then
            MsgBox("Please enter a name.", MsgBoxStyle.Information, "Flash Manager")
        Else

            MsgBox("This name is used by the program , please choose another name.", MsgBoxStyle.Information, "Flash Manager")
        End If
    End Sub
    ''' <summary>
    ''' This flag is ORed into the window class style so Windows draws a shadow around the form.
    ''' </summary>
    Const CS_DROPSHADOW As Integer = 131072
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams
            cp = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Closing here creates no file and leaves the playlist menu unchanged.
    ''' </summary>
    Private Sub Fbutton1_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        Me.Close()
    End Sub
End Class
