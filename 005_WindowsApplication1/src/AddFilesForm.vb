''' <summary>
''' A dialog that edits the file list belonging to the item selected in SFE.ListView1. On load it
''' reads the file paths held by the SFE control named by that item's Tag and shows each one as a
''' row with its name, extension, size text and full path. The user can add files through an open
''' dialog or remove the selected rows. On confirm, the full paths are written back into that same
''' SFE control, replacing its items. The form also draws its own column headers and tracks minimize
''' and restore for its title control.
''' </summary>
Public NotInheritable Class AddFilesForm
    Dim p As Integer = 0
    Private Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' Set when the form is minimized, so the next resize back to Normal can restore the title
    ''' control's earlier window mode.
    ''' </summary>
    Private wasMinimized As Boolean = False
    Private menup As Boolean = False

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            'https://www.freevbcode.com/ShowCode.Asp?ID=424
            'https://www.codeproject.com/KB/shell/borderlessform.aspx?msg=1478185#xx1478185xx
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR adds the drop shadow bit to the window class style and keeps every style bit
            ' already set.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' A restore from Minimized raises Resize with Normal. Only that path copies PreviousWindowMode
    ''' back, and it clears the flag so later resizes leave the mode alone.
    ''' </summary>
    Private Sub AddFilesForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If
        If wasMinimized = True Then
            If Me.WindowState = Windows.Forms.FormWindowState.Normal Then
                wasMinimized = False
                TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
            End If
        End If
    End Sub

    'custom draw

    Const colH = 22
    Private k2 As New Pen(Color.FromArgb(150, 50, 50))
    ''' <summary>
    ''' Each header is drawn at an x offset equal to the sum of the widths of the columns before it.
    ''' For widths 100 and 60, column 2 starts at 160 and its separator line sits at 160 + width -
    ''' 1, from y 1 to colH. The image is drawn 5 px wider than the header and 24 px tall. Only
    ''' indexes 0 to 3 are drawn.
    ''' </summary>
    Private Sub ListView1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader

        Select Case e.ColumnIndex

            Case 0  '====== Column 1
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

            Case 3 '============== Last column
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 7 + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, colH))

        End Select

    End Sub
    ''' <summary>
    ''' Widens the last column so that all four widths add up to the list width minus 4. For a 500
    ''' px list with columns 150, 80, 100 and 120 (total 450), column 3 grows by 46 to 166. A
    ''' smaller list shrinks it by the same rule.
    ''' </summary>
    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.SizeChanged

        With ListView1.Columns(3)
            .Width += (ListView1.Width - (ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width) - 4)
        End With

    End Sub

    ''' <summary>
    ''' Owner drawing is on for the headers, so rows and subitems fall back to default drawing.
    ''' </summary>
    Private Sub ListView1_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        e.DrawDefault = True
    End Sub

    ''' <summary>
    ''' SelectedItems(0) requires at least one selected item in SFE.ListView1, or indexing throws.
    ''' The Tag of that item picks the SFE control whose items are read as file paths.
    ''' </summary>
    Private Sub AddFilesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False
        Label2.Text = " " & SFE.ListView1.SelectedItems(0).Text & "  :"

        Dim x As Object
        For Each x In SFE.Controls.Item(SFE.ListView1.SelectedItems(0).Tag).items
            Dim sFile As String = ""
            sFile = x
            Dim info As Long, si As String, s As String = ""
            ' Sizes of 1024^2 bytes or more, also those past 1024^3, are shown in MB.
            info = FileLen(sFile)
            si = info.ToString
            ' Below 1024 bytes the raw count is shown, from 1024 up to just under 1024^2 it is
            ' shown in KB, and from there up it is shown in MB.
            If info < 1024 Then
                s = info.ToString & " Bytes"
            ElseIf info >= 1024 And info < 1024 ^ 2 Then
                ' Val turns the text back into a number, and the Double quotient is stored back as
                ' text in si.
                si = Val(si) / 1024
                Dim tpp As New RichTextBox
                tpp.Text = si
                ' Cuts the text two digits after the decimal separator, which truncates rather
                ' than rounds. For example, 2000 bytes gives 1.953125 and shows "1.95 KB". A whole
                ' number has no separator and is kept whole.
                tpp.SelectionStart = tpp.TextLength
                ' Find selects the first separator and moves SelectionStart onto it, so the +3
                ' that follows lands two digits past the separator.
                tpp.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                tpp.SelectionStart += 3
                tpp.SelectionLength = tpp.TextLength
                tpp.SelectedText = ""
                s = tpp.Text & " KB"
                tpp.Dispose()
            ElseIf info >= 1024 ^ 2 Then
                si = Val(si) / 1024 ^ 2
                Dim tpp As New RichTextBox
                tpp.Text = si
                tpp.SelectionStart = tpp.TextLength
                tpp.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                tpp.SelectionStart += 3
                tpp.SelectionLength = tpp.TextLength
                tpp.SelectedText = ""
                s = tpp.Text & " MB"
                tpp.Dispose()
            End If
            ' The row's text is the file name, and subitems 1 to 3 hold the extension, the size
            ' text and the full path. Fbutton3 reads the path back from SubItems(3).
            Dim itm() As String = {My.Computer.FileSystem.GetFileInfo(sFile).Extension, s, sFile}
            ListView1.Items.Add(My.Computer.FileSystem.GetName(sFile)).SubItems.AddRange(itm)
        Next
    End Sub
    ''' <summary>
    ''' Every picked file is formatted with the same size rules as the load loop and appended to the
    ''' list. No check is made for paths already listed.
    ''' </summary>
    Private Sub Fbutton1_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Any file (*.*) | *.*"
        ofd.Multiselect = True
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim s As String
            For Each s1 As String In ofd.FileNames
                s = s1
                Dim info As Long
                Dim si As String
                Dim s2 As String = ""

                info = FileLen(s)
                si = info.ToString
                If info < 1024 Then
                    s2 = info.ToString & " Bytes"
                ElseIf info >= 1024 And info < 1024 ^ 2 Then
                    si = Val(si) / 1024
                    Dim tpp As New RichTextBox
                    tpp.Text = si
                    tpp.SelectionStart = tpp.TextLength
                    tpp.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    tpp.SelectionStart += 3
                    tpp.SelectionLength = tpp.TextLength
                    tpp.SelectedText = ""
                    s2 = tpp.Text & " KB"
                    tpp.Dispose()
                ElseIf info >= 1024 ^ 2 Then
                    si = Val(si) / 1024 ^ 2
                    Dim tpp As New RichTextBox
                    tpp.Text = si
                    tpp.SelectionStart = tpp.TextLength
                    tpp.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    tpp.SelectionStart += 3
                    tpp.SelectionLength = tpp.TextLength
                    tpp.SelectedText = ""
                    s2 = tpp.Text & " MB"
                    tpp.Dispose()
                End If

                Dim itm() As String = {My.Computer.FileSystem.GetFileInfo(s).Extension, s2, s}
                ListView1.Items.Add(My.Computer.FileSystem.GetName(s)).SubItems.AddRange(itm)
            Next
        End If
    End Sub

    Private Sub Fbutton2_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        ' The Yes/No confirmation is asked before checking whether anything is selected.
        If MsgBox("Do you want to remove the selected item(s) from the list ?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, MsgBoxStyle), "Flash Manager") = MsgBoxResult.Yes Then
            If ListView1.SelectedIndices.Count = 0 Then
                MsgBox("No file(s) is selected.", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Information, MsgBoxStyle), "Flash Manager")
            Else
                Dim i As Integer
                ' Indexes are walked from last to first, and each one found among the selected
                ' indices is removed. Going downward keeps the lower indices pointing at the same
                ' rows after each removal.
                For i = ListView1.Items.Count - 1 To 0 Step -1
                    For Each li As Object In ListView1.SelectedIndices()
                        If li = i Then
                            ListView1.Items.RemoveAt(li)
                        End If
                    Next
                Next

            End If
        End If
    End Sub
    ''' <summary>
    ''' DialogResult is set to OK before the write-back. For each selected SFE item whose second
    ''' subitem reads ".swf" in any letter case, its tagged control is cleared and refilled with the
    ''' full path of every row here, in list order.
    ''' </summary>
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim it, it1 As ListViewItem
        For Each it In SFE.ListView1.SelectedItems
            If it.SubItems(1).Text.ToLower = ".swf" Then
                SFE.Controls.Item(it.Tag).items.clear()
                For Each it1 In ListView1.Items
                    SFE.Controls.Item(it.Tag).items.add(it1.SubItems(3).Text)
                Next
            End If
        Next

        Me.Close()
    End Sub
    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub
    ''' <summary>
    ''' Closes without writing anything back to SFE.
    ''' </summary>
    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    Private Sub Cancel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Load

    End Sub

End Class
