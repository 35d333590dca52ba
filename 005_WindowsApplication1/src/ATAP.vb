''' <summary>
''' Lets the user pick one playlist and append files chosen in another form's list to it. On load it
''' fills ListBox1 with the .PLXD files found in a Playlists folder beside the application's folder,
''' showing the names without the extension, and it paints each row itself, with an image behind
''' selected or focused rows. The confirm button puts the new entries, then the playlist's existing
''' ones, into the parallel names and paths lists. It rewrites the file from those lists and asks
''' Form1 to load that playlist. SourceMode must be set before the button is pressed, since it picks
''' which form supplies the new items.
''' </summary>
Public NotInheritable Class ATAP
    Public SourceMode As Integer = 0
    Private Const CS_DROPSHADOW As Integer = &H20000

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adding the Win32 CS_DROPSHADOW class style makes Windows draw a shadow under the
            ' form; it goes here because class styles are read when the window is created.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    Private wasMinimized As Boolean = False
    Private menup As Boolean = False
    Private Const colH As Integer = 22
    Private k2 As New Pen(Color.FromArgb(150, 50, 50))
    Private names As New ListBox
    Private paths As New ListBox
    Private addedCount As Integer = 0
    Private backBrush As Brush

    Private Sub ATAP_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' wasMinimized remembers a minimize, so the next Resize that ends in Normal state can tell
        ' a restore from an ordinary resize and put the title bar control back in its previous
        ' mode.
        If Me.WindowState = FormWindowState.Minimized Then wasMinimized = True
        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            Me.TitleControlBox1.WindowMode = Me.TitleControlBox1.PreviousWindowMode
        End If
    End Sub
    Private Sub ATAP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        backBrush = New SolidBrush(Me.ListBox1.BackColor)
        Me.TitleControlBox1.Button14.Enabled = False
        Me.TitleControlBox1.Button15.Enabled = False
        Me.TitleControlBox1.IsDoubleClickToggleEnabled = False

        Dim files() As String
        ' The folder is Playlists next to the application's own folder, so an app in ...\App\bin
        ' reads ...\App\Playlists; GetFiles throws if that folder is missing.
        files = System.IO.Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) + "\Playlists")
        Dim file As String
        Dim i As Integer
        For i = 0 To files.Length - 1
            file = files(i)
            ' Only files whose extension is .PLXD are listed, with that extension cut from the
            ' item text, so the button handler can rebuild the path by adding it back.
            If FileIO.FileSystem.GetFileInfo(file).Extension = ".PLXD" Then ListBox1.Items.Add(FileIO.FileSystem.GetName(file).Replace(FileIO.FileSystem.GetFileInfo(file).Extension, ""))
        Next
        ' The first playlist is preselected; an empty list leaves no selection, and Add does nothing.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub
    Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        ' A negative index arrives when there is no item to paint, so nothing is drawn.
        If e.Index < 0 Then Exit Sub
        ' Each case matches one combination of Selected and Focus; the row is drawn in its bounds.
        Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
            Case DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            ' Rows that are neither selected nor focused get the list's own back color and dark
            ' red text; the other matching cases draw the x2 image with white text.
            Case DrawItemState.NoAccelerator + DrawItemState.NoFocusRect
                e.Graphics.FillRectangle(Me.backBrush, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, System.Drawing.Brushes.DarkRed, e.Bounds)
            Case DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Focus
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected + DrawItemState.Focus
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator + DrawItemState.Selected + DrawItemState.Focus
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator + DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case DrawItemState.None + DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(Me.backBrush, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, System.Drawing.Brushes.DarkRed, e.Bounds)
        End Select
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    End Sub
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        ' SourceMode 1 reads from DriveSearchForm and 2 from TIFS. Any other value adds no new
        ' items, and addedCount stays 0.
        If SourceMode = 1 Then
            Dim xx As ListViewItem
            For Each xx In DriveSearchForm.ListView1.SelectedItems
                addedCount += 1
                ' names and paths are parallel lists, so index v in one must match index v in the
                ' other.
                paths.Items.Add(xx.SubItems(4).Text)
                ' The path comes from the fifth column (SubItems(4)), and the name is its file
                ' name without the extension, so ...\Song.mp3 gives Song.
                names.Items.Add(FileIO.FileSystem.GetFileInfo(xx.SubItems(4).Text).Name.Replace(FileIO.FileSystem.GetFileInfo(xx.SubItems(4).Text).Extension, ""))
            Next
        End If
        If SourceMode = 2 Then
            Dim xx As ListViewItem
            For Each xx In TIFS.ListView1.SelectedItems
                addedCount += 1
                paths.Items.Add(xx.SubItems(4).Text)
                names.Items.Add(FileIO.FileSystem.GetFileInfo(xx.SubItems(4).Text).Name.Replace(FileIO.FileSystem.GetFileInfo(xx.SubItems(4).Text).Extension, ""))
            Next
        End If

        Dim s As String = My.Application.Info.DirectoryPath
        ' This path is built from the same folder and extension as in Load, so it names the file
        ' behind the selected row.
        Dim d As String = (FileIO.FileSystem.GetParentPath(s) + "\Playlists\") + Me.ListBox1.SelectedItem + ".PLXD"


        Dim sR As New IO.StreamReader(d)

        ' The file's first line holds the entry count; Val turns a blank or non-numeric line into
        ' 0, and then no entries are read.
        Dim miktar As Integer = Val(sR.ReadLine)
        If miktar.ToString <> "" Then
            Dim a As Integer
            For a = 1 To miktar
                Dim RC As New RichTextBox
                RC.Text = sR.ReadLine
                ' Each entry line is name, space, backslash, space, path. For "Song \ x.mp3", Find
                ' puts SelectionStart at 4, so the name is the first 4 characters and the path
                ' starts at 4 + 3 = 7, just after the separator.
                RC.Find(" \")
                Dim hck As Integer = RC.SelectionStart
                RC.SelectionStart = 0
                RC.SelectionLength = hck
                names.Items.Add(RC.SelectedText)
                RC.SelectionStart = hck + 3
                RC.SelectionLength = RC.TextLength
                paths.Items.Add(RC.SelectedText)
                RC.Dispose()
            Next
        End If
        ' The reader is closed here, before Kill, so the file is no longer held open when it is
        ' deleted.
        sR.Close()
        Try
            ' If the delete fails, the error is shown, but the code goes on and WriteAllText still
            ' writes the file.
            Kill((FileIO.FileSystem.GetParentPath(s) + "\Playlists\") + ListBox1.SelectedItem + ".PLXD")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Flash Manager")
        End Try
        Dim veri As String = ""
        ' The text uses the layout the reader above parses: the count, then one "name \ path" line
        ' per entry, so 2 entries give three lines. New items come first because they entered the
        ' lists before the file's own entries.
        veri = names.Items.Count.ToString
        For v As Integer = 0 To names.Items.Count - 1
            veri += vbCrLf + CStr(names.Items(v)) + " \ " + CStr(paths.Items(v))
        Next
        Dim file As String = (FileIO.FileSystem.GetParentPath(s) + "\Playlists\") + Me.ListBox1.SelectedItem + ".PLXD"
        System.IO.File.WriteAllText(file, veri, System.Text.Encoding.Unicode)
        ' This is called only after the file has been rewritten, with the same playlist name.
        Form1.LoadPlaylistByName(CStr(ListBox1.SelectedItem))
        ' Clearing the scratch lists keeps their entries out of any later save.
        names.Items.Clear()
        paths.Items.Clear()
        ' addedCount counts only newly added items, so no message is shown when it is 0.
        If addedCount = 1 Then
            MsgBox(addedCount.ToString + " Item is added.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
        If addedCount > 1 Then
            MsgBox(addedCount.ToString + " Items are added.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
        ' The form closes after every save, whether or not anything was added.
        Me.Close()
    End Sub

    Private Sub Fbutton3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub

    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        ' Cancel closes the form without touching any playlist file.
        Me.Close()
    End Sub

    Private Sub Cancel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Load

    End Sub
End Class
