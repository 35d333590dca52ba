' Lets the user copy the rows selected in Form1's list view into another playlist file. On load,
' ListBox1 is filled with the .PLXD playlists in the Playlists folder under the parent of the
' application directory, leaving out the one named on Form1's playlist button. The copy handler
' gathers the selected names and paths into the parallel names and paths lists, adds the chosen
' file's existing entries after them, then deletes and rewrites that file. The list is
' owner-drawn, and the form restores its title bar mode when it comes back from being minimized.
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Public NotInheritable Class CopyItemsForm
    Const CS_DROPSHADOW As Integer = &H20000
    Dim wasMinimized As Boolean = False
    Dim menup As Boolean = False
    Const colH As Integer = 22
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
    Dim backBrush As Brush
    ''' <summary>
    ''' Closes the form without changing any playlist file.
    ''' </summary>
    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    Protected Overloads Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim param As CreateParams = MyBase.CreateParams
            ' Adds the drop-shadow class style to the window class the base form would otherwise
            ' create.
            param.ClassStyle = param.ClassStyle Or CS_DROPSHADOW
            Return param
        End Get
    End Property
    Private Sub CopyItemsForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The flag records a minimize so that the next return to Normal can be told apart from an
        ' ordinary resize; only then is the title control's earlier mode put back.
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If
        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode 'SET WINDOW STATE PREV STATE
        End If
    End Sub
    Private Sub ListBox1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        If e.Index < 0 Then Exit Sub
        ' Each case matches one combination of Selected and Focus; the row is drawn in its bounds.
        Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
            Case DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Selected
                ' Selected or focused rows use the x2 image as their background, with white text.
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect
                ' A plain row is filled with the list's own back colour from backBrush and drawn
                ' in dark red.
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.DarkRed, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.DarkRed, e.Bounds)
        End Select
    End Sub
    Private Sub CopyItemsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The brush is built from the list colour before any row is drawn, because DrawItem fills
        ' unselected rows with it.
        backBrush = New SolidBrush(ListBox1.BackColor)
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False
        Dim pla As String
        ' Directory.GetFiles throws if the Playlists folder does not exist.
        For Each pla In Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists")
            ' A file is kept only when its extension is .PLXD and its name without the extension
            ' differs from the current playlist's caption, so the open playlist is never offered
            ' as a target.
            If GetName(pla).Replace(GetFileInfo(pla).Extension, "") <> My.Forms.Form1.PlaylistButton.Text And GetFileInfo(pla).Extension = ".PLXD" Then
                ListBox1.Items.Add(GetName(pla).Replace(GetFileInfo(pla).Extension, ""))
            End If
        Next
        ' With no other playlist listed, nothing is selected and Copy does nothing.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub
    Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Dim row, oldPlay As String
        Dim ListToDele, i As Integer
        Dim reader As StreamReader
        Dim item
        Dim k As Integer
        Dim cur As RichTextBox
        Dim po As Integer
        ' The selected rows are taken first, so in the rewritten file the copied items come before
        ' the entries already in the target. Each row's tag goes to paths and its text to names,
        ' at the same index.
        For Each item In My.Forms.Form1.ListView1.SelectedIndices
            copiedCount += 1
            paths.Items.Add(My.Forms.Form1.ListView1.Items().Item(item).tag)
            names.Items.Add(My.Forms.Form1.ListView1.Items.Item(item).text)
        Next
        oldPlay = FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) + "\Playlists\" + ListBox1.SelectedItem + ".PLXD"

        ' The file holds an entry count on its first line, then one "name \ path" line per entry.
        reader = New StreamReader(oldPlay)
        ' Val gives 0 for a blank or non-numeric first line, and then no existing entries are
        ' read.
        ListToDele = Val(reader.ReadLine)
        If ListToDele.ToString = "" Then GoTo l
        For k = 1 To ListToDele
            cur = New RichTextBox
            cur.Text = reader.ReadLine
            ' Each line is split at the first " \". For "Song \ C:\a.swf", po is 4, the name is
            ' "Song", and the path starts at index 7, after the three-character separator.
            cur.Find(" \")
            po = cur.SelectionStart
            cur.SelectionStart = 0
            cur.SelectionLength = po
            names.Items.Add(cur.SelectedText)
            cur.SelectionStart = po + 3
            cur.SelectionLength = cur.TextLength
            paths.Items.Add(cur.SelectedText)
            cur.Dispose()
        Next
l:
        ' The reader is closed here so the file is no longer open when it is deleted and
        ' rewritten.
        reader.Close()
        Try
            ' If the delete fails, the error is shown, but WriteAllText still runs and overwrites
            ' the file.
            Kill(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) + "\Playlists\" + ListBox1.SelectedItem + ".PLXD")
        Catch exx As Exception
            MsgBox(exx.Message, MsgBoxStyle.Critical, "Flash Manager")
        End Try
        row = ""
        ' Builds the same format that was read. With two entries the text is "2", then "A \ p1"
        ' and "B \ p2", each on a new line.
        row = names.Items.Count.ToString
        For i = 0 To names.Items.Count() - 1

            row = row + (vbNewLine + names.Items(i) + " \ " + paths.Items(i))
        Next
        ' The file is written as UTF-16 through Encoding.Unicode.
        File.WriteAllText(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) + "\Playlists\" + ListBox1.SelectedItem + ".PLXD", row, System.Text.Encoding.Unicode)
        ' copiedCount counts only the selected items. With none selected no message is shown, but
        ' the file is still rewritten.
        If copiedCount = 1 Then
            MsgBox(copiedCount.ToString() & " Item is copied.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
        If copiedCount > 1 Then
            MsgBox(copiedCount.ToString() & " Items are copied.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
        Close()
    End Sub
    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub
    ''' <summary>
    ''' names and paths are parallel lists: index i in both belongs to the same playlist entry, name
    ''' in names and tag in paths.
    ''' </summary>
    Private names As New ListBox
    Private paths As New ListBox
    ''' <summary>
    ''' Holds the number of rows taken from Form1's selection and decides between the singular and
    ''' plural message.
    ''' </summary>
    Dim copiedCount As Integer = 0
End Class
