''' <summary>
''' Lets the user edit the list of files assigned to the item selected in SSM.ListView1. On load,
''' the form reads the paths held by the SSM control named by that item's Tag and shows one row per
''' file: name, extension, formatted size and full path. The add button appends files chosen in a
''' dialog in the same row layout, and the remove button deletes the selected rows. OK copies every
''' row's path into each selected SSM item whose extension column reads .swf, replacing what it
''' held. The rest styles the borderless window: drop shadow, painted headers and a stretched last
''' column.
''' </summary>
Public NotInheritable Class AssignFilesForm2
    Dim p As Integer = 0 ' useless..for debug only.
    ''' <summary>
    ''' Window class style bit that CreateParams ORs in to give the form its drop shadow.
    ''' </summary>
    Const CS_DROPSHADOW = &H20000
    Dim wasMinimized As Boolean = False
    Dim menup As Boolean = False
    Private Sub Fbutton2_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        If MsgBox("Do you want to remove the selected item(s) from the list ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Flash Manager") = MsgBoxResult.Yes Then 'make sure you want to remove ?
            ' Nothing converted to Integer is 0, so this branch runs when no row is selected,
            ' after the user has already confirmed removal.
            If Me.ListView1.SelectedIndices.Count = Nothing Then : MsgBox("No file(s) is selected.", MsgBoxStyle.Information, "Flash Manager") : Exit Sub
            Else : For I As Integer = Me.ListView1.Items.Count - 1 To 0 Step -1 ' count items in listview
                             For Each i2 In Me.ListView1.SelectedIndices
                                 If i2 = I Then ' when I fit with i2, remove it
                                     Me.ListView1.Items.RemoveAt(i2)
                                 End If
                             Next
                         Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the files picked in a multi-select dialog as new rows, without checking for paths
    ''' already listed.
    ''' </summary>
    Private Sub Fbutton1_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Any file (*.*) | *.*"
        ofd.Multiselect = True
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each fname As String In ofd.FileNames ' get all files
                Dim SourceURL As String = fname
                ' The full path is kept as given; it becomes the last column, which OK later reads
                ' back.
                Dim SaveDir As String = SourceURL
                ' FileLen returns the length in bytes and raises an error if the file cannot be
                ' found.
                Dim filesize As Long = FileLen(SaveDir)
                Dim filesizeT As String = filesize.ToString, filesizeTT As String = "" ' Variable to hold the size info
                ' Files of 1048576 bytes or more, also those past 1073741824, show their size in MB.
                If filesize < 1024 Then : filesizeTT = filesize.ToString + " Bytes"
                ElseIf filesize >= 1024 And filesize < 1048576 Then
                    ' Bytes are converted to kilobytes, for example 1500 / 1024.
                    filesizeT = CStr(Val(filesizeT) / 1024)
                    ' Trims the quotient to two decimals: the search selects the decimal separator
                    ' (none in a whole number, which stays whole), the start moves past it and two
                    ' digits, and the rest is deleted. For example,
                    ' 1500 bytes gives 1.46484375, shown as "1.46 KB".
                    Dim RTF As New RichTextBox : RTF.Text = filesizeT : RTF.SelectionStart = RTF.TextLength : RTF.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : RTF.SelectionStart += 3 : RTF.SelectionLength = RTF.TextLength : RTF.SelectedText = "" : filesizeTT = RTF.Text + " KB" : RTF.Dispose()
                ElseIf filesize >= 1048576 Then
                    ' Bytes are converted to megabytes, for example 2000000 / 1048576 =
                    ' 1.9073486328125, trimmed to "1.90 MB".
                    filesizeT = CStr(Val(filesizeT) / 1048576)
                    Dim RTF1 As New RichTextBox : RTF1.Text = filesizeT : RTF1.SelectionStart = RTF1.TextLength : RTF1.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : RTF1.SelectionStart += 3 : RTF1.SelectionLength = RTF1.TextLength : RTF1.SelectedText = "" : filesizeTT = RTF1.Text + " MB" : RTF1.Dispose()
                End If
                ' These sub-items fill columns 1 to 3 after the name: extension with its leading
                ' dot, size text, then full path.
                Dim subItems As String() = New String() {My.Computer.FileSystem.GetFileInfo(SaveDir).Extension, filesizeTT, SaveDir}
                Me.ListView1.Items.Add(My.Computer.FileSystem.GetName(SaveDir)).SubItems.AddRange(subItems)
            Next
        End If
    End Sub

    ''' <summary>
    ''' DialogResult is set to OK before the list is written back, so the caller sees OK for this
    ''' close.
    ''' </summary>
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        DialogResult = Windows.Forms.DialogResult.OK
        For Each recipe As ListViewItem In SSM.ListView1.SelectedItems
            ' Only selected SSM items whose second column reads .swf in any letter case receive
            ' the list; other selected items are left as they were.
            If recipe.SubItems(1).Text.ToLower = ".swf" Then
                SSM.Controls.Item(recipe.Tag).items.clear() ' clear the previous assigned files
                ' Column 3 of each row holds the full path, so the target list receives paths, not
                ' display names.
                For Each rl As ListViewItem In Me.ListView1.Items : SSM.Controls.Item(recipe.Tag).items.add(rl.SubItems(3).Text) : Next ' add the assigned files from this form's list.
            End If
        Next
        Me.Close()
    End Sub

    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub

    'gives the borderless form a drop shadow
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR keeps the class styles the base form already set and adds only the shadow bit.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    Private Sub AssignFilesForm2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' wasMinimized remembers a minimize, so that on restore the title box returns to the window
        ' mode it had before.
        If Me.WindowState = FormWindowState.Minimized Then : wasMinimized = True : End If : If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then : wasMinimized = False : TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If
    End Sub
    ''' <summary>
    ''' Pen for the one-pixel divider drawn at the right edge of each header; colH is the bottom y
    ''' of that divider.
    ''' </summary>
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
    Const colH As Integer = 22
    ''' <summary>
    ''' Each header is placed from the summed widths of the columns before it rather than from the
    ''' event bounds. For example, with widths 100 and 60, column 1's image starts at x 100 and its
    ''' divider is at x 159. The image is stretched 5 pixels past the column and 24 high.
    ''' </summary>
    Private Sub ListView1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader
        Select Case e.ColumnIndex
            Case 0
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(0, 0, e.Header.Width + 5, 24))
                ' The text inset grows with the column index: 2, 3, 5, then 7 pixels.
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, 2, 5) : e.Graphics.DrawLine(k2, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, colH))
            Case 1
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns(0).Width + 3, 5) : e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + e.Header.Width - 1, colH))
            Case 2
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns(0).Width + 5 + ListView1.Columns(1).Width, 5) : e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + e.Header.Width - 1, colH))
            Case 3
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns(0).Width + 7 + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 5) : e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, colH))
        End Select
    End Sub
    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged
        ' The last column absorbs the difference between the list width and all four column
        ' widths, less 4 pixels. For example, width 500 and columns 150, 60, 80, 200 give 200 +
        ' (500 - 490 - 4) = 206. A narrower list shrinks it the same way.
        ListView1.Columns(3).Width += ListView1.Width - (ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width) - 4
    End Sub
    Private Sub ListView1_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Only headers are custom painted; rows and sub-items keep the standard drawing.
        e.DrawDefault = True
    End Sub

    ''' <summary>
    ''' Needs at least one selected item in SSM.ListView1, since the label and the file list come
    ''' from its first selected item.
    ''' </summary>
    Private Sub AssignFilesForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TitleControlBox1.Button14.Enabled = False : Me.TitleControlBox1.Button15.Enabled = False : Me.TitleControlBox1.IsDoubleClickToggleEnabled = False
        Me.Label2.Text = " " + SSM.ListView1.SelectedItems(0).Text + "  :"
        ' The SSM control whose name equals the item's Tag holds the assigned paths; each must
        ' still exist, or FileLen fails.
        For Each Item In SSM.Controls.Item(SSM.ListView1.SelectedItems(0).Tag).items
            Dim SaveDir As String = CStr(Item)
            Dim filesize As Long = FileLen(SaveDir)
            Dim filesizeT As String = filesize.ToString, filesizeTT As String = "" ' Variable to hold the size info
            If filesize < 1024 Then : filesizeTT = filesize.ToString + " Bytes"
            ElseIf filesize >= 1024 And filesize < 1048576 Then
                ' Same sizing as the add button: bytes to kilobytes, then trimmed to two decimals
                ' below.
                filesizeT = CStr(Val(filesizeT) / 1024)
                Dim RTF As New RichTextBox : RTF.Text = filesizeT : RTF.SelectionStart = RTF.TextLength : RTF.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : RTF.SelectionStart += 3 : RTF.SelectionLength = RTF.TextLength : RTF.SelectedText = "" : filesizeTT = RTF.Text + " KB" : RTF.Dispose()
            ElseIf filesize >= 1048576 Then
                filesizeT = CStr(Val(filesizeT) / 1048576)
                Dim RTF1 As New RichTextBox : RTF1.Text = filesizeT : RTF1.SelectionStart = RTF1.TextLength : RTF1.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) : RTF1.SelectionStart += 3 : RTF1.SelectionLength = RTF1.TextLength : RTF1.SelectedText = "" : filesizeTT = RTF1.Text + " MB" : RTF1.Dispose()
            End If
            ' Rows built here match the add button's layout, so OK can read the path from column 3
            ' whichever way a row was added.
            Dim subItems As String() = New String() {My.Computer.FileSystem.GetFileInfo(SaveDir).Extension, filesizeTT, SaveDir}
            Me.ListView1.Items.Add(My.Computer.FileSystem.GetName(SaveDir)).SubItems.AddRange(subItems)
        Next
    End Sub

    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub

    Private Sub Fbutton1_Load(sender As System.Object, e As System.EventArgs) Handles Fbutton1.Load

    End Sub
End Class
