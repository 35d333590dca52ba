' A playlist picker: it lists the .PLXD files in a "Playlists" folder under the parent of the
' application directory, and shows the entries of the first playlist on load or of the selected
' playlist in ListView1. Fbutton3 copies the selected entries into FlashGalleryMakerForm's
' ListView1, adding each file's size, type and creation time, and pairs each row with a hidden
' ListBox on that form. The list box rows and the list view headers are owner-drawn, and
' CreateParams adds a drop shadow to the window.
Imports System.IO

Public NotInheritable Class PlaylistFileSelectorForm
    ''' <summary>
    ''' Pen for the one-pixel separator line that DrawColumnHeader draws at the right edge of each
    ''' header.
    ''' </summary>
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    ''' <summary>
    ''' OR-ed into the window class style in CreateParams so the form gets a drop shadow.
    ''' </summary>
    Const CS_DROPSHADOW = &H20000
    ''' <summary>
    ''' Bottom y of the header separator lines, two pixels above the 24-pixel header image.
    ''' </summary>
    Const colH As Integer = 22
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim result As CreateParams = MyBase.CreateParams
            result.ClassStyle = result.ClassStyle Or CS_DROPSHADOW
            Return result
        End Get
    End Property
    ''' <summary>
    ''' Only columns 0 and 1 are drawn, and column 1 is shifted right by column 0's width. With
    ''' widths 100 and 200, column 1's image starts at x 100, its text at 103 and its separator at x
    ''' 299. Each image is drawn 5 pixels wider than its header.
    ''' </summary>
    Private Sub ListView1_DrawColumnHeader(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader

        Select Case e.ColumnIndex
            Case 0
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(0, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, 2, 5)
                e.Graphics.DrawLine(k2, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, colH))
            Case 1
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns.Item(0).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns.Item(0).Width + 3, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns.Item(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns.Item(0).Width + e.Header.Width - 1, colH))
        End Select
    End Sub

    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.SizeChanged
        ' Resizes column 1 so that both columns fill the view minus 4 pixels. With a width of 400
        ' and columns of 100 and 200, column 1 becomes 200 + (400 - 300 - 4) = 296.
        ListView1.Columns.Item(1).Width += ListView1.Width - (ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width) - 4

    End Sub

    Private Sub ListView1_DrawSubItem(ByVal sender As Object, ByVal e As DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Only the headers are custom-drawn, so sub-items fall back to default drawing.
        e.DrawDefault = True
    End Sub
    Dim backBrush As Brush
    ''' <summary>
    ''' Each Case matches one combination of Selected and Focus. Rows are drawn in their bounds.
    ''' </summary>
    Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        ' The index is -1 when there is no item to draw, and Items(-1) would throw.
        If e.Index < 0 Then Exit Sub
        Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
            ' A selected row gets the x2 image behind white text.
            Case DrawItemState.Selected Or DrawItemState.NoFocusRect Or DrawItemState.NoAccelerator
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)
            ' A row that is neither selected nor focused is filled with the list's own back color
            ' and drawn in dark red text.
            Case DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.DarkRed, e.Bounds)
            ' Focused rows, and rows that are both focused and selected, get the same highlighted
            ' look as selected rows.
            Case DrawItemState.Focus Or DrawItemState.NoFocusRect Or DrawItemState.NoAccelerator
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoFocusRect Or DrawItemState.NoAccelerator Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)

            Case DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.DarkRed, e.Bounds)
        End Select
    End Sub
    Private Sub PlaylistFileSelectorForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Focus()
        ' DrawItem uses this brush for unhighlighted rows, so it has to exist before the list is
        ' first painted.
        backBrush = New SolidBrush(ListBox1.BackColor)
        ' Turns off these two title-bar buttons and the double-click toggle for this dialog.
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False


        ' The folder is the parent of the application directory plus "\Playlists". This call sits
        ' outside the Try below.
        For Each foundFile As String In Directory.GetFiles(My.Computer.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists")
            If My.Computer.FileSystem.GetFileInfo(foundFile).Extension = ".PLXD" Then

                ' The stored text is the file name with its extension text removed. The readers
                ' later rebuild the path by appending ".PLXD" to it.
                ListBox1.Items.Add(My.Computer.FileSystem.GetName(foundFile).Replace(My.Computer.FileSystem.GetFileInfo(foundFile).Extension, ""))
            End If
        Next
        ' Any failure here is swallowed, for example Items(0) throwing when no playlist was found,
        ' and the entry view then stays empty.
        Try
            ListView1.Items.Clear()
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists\" & ListBox1.Items.Item(0).ToString & ".PLXD") Then
                Using sr As StreamReader = New StreamReader(My.Computer.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists\" & ListBox1.Items.Item(0).ToString & ".PLXD")
                    ' The file's first line gives the entry count N, and the next N lines each
                    ' hold "display text \ path". Val of a non-numeric line gives 0, so no entries
                    ' are read.
                    For i = 0 To Val(sr.ReadLine()) - 1
                        Dim RichTextBox1 As New RichTextBox
                        RichTextBox1.Text = sr.ReadLine()
                        Dim spos As Integer = 0

                        ' For "Song \ C:\a.mp3" the separator is found at 4, so the row text is
                        ' "Song", the Tag is "C:\a.mp3" (read from position 7) and the sub-item is
                        ' ".mp3".
                        RichTextBox1.Find(" \ ")
                        spos = RichTextBox1.SelectionStart
                        RichTextBox1.SelectionStart = 0
                        RichTextBox1.SelectionLength = spos
                        Dim lvi As New ListViewItem
                        lvi.Text = RichTextBox1.SelectedText
                        RichTextBox1.SelectionStart = spos + 3
                        ' The length runs past the end, so the selection takes the rest of the
                        ' line after the separator.
                        RichTextBox1.SelectionLength = RichTextBox1.TextLength
                        lvi.Tag = RichTextBox1.SelectedText

                        lvi.SubItems.Add(My.Computer.FileSystem.GetFileInfo(RichTextBox1.SelectedText).Extension)

                        ListView1.Items.Add(lvi)
                        RichTextBox1.Dispose()
                    Next
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies each selected playlist entry into the main form as a row with its full details.
    ''' </summary>
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        Try
            If ListView1.SelectedIndices.Count <> 0 Then
                For Each lvi In ListView1.SelectedIndices
                    ' lvi is a selected index here, not an item. The Tag holds the full path set
                    ' when the playlist was read.
                    Dim filename As String = ListView1.Items(lvi).tag

                    ' FileLen returns a Long; sizes of 1024 ^ 2 bytes or more are shown in MB.
                    Dim filelen As Long = Microsoft.VisualBasic.FileSystem.FileLen(filename)
                    Dim len As String = filelen.ToString

                    Dim tstr As String = ""
                    ' 1536 bytes gives 1.5 and shows as "1.5 KB". 1,500,000 bytes divided by 1024
                    ' ^ 2 gives 1.4305…, which is cut, not rounded, to "1.43 MB".
                    If filelen < 1024 Then
                        tstr = filelen.ToString & " Bytes"
                    ElseIf filelen >= 1024 And filelen < 1024 ^ 2 Then
                        ' len holds a string, so the quotient is turned back into text in the
                        ' current culture. That is why the separator is looked up from
                        ' CurrentCulture.
                        len = (Val(len) / 1024)
                        Dim r As New RichTextBox
                        r.Text = len
                        r.SelectionStart = r.TextLength
                        r.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        ' Deletes everything after the decimal separator plus two digits.
                        r.SelectionStart = r.SelectionStart + 3
                        r.SelectionLength = r.TextLength
                        r.SelectedText = ""
                        tstr = r.Text & " KB"
                        r.Dispose()
                    ElseIf filelen >= 1024 ^ 2 Then
                        len = (Val(len) / 1024 ^ 2)
                        Dim r As New RichTextBox
                        r.Text = len
                        r.SelectionStart = r.TextLength
                        r.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        r.SelectionStart = r.SelectionStart + 3
                        r.SelectionLength = r.TextLength
                        r.SelectedText = ""
                        tstr = r.Text & " MB"
                        r.Dispose()
                    End If
2:
                    ' The row shows the file name, and its sub-items are, in order, the extension,
                    ' the size text, the creation time and the full path.
                    Dim lvi2 As New ListViewItem
                    lvi2.Text = My.Computer.FileSystem.GetName(filename)

                    lvi2.SubItems.AddRange(New String() {My.Computer.FileSystem.GetFileInfo(filename).Extension, tstr, CStr(My.Computer.FileSystem.GetFileInfo(filename).CreationTime), filename})

                    Dim nlist As New ListBox
                    ' Each added file gets its own hidden ListBox on the main form, linked by name
                    ' through the row's Tag. ListNumber is read before it is incremented, so each
                    ' name gets a new number.
                    nlist.Name = "list" & FlashGalleryMakerForm.ListNumber.ToString
                    lvi2.Tag = nlist.Name
                    nlist.Visible = False
                    ' The hidden ListBox lives in the main form's Controls, so it outlasts this
                    ' dialog.
                    FlashGalleryMakerForm.Controls.Add(nlist)
                    FlashGalleryMakerForm.ListView1.Items.Add(lvi2)
                    FlashGalleryMakerForm.ListNumber += 1
                Next
            Else
                ' Nothing is added to the main form when no entry is selected.
                MsgBox("No file(s) selected in the playlist.", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Rows added for earlier selected entries stay on the main form when a later one
            ' fails.
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the playlist the same way as Load but uses the selected name. If SelectedItem is
    ''' Nothing, ToString throws into the empty Catch and the view is left cleared.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            ListView1.Items.Clear()
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists\" & ListBox1.SelectedItem.ToString & ".PLXD") Then
                Using sr As StreamReader = New StreamReader(My.Computer.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\" & "Playlists\" & ListBox1.SelectedItem.ToString & ".PLXD")
                    For i = 0 To Val(sr.ReadLine()) - 1
                        Dim RichTextBox1 As New RichTextBox
                        RichTextBox1.Text = sr.ReadLine()
                        Dim spos As Integer = 0

                        RichTextBox1.Find(" \ ")
                        spos = RichTextBox1.SelectionStart
                        RichTextBox1.SelectionStart = 0
                        RichTextBox1.SelectionLength = spos
                        Dim lvi As New ListViewItem
                        lvi.Text = RichTextBox1.SelectedText
                        RichTextBox1.SelectionStart = spos + 3
                        RichTextBox1.SelectionLength = RichTextBox1.TextLength
                        lvi.Tag = RichTextBox1.SelectedText
                        lvi.SubItems.Add(My.Computer.FileSystem.GetFileInfo(RichTextBox1.SelectedText).Extension)

                        ListView1.Items.Add(lvi)
                        RichTextBox1.Dispose()
                    Next
                End Using
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub
End Class
