' Lets the user pick entries from saved playlists and copy them into SSM's ListView1. On load,
' ListBox1 is filled with the names of the .PLXD files in the Playlists folder beside the
' application's folder, and the first playlist's entries are read into ListView1. Choosing another
' name in ListBox1 rereads ListView1 the same way. Each entry keeps its file path in its Tag,
' which Fbutton3 reads to build a row for SSM with extension, size text, creation time and path.
' The rest of the class draws the list header, the ListBox rows and a window drop shadow.
Imports System.IO

Public NotInheritable Class SelectFilesForm2

#Region "Button Clicks"
    ''' <summary>
    ''' Closes only this form. Rows that Fbutton3 has already added to SSM stay there.
    ''' </summary>
    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
#End Region

#Region "Drop Shadow"
    ''' <summary>
    ''' Win32 window class style that asks for a drop shadow. It takes effect because CreateParams
    ''' below adds it to the class style when the window handle is created.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
#End Region

#Region "Draw listview header"
    ''' <summary>
    ''' Bottom y of the dark red separator line drawn at each header's right edge.
    ''' </summary>
    Private Const colH As Integer = 22

    Private Sub ListView1_DrawColumnHeader(sender As System.Object, e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader
        ' Only columns 0 and 1 are painted, and column 1 is placed right after column 0. With
        ' widths 100 and 200, the backgrounds start at x 0 and 100, each 5 pixels wider than its
        ' column, and the separators fall at x 99 and 299.
        Select Case e.ColumnIndex
            Case 0
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(0, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, 2, 5)
                e.Graphics.DrawLine(k2, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, colH))
            Case 1
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 3, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + e.Header.Width - 1, colH))
        End Select
    End Sub
    ''' <summary>
    ''' Created once with the form and shared by every header paint for the separator lines.
    ''' </summary>
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))

    Private Sub ListView1_SizeChanged(sender As Object, e As System.EventArgs) Handles ListView1.SizeChanged
        ' Gives column 1 whatever width is left, so the two columns fill the control less 4
        ' pixels. For example, a width of 400 with columns of 100 and 200 adds 96, making column 1
        ' 296 wide. At least two columns must exist.
        ListView1.Columns(1).Width += ListView1.Width - (ListView1.Columns(0).Width + ListView1.Columns(1).Width) - 4
    End Sub


    Private Sub ListView1_DrawSubItem(sender As System.Object, e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Rows and their subitems keep the standard look; only the header is custom drawn.
        e.DrawDefault = True
    End Sub
#End Region

#Region "ListBox1 Item Draw"
    ''' <summary>
    ''' Brush in ListBox1's own back color, made in Load and used to paint rows that are neither
    ''' selected nor focused.
    ''' </summary>
    Dim backBrush As Brush
    ''' <summary>
    ''' Rows are drawn in their bounds. e.State is matched by its Selected and Focus flags.
    ''' </summary>
    Private Sub ListBox1_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        ' Index is -1 when an empty list is painted, and Items(-1) would throw.
        If e.Index < 0 Then
            Exit Sub
        End If
        Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
            ' Rows with Selected, Focus or both get the x2 image and white text, and a row with
            ' neither gets the list's back color and dark red text. For example, a state of
            ' Selected, Focus and ComboBoxEdit masks to Selected plus Focus and matches the fourth
            ' case.
            Case = DrawItemState.Selected + DrawItemState.NoFocusRect + DrawItemState.NoAccelerator
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case = DrawItemState.NoFocusRect + DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.DarkRed, e.Bounds)
            Case = DrawItemState.Focus + DrawItemState.NoFocusRect + DrawItemState.NoAccelerator
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case = DrawItemState.Selected + DrawItemState.Focus + DrawItemState.NoFocusRect + DrawItemState.NoAccelerator
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case = DrawItemState.Selected + DrawItemState.Focus + DrawItemState.NoAccelerator
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case = DrawItemState.Selected + DrawItemState.NoAccelerator
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.White, e.Bounds)
            Case = DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Font, Brushes.DarkRed, e.Bounds)
        End Select
    End Sub
#End Region

#Region "Form Load"
    Private Sub SelectFilesForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before the form is first shown, so backBrush exists before ListBox1 first
        ' paints.
        Me.Focus()
        backBrush = New SolidBrush(ListBox1.BackColor)
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False
        ' The Playlists folder must exist: GetFiles throws when it doesn't, and this loop runs
        ' outside the Try below.
        For Each g In IO.Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists")
            ' The match is case-sensitive, so a file ending in .plxd is skipped. Replace strips
            ' every ".PLXD" in the name, not only the last one.
            If FileIO.FileSystem.GetFileInfo(g).Extension = ".PLXD" Then
                ListBox1.Items.Add(FileIO.FileSystem.GetName(g).Replace(FileIO.FileSystem.GetFileInfo(g).Extension, ""))
            End If
        Next
        Try
            ListView1.Items.Clear()
            ' Shows the first playlist without selecting it in ListBox1. With no playlists,
            ' Items(0) throws, the Catch swallows it, and ListView1 stays empty.
            If FileIO.FileSystem.FileExists(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.Items(0).ToString & ".PLXD") Then
                Using reader As New StreamReader(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.Items(0).ToString & ".PLXD")
                    ' A playlist file holds a count line followed by that many entry lines. Val
                    ' reads the count, so a non-numeric first line gives 0 and loads nothing.
                    For i = 0 To Val(reader.ReadLine) - 1
                        ' Inside the loop this local RichTextBox hides the backBrush field; it
                        ' serves only to split the line.
                        Dim backBrush As New RichTextBox
                        backBrush.Text = reader.ReadLine
                        Dim fjk As Integer = 0
                        ' Splits at the first " \ ". For "Song \ C:\Music\a.mp3", Find gives 4, so
                        ' the name is the first 4 characters and the path starts at 7.
                        backBrush.Find(" \ ")
                        fjk = backBrush.SelectionStart
                        backBrush.SelectionStart = 0
                        backBrush.SelectionLength = fjk
                        Dim sdf As New ListViewItem
                        sdf.Text = backBrush.SelectedText
                        backBrush.SelectionStart = fjk + 3
                        backBrush.SelectionLength = backBrush.TextLength
                        ' Fbutton3 later reads the path from Tag; the subitem shows only its
                        ' extension.
                        sdf.Tag = backBrush.SelectedText
                        sdf.SubItems.Add(FileIO.FileSystem.GetFileInfo(backBrush.SelectedText).Extension)
                        Me.ListView1.Items.Add(sdf)
                        backBrush.Dispose()
                    Next
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Add To SSM's listview"
    ''' <summary>
    ''' Each selected entry becomes one new row in SSM.ListView1, taken in SelectedIndices order.
    ''' </summary>
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        Try
            If ListView1.SelectedIndices.Count = 0 Then
                MsgBox("No file(s) selected in the playlist.", MsgBoxStyle.Information)
            Else
                For Each it In ListView1.SelectedIndices
                    Dim Filename As String = ListView1.Items.Item(it).Tag
                    ' FileLen returns a Long; a file of 1 GB or more gets its size in MB.
                    Dim FileSizeBytes As Long = FileLen(Filename)
                    ' Holds the byte count as text first. The KB and MB branches replace it with
                    ' the quotient, which the assignment turns into text in the current culture,
                    ' so the separator searched for below matches.
                    Dim sz As String = FileSizeBytes.ToString
                    Dim SizeString As String = ""
                    If FileSizeBytes < 1024 Then
                        SizeString = FileSizeBytes.ToString & " Bytes"
                    ElseIf FileSizeBytes >= 1024 And FileSizeBytes < 1048576 Then
                        ' Keeps at most two decimals by cutting the text three characters past the
                        ' decimal separator. For example, 1500 bytes gives 1.46484375, which becomes
                        ' "1.46 KB".
                        sz = Val(sz) / 1024
                        ' The RichTextBox serves only to cut the text, and digits are dropped, not
                        ' rounded. Starting at the end means a quotient with no separator, such as
                        ' 2048 bytes giving "2", is left whole and shows "2 KB".
                        Dim gf As New RichTextBox
                        gf.Text = sz
                        gf.SelectionStart = gf.TextLength
                        gf.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        gf.SelectionStart += 3
                        gf.SelectionLength = gf.TextLength
                        gf.SelectedText = ""
                        SizeString = gf.Text & " KB"
                        gf.Dispose()
                    ElseIf FileSizeBytes >= 1048576 Then
                        ' 1048576 is 1024 × 1024. For 5,000,000 bytes, the quotient
                        ' 4.76837158203125 is cut to "4.76 MB".
                        sz = Val(sz) / 1048576
                        Dim gf As New RichTextBox
                        gf.Text = sz
                        gf.SelectionStart = gf.TextLength
                        gf.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        gf.SelectionStart += 3
                        gf.SelectionLength = gf.TextLength
                        gf.SelectedText = ""
                        SizeString = gf.Text & " MB"
                        gf.Dispose()
                    End If
2:                  Dim row As String() = {My.Computer.FileSystem.GetFileInfo(Filename).Extension, SizeString, My.Computer.FileSystem.GetFileInfo(Filename).CreationTime, Filename}
                    ' Columns after the name are extension, size text, creation time and full
                    ' path. The same file can be added more than once. Like the rows SSM adds
                    ' itself, each row gets a hidden ListBox for its additional files, named in
                    ' its Tag.
                    Dim files As New ListBox
                    ' The name uses ListNumber before the increment below, so a ListNumber of 7
                    ' gives "list7" and the next row gets "list8".
                    files.Name = "list" & SSM.ListNumber.ToString
                    files.Visible = False
                    SSM.Controls.Add(files)
                    SSM.ListView1.Items.Add(My.Computer.FileSystem.GetName(Filename)).SubItems.AddRange(row)
                    ' Count - 1 is the row added on the line above.
                    SSM.ListView1.Items(SSM.ListView1.Items.Count - 1).Tag = files.Name
                    SSM.ListNumber += 1
                Next
            End If
        Catch ex As Exception
            ' Shows the error, for example from FileLen on a file that no longer exists. Later
            ' selections are skipped, but rows already added stay in SSM.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            ListView1.Items.Clear()
            ' Reads the chosen playlist the same way Load reads the first one. When the selection
            ' is cleared, SelectedItem is Nothing, so ToString throws and the Catch leaves
            ' ListView1 empty.
            If FileIO.FileSystem.FileExists(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.SelectedItem.ToString & ".PLXD") Then
                Using reader As New StreamReader(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.SelectedItem.ToString & ".PLXD")
                    For i = 0 To Val(reader.ReadLine) - 1
                        Dim backBrush As New RichTextBox
                        backBrush.Text = reader.ReadLine
                        Dim fjk As Integer = 0
                        backBrush.Find(" \ ")
                        fjk = backBrush.SelectionStart
                        backBrush.SelectionStart = 0
                        backBrush.SelectionLength = fjk
                        Dim sdf As New ListViewItem
                        sdf.Text = backBrush.SelectedText
                        ' The three characters skip the " \ " separator, and the selection then
                        ' runs to the end of the line.
                        backBrush.SelectionStart = fjk + 3
                        backBrush.SelectionLength = backBrush.TextLength
                        sdf.Tag = backBrush.SelectedText
                        sdf.SubItems.Add(FileIO.FileSystem.GetFileInfo(backBrush.SelectedText).Extension)
                        Me.ListView1.Items.Add(sdf)
                        backBrush.Dispose()
                    Next
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TitleControlBox1_Load(sender As System.Object, e As System.EventArgs) Handles TitleControlBox1.Load

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
