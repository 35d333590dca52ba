' Lets the user pick another playlist and moves the items selected in Form1's list view into it.
' On load, ListBox1 is filled with the names of the .PLXD files in the Playlists folder under the
' application directory's parent, leaving out the playlist named by Form1.PlaylistButton. Fbutton3
' queues the moved items' names and paths, then the target file's existing entries. It deletes and
' rewrites the file as a count line followed by "name \ path" lines, then asks Form1 to remove the
' moved rows. ListBox1 is owner-drawn, and the window carries a drop-shadow class style.
Imports System.IO

Public NotInheritable Class MoveItemsForm
    ''' <summary>
    ''' Class style flag ORed into CreateParams so Windows draws a drop shadow under the form.
    ''' </summary>
    Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' wasMinimized records a pass through the minimized state so Resize can restore the title
    ''' control's mode when the form returns to Normal.
    ''' </summary>
    Private wasMinimized As Boolean = False, menup As Boolean = False
    Const colH As Integer = 22
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim param As CreateParams = MyBase.CreateParams
            param.ClassStyle = param.ClassStyle Or CS_DROPSHADOW
            Return param
        End Get
    End Property

    Private Sub MoveItemsForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True

        End If
        ' Only a return to Normal restores the previous mode and clears the flag; any other state
        ' leaves the flag set.
        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            Me.TitleControlBox1.WindowMode = Me.TitleControlBox1.PreviousWindowMode

        End If
    End Sub
    ''' <summary>
    ''' Created in Load from ListBox1.BackColor and used by DrawItem for plain rows, so it must
    ''' exist before the first row is drawn.
    ''' </summary>
    Dim backBrush As Brush

    ''' <summary>
    ''' Every row is drawn in its bounds. Selected or focused states get the x2 image with white
    ''' text, and plain rows get the list's back colour with dark red text.
    ''' </summary>
    Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        ' DrawItem can arrive with index -1, for example on an empty list, when there is no item
        ' to draw.
        If e.Index < 0 Then Exit Sub
        Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
            ' Example: a state of Selected|NoAccelerator masks to Selected, then gains both added
            ' flags and matches here.
            Case (DrawItemState.Selected Or DrawItemState.NoFocusRect Or DrawItemState.NoAccelerator)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            ' Neither Selected nor Focus survived the mask, so the row is drawn as a plain row.
            Case (DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect)
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.DarkRed, e.Bounds)
            Case (DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Focus)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case (DrawItemState.Focus Or DrawItemState.NoFocusRect Or DrawItemState.NoAccelerator Or DrawItemState.Selected)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)

            Case (DrawItemState.NoAccelerator Or DrawItemState.Focus Or DrawItemState.Selected)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case (DrawItemState.Selected Or DrawItemState.NoAccelerator)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.DarkRed, e.Bounds)

        End Select

    End Sub

    Private Sub MoveItemsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        backBrush = New SolidBrush(ListBox1.BackColor)
        Me.TitleControlBox1.Button14.Enabled = False
        Me.TitleControlBox1.Button15.Enabled = False
        Me.TitleControlBox1.IsDoubleClickToggleEnabled = False
        ' The folder is Playlists beside the application folder, under its parent directory.
        For Each foundFile As String In Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists")
            ' The extension test is case-sensitive, so only files ending exactly ".PLXD" are
            ' listed. Example: "Rock.PLXD" becomes "Rock", and it is skipped when it matches the
            ' current playlist's button text.
            If (FileIO.FileSystem.GetName(foundFile).Replace(FileIO.FileSystem.GetFileInfo(foundFile).Extension, "") <> Form1.PlaylistButton.Text) And (FileIO.FileSystem.GetFileInfo(foundFile).Extension = ".PLXD") Then
                ListBox1.Items.Add(FileIO.FileSystem.GetName(foundFile).Replace(FileIO.FileSystem.GetFileInfo(foundFile).Extension, ""))
            End If
        Next
        ' Preselecting the first entry gives Fbutton3 a target; when the list is empty
        ' SelectedItem stays Nothing and Fbutton3 exits at once.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' names and paths act as parallel lists: entry i of names pairs with entry i of paths when the
    ''' file is written.
    ''' </summary>
    Dim names As New System.Windows.Forms.ListBox
    Dim paths As New System.Windows.Forms.ListBox
    Dim movedCount As Integer = 0
    ''' <summary>
    ''' Moved items are queued into names and paths before the target file is read, so the rewritten
    ''' file lists them ahead of the playlist's existing entries.
    ''' </summary>
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        If Me.ListBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' For each selected row, the text is stored as the name and the Tag as the path.
        For Each Item In Form1.ListView1.SelectedIndices
            movedCount = movedCount + 1
            paths.Items.Add(Form1.ListView1.Items.Item(Item).tag)
            names.Items.Add(Form1.ListView1.Items.Item(Item).text)
        Next
        Dim pathname As String
        Dim countFiles As Integer
        Dim inputFile As StreamReader
        pathname = (FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists" & "\") + Me.ListBox1.SelectedItem + ".PLXD"
        inputFile = New StreamReader(pathname)
        ' The first line holds the entry count; Val gives 0 for a non-numeric line, so the loop
        ' below then runs zero times.
        countFiles = Val(inputFile.ReadLine)
        If (countFiles.ToString = "") Then
        Else

            For i = 1 To countFiles
                ' This local RichTextBox hides the field names inside the loop, so the field must be
                ' reached through Me.names.
                Dim names As New RichTextBox
                names.Text = inputFile.ReadLine
                ' Example: "Song \ C:\a.swf" gives si = 4, so the name is "Song" and the path
                ' starts at si + 3 = 7, "C:\a.swf".
                names.Find(" \")
                Dim si As Integer = names.SelectionStart
                names.SelectionStart = 0
                names.SelectionLength = si
                Me.names.Items.Add(names.SelectedText)
                names.SelectionStart = si + 3
                names.SelectionLength = names.TextLength
                Me.paths.Items.Add(names.SelectedText)
                names.Dispose()

            Next
        End If
        inputFile.Close()
        ' The old file is deleted before rewriting; if deletion fails the error is shown but the
        ' rewrite below still runs.
        Try
            Kill((FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists" & "\") + Me.ListBox1.SelectedItem + ".PLXD")
        Catch ex As Exception
            Dim msgString As String
            msgString = ex.Message

            MsgBox(msgString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Flash Manager")

        End Try


        Dim isam As String = ""
        ' The rewritten file starts with the combined count of moved and existing entries.
        isam = names.Items.Count.ToString

        For i As Integer = 0 To names.Items.Count - 1
            isam = isam + (vbCrLf + names.Items(i) + " \ " + paths.Items(i))
        Next
        ' The file is written with UTF-16 Unicode encoding, and each entry is rebuilt with the
        ' same " \ " separator that the reader above splits on.
        File.WriteAllText((FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists" & "\") + Me.ListBox1.SelectedItem + ".PLXD", isam, System.Text.Encoding.Unicode)
        ' Form1 drops the moved rows only after the target file has been written.
        Form1.RemoveMovedItems()

        ' No message is shown when movedCount is 0.
        If movedCount = 1 Then
            MsgBox(movedCount.ToString & " Item is moved.", vbInformation + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
        If movedCount > 1 Then
            MsgBox(movedCount.ToString & " Items are moved.", vbInformation + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
        Me.Close()

    End Sub

    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub

End Class
