''' <summary>
''' Edits the list of file paths held by a control on FlashGalleryMakerForm, the control picked out
''' of its Controls by the Tag of the item selected in FlashGalleryMakerForm.ListView1. Load copies
''' that control's current paths into ListView1, and the add and remove buttons change the rows. The
''' OK button clears the control's items and writes back the path from every row. Each row shows the
''' name, extension, a size text and the full path, with the size formatted the same way in Load and
''' in the add button. The form draws its own column headers and keeps the last column stretched to
''' fill the list.
''' </summary>
Public NotInheritable Class AssignFilesForm
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private p As Integer = 0
    Private Const CS_DROPSHADOW As Integer = &H20000

    Private Sub Fbutton2_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        If MsgBox("Do you want to remove the selected item(s) from the list ?", MsgBoxStyle.Exclamation + vbYesNo, "Flash Manager") = vbYes Then
            If ListView1.SelectedIndices.Count <> 0 Then
                ' Walks indices from the highest down, so removing a row never shifts the index of
                ' a row still to be checked against SelectedIndices.
                For PP = ListView1.Items.Count - 1 To 0 Step -1
                    For Each Z In ListView1.SelectedIndices
                        If Z = PP Then
                            ListView1.Items.RemoveAt(Z)
                        End If
                    Next
                Next
            Else
                MsgBox("No file(s) is selected.", MsgBoxStyle.Information, "Flash Manager")
            End If

        End If
    End Sub

    Private Sub Fbutton1_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        Dim ii As New OpenFileDialog
        ii.Filter = "Any file (*.*) | *.*"
        ' Several files can be picked at once and each gets its own row; a file already listed is
        ' not checked for and is added again as a separate row.
        ii.Multiselect = True
        If ii.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim r As String
            For Each j As String In ii.FileNames
                r = j
                ' FileLen gives the size in bytes and raises an error if the file is not found.
                Dim xl As Long = FileLen(r)
                Dim zez As String = xl.ToString
                Dim qs As String = ""
                ' Files of 1048576 bytes or more, also those past 1073741824, are shown in MB.
                If xl < 1024 Then
                    qs = xl.ToString & " Bytes"
                ElseIf (xl >= 1024 And xl < 1048576) Then
                    ' The Double quotient is turned back into text with the current culture, which
                    ' is why the separator searched for below is the current culture's.
                    zez = Val(zez) / 1024
                    Dim rtr As New RichTextBox
                    rtr.Text = zez
                    rtr.SelectionStart = rtr.TextLength
                    ' Find selects the decimal separator, and moving the start three places past
                    ' it and deleting to the end keeps two decimals: 1500 bytes gives 1.46484375,
                    ' then 1.46 KB. A shorter fraction such as 1.5 has nothing past that point and
                    ' is left as is.
                    rtr.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    rtr.SelectionStart += 3
                    rtr.SelectionLength = rtr.TextLength
                    rtr.SelectedText = ""
                    qs = rtr.Text & " KB"
                    rtr.Dispose()
                ElseIf (xl >= 1048576) Then
                    ' Same two-decimal cut as the KB branch: 5000000 bytes gives 4.76837158203125,
                    ' then 4.76 MB.
                    zez = Val(zez) / 1048576
                    Dim rtr As New RichTextBox
                    rtr.Text = zez
                    rtr.SelectionStart = rtr.TextLength
                    rtr.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    rtr.SelectionStart += 3
                    rtr.SelectionLength = rtr.TextLength
                    rtr.SelectedText = ""
                    qs = rtr.Text & " MB"
                    rtr.Dispose()
                End If
                ' Sub-items follow the column order Type, Size, Location. Fbutton3_ClickZ reads the
                ' full path back from sub-item 3.
                Dim f() As String = {My.Computer.FileSystem.GetFileInfo(r).Extension, qs, r}
                ListView1.Items.Add(My.Computer.FileSystem.GetName(r)).SubItems.AddRange(f)
            Next
        End If
    End Sub

    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        ' DialogResult is set to OK before the write-back, so the caller sees OK once Close runs.
        DialogResult = Windows.Forms.DialogResult.OK
        ' Every selected item in FlashGalleryMakerForm.ListView1 whose second column reads .swf,
        ' in any letter case, gets the same path list, although Load filled the rows from the
        ' first selected item only.
        For Each i As ListViewItem In FlashGalleryMakerForm.ListView1.SelectedItems
            If i.SubItems(1).Text.ToLower = ".swf" Then
                ' The target control is reached late-bound through its items member, and its old
                ' entries are cleared so the rows here become its whole list, in row order.
                FlashGalleryMakerForm.Controls.Item(i.Tag).items.clear()
                For Each k As ListViewItem In ListView1.Items
                    FlashGalleryMakerForm.Controls.Item(i.Tag).items.add(k.SubItems.Item(3).Text)
                Next
            End If
        Next
        Close()
    End Sub

    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        ' Leaves the target control unchanged, so rows added or removed here are dropped.
        Close()
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim ret As CreateParams = MyBase.CreateParams
            ' Adds the Win32 drop-shadow class style to the window's creation parameters.
            ret.ClassStyle = ret.ClassStyle Or CS_DROPSHADOW
            Return ret
        End Get
    End Property
    ''' <summary>
    ''' Set when the form is minimized, so the next return to Normal can be recognised as a restore.
    ''' </summary>
    Dim wasMinimized As Boolean = False
    Private Sub AssignFilesForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If
        If wasMinimized = True And WindowState = FormWindowState.Normal Then
            wasMinimized = False
            ' On restore, the title box gets back the window mode it held before minimizing.
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If
    End Sub
    Dim menup As Boolean = False
    ''' <summary>
    ''' Bottom y of the header separator lines.
    ''' </summary>
    Private Const colH As Integer = 22
    ''' <summary>
    ''' Pen for the separator line drawn at each header's right edge.
    ''' </summary>
    Private k2 As New Pen(Color.FromArgb(150, 50, 50))
    Private Sub ListView1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader
        ' Each header is drawn at an x equal to the summed widths of the columns before it. With
        ' widths 100 and 60, column 1's image starts at 100, its text at 103 and its separator at
        ' 159. Text insets grow from 2 to 7 pixels across the four columns.
        Select Case e.ColumnIndex
            Case 0
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(0, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, 2, 5)
                e.Graphics.DrawLine(k2, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, colH))
            Case 1
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 3, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + e.Header.Width - 1, colH))
            Case 2
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 5 + ListView1.Columns(1).Width, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + e.Header.Width - 1, colH))
            Case 3
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 7 + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, colH))
        End Select
    End Sub

    Private Sub ListView1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged
        ' Grows or shrinks the last column by the gap, so all four widths sum to the list width
        ' minus 4. Width 500 with columns 150, 60, 80 and 150 adds 56, making the last column 206.
        ListView1.Columns.Item(3).Width += ListView1.Width - (ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width) - 4
    End Sub
    Private Sub ListView1_DrawSubItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Rows and sub-items use the stock drawing; only the headers are custom drawn.
        e.DrawDefault = True
    End Sub

    Private Sub AssignFilesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False
        ' Needs at least one selected item in FlashGalleryMakerForm.ListView1, or Item(0) throws.
        Label2.Text = " " & FlashGalleryMakerForm.ListView1.SelectedItems.Item(0).Text & "  :"
        ' Each entry of the target control's items is taken as a file path and formatted exactly
        ' as in Fbutton1_ClickZ, so a path whose file is gone makes FileLen raise an error here.
        For Each u In FlashGalleryMakerForm.Controls.Item(FlashGalleryMakerForm.ListView1.SelectedItems.Item(0).Tag).items
            Dim r As String = u
            Dim xl As Long = FileLen(r)
            Dim zez As String = xl.ToString
            Dim qs As String = ""
            If xl < 1024 Then
                qs = xl.ToString & " Bytes"
            ElseIf (xl >= 1024 And xl < 1048576) Then
                zez = Val(zez) / 1024
                Dim rtr As New RichTextBox
                rtr.Text = zez
                rtr.SelectionStart = rtr.TextLength
                rtr.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                rtr.SelectionStart += 3
                rtr.SelectionLength = rtr.TextLength
                rtr.SelectedText = ""
                qs = rtr.Text & " KB"
                rtr.Dispose()
            ElseIf (xl >= 1048576) Then
                zez = Val(zez) / 1048576
                Dim rtr As New RichTextBox
                rtr.Text = zez
                rtr.SelectionStart = rtr.TextLength
                rtr.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                rtr.SelectionStart += 3
                rtr.SelectionLength = rtr.TextLength
                rtr.SelectedText = ""
                qs = rtr.Text & " MB"
                rtr.Dispose()
            End If
            Dim f() As String = {My.Computer.FileSystem.GetFileInfo(r).Extension, qs, r}
            ListView1.Items.Add(My.Computer.FileSystem.GetName(r)).SubItems.AddRange(f)
        Next
    End Sub

End Class
