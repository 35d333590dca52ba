''' <summary>
''' Keeps a list of Flash files that the user adds and removes, and packs each one into an .exe by
''' running PGE.exe as a hidden process for one file at a time. Each list item's Tag holds the name
''' of a hidden ListBox in Controls. That ListBox's items are the files attached to the item, and
''' its Tag is written to SetSFE.txt before the helper starts. Fbutton5 copies the helper files,
''' sets isIdle and enables Timer1. Timer1 then starts one process per item, and Timer2 polls that
''' process and passes control back through isIdle until the index l passes the last item. The rest
''' of the class resizes the window by dragging the border strips and grips, and draws the list's
''' column headers.
''' </summary>
Public Class SFE
    ''' <summary>
    ''' Numeric suffix for the next hidden ListBox name. It starts at 1 and is only ever increased,
    ''' in Fbutton1_ClickZ.
    ''' </summary>
    Public ListNumber As Integer = 1
    ''' <summary>
    ''' Set from the folder dialog in Fbutton5_ClickZ. Timer1 uses it both for the check that the
    ''' output already exists and as the last packaging argument.
    ''' </summary>
    Dim outputFolder As String = ""
    Dim l As Integer = 0
    ''' <summary>
    ''' The helper process currently running. Timer1 replaces it with a new Process for each item,
    ''' so the instance created here is never started.
    ''' </summary>
    Private F As New Process
    Dim isIdle As Boolean = False
    ''' <summary>
    ''' Window class style bit that CreateParams ORs in so the form is drawn with a drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' Set when the form is minimized and cleared in SFE_Resize once the form is back to Normal.
    ''' </summary>
    Private wasMinimized As Boolean = False
    Private menup As Boolean = False
    Private cup As Point
    Private sup As Point
    ''' <summary>
    ''' Stops a running helper when the form closes. If no process was ever started or it has
    ''' already exited, Kill throws and the error is ignored.
    ''' </summary>
    Private Sub SFE_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            F.Kill()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SFE_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

    End Sub
    ''' <summary>
    ''' Takes the icon from the default instance of Form1.
    ''' </summary>
    Private Sub SFE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = Form1.Icon
    End Sub
    ''' <summary>
    ''' Runs the queue one file at a time. isIdle is true only when no helper is running, and it is
    ''' cleared first so later ticks do nothing until Timer2 sees the helper exit or an item is
    ''' skipped. l is the index of the next item to start.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If isIdle = True Then
                isIdle = False
                If l <= ListView1.Items.Count - 1 Then

                    ' Builds the expected output path: the source file's name from column 4 with
                    ' its extension text removed, plus ".exe". For example, "C:\a\movie.swf" gives
                    ' "movie", so the check is for outputFolder\movie.exe.
                    If My.Computer.FileSystem.FileExists(outputFolder & "\" & My.Computer.FileSystem.GetName(ListView1.Items.Item(l).SubItems.Item(4).Text).Replace(My.Computer.FileSystem.GetFileInfo(ListView1.Items.Item(l).SubItems.Item(4).Text).Extension, "") & ".exe") = False Then
                        ' Column 3 is the status column and column 4 holds the full source path,
                        ' in the order Fbutton1_ClickZ adds them.
                        ListView1.Items.Item(l).SubItems.Item(3).Text = "Packaging..."
                        F = New Process
                        F.StartInfo.CreateNoWindow = True
                        F.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        F.StartInfo.FileName = My.Application.Info.DirectoryPath & "\PGE.exe"
                        Dim name As String = ListView1.Items.Item(l).Text
                        ' Drops the last four characters, which is the length of ".swf", ".flv"
                        ' and ".f4v", so "clip.flv" becomes "clip.exe".
                        name = name.Substring(0, name.Length - 4) & ".exe"
                        ' Arguments are joined with "|" in this order: output name, source path,
                        ' each attached file, then the target folder last, all in one quoted string.
                        F.StartInfo.Arguments = Chr(34) & name & "|"
                        F.StartInfo.Arguments &= ListView1.Items.Item(l).SubItems.Item(4).Text & "|"
                        ' Overwrites SetSFE.txt with the Tag of this item's hidden ListBox, so
                        ' while the helper runs the file holds only the current item's settings.
                        ' The control is reached late-bound through the name stored in the item's
                        ' Tag.
                        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\SetSFE.txt", Me.Controls.Item(ListView1.Items.Item(l).Tag).tag, False)
                        ' For example, name "a.exe", source "C:\a.swf", one attached "C:\b.png"
                        ' and folder "D:\out" give the single argument
                        ' "a.exe|C:\a.swf|C:\b.png|D:\out" in quotes.
                        For Each ss1 In Me.Controls.Item(ListView1.Items.Item(l).Tag).items
                            F.StartInfo.Arguments += ss1 + "|"
                        Next
                        F.StartInfo.Arguments &= outputFolder & Chr(34)
                        F.Start()
                        ' Advanced right after Start, so Timer2 finds the running item at l - 1.
                        l += 1
                        Timer2.Enabled = True
                    ElseIf MsgBox("Another file with the name ' " & My.Computer.FileSystem.GetName((ListView1.Items.Item(l).SubItems.Item(4).Text.Substring(0, ListView1.Items.Item(l).SubItems.Item(4).Text.Length - 4) & ".exe")) & " ' already exists, do you want to replace it with this one ?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Flash Manager") = MsgBoxResult.Yes Then
                        ListView1.Items.Item(l).SubItems.Item(3).Text = "Packaging..."
                        F = New Process
                        F.StartInfo.CreateNoWindow = True
                        F.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        F.StartInfo.FileName = My.Application.Info.DirectoryPath & "\PGE.exe"
                        Dim name As String = ListView1.Items.Item(l).Text
                        name = name.Substring(0, name.Length - 4) & ".exe"
                        F.StartInfo.Arguments = Chr(34) & name & "|"
                        F.StartInfo.Arguments &= ListView1.Items.Item(l).SubItems.Item(4).Text & "|"
                        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\SetSFE.txt", Me.Controls.Item(ListView1.Items.Item(l).Tag).tag, False)
                        For Each ss1 In Me.Controls.Item(ListView1.Items.Item(l).Tag).items
                            F.StartInfo.Arguments += ss1 + "|"
                        Next
                        F.StartInfo.Arguments &= outputFolder & Chr(34)
                        F.Start()
                        l += 1
                        Timer2.Enabled = True
                    Else
                        ' A declined item is skipped and marked "Done !". isIdle is set at once,
                        ' so the next Timer1 tick moves on without waiting for Timer2.
                        l += 1
                        ListView1.Items.Item(l - 1).SubItems.Item(3).Text = "Done !"
                        isIdle = True
                    End If

                Else
                    ' Every item has been handled: the timer stops, all five buttons are enabled
                    ' again, and the copies and text files made for the run are deleted.
                    Timer1.Enabled = False
                    Fbutton1.Enabled = True
                    Fbutton2.Enabled = True
                    Fbutton3.Enabled = True
                    Fbutton4.Enabled = True
                    Fbutton5.Enabled = True
                    ' The deletes share one outer Try, so a failure stops the rest of that block,
                    ' including the SetSFE.txt delete. The CoTS and myname files sit in their own
                    ' inner Try blocks, so a failure there does not stop the later deletes.
                    Try
                        Kill(My.Application.Info.DirectoryPath & "\FPEP\FPEE.exe")
                        Kill(My.Application.Info.DirectoryPath & "\FPEP\FPEP.exe")
                        Kill(My.Application.Info.DirectoryPath & "\FPEP\FPEE2.exe")
                        Kill(My.Application.Info.DirectoryPath & "\FPEP\FPEP2.exe")
                        Kill(My.Application.Info.DirectoryPath & "\SetSFE.txt")
                        Try
                            Kill(My.Application.Info.DirectoryPath & "\CoTS.txt")
                            Kill(My.Application.Info.DirectoryPath & "\CoTS2.txt")
                        Catch ex As Exception
                        End Try
                        Try
                            Kill(My.Application.Info.DirectoryPath & "\myname.txt")
                        Catch ex As Exception
                        End Try

                    Catch ex As Exception
                    End Try
                    ' Hides the label that Fbutton5_ClickZ shows while a run is in progress.
                    Label9.Visible = False
                    MsgBox("Packaging is completed.", MsgBoxStyle.Information, "Flash Manager")
                End If
            End If
        Catch ex As Exception
            ' Any failure in the tick is reported in a message box. This covers a helper that
            ' cannot start and a hidden ListBox that cannot be found.
            MsgBox(ex.Message)
            ' The item that failed to start is skipped, and the next tick goes on with the rest.
            l += 1
            isIdle = True
        End Try

    End Sub
    ''' <summary>
    ''' Polls the helper started by Timer1. l was already advanced after Start, so the running item
    ''' is l - 1. Setting isIdle lets the next Timer1 tick start the next item. Errors are ignored
    ''' and the timer keeps polling.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            If F.HasExited = True Then
                Timer2.Enabled = False
                isIdle = True
                ' Marks the item at l - 1 because Timer1 advanced l right after starting it.
                ListView1.Items.Item(l - 1).SubItems.Item(3).Text = "Done !"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Closes the default HELP form and shows it again, then calls its LinkLabel9 handler directly.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        HELP.Close()
        HELP.Show()
        HELP.LinkLabel9_LinkClicked()
    End Sub

    ' ADD SHADOWWW
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' The base parameters are used as they are, with only the shadow bit added to the
            ' class style. The class style takes effect when the window handle is created.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Sets the size to the cursor's screen position minus the form's top-left corner, so the
    ''' bottom-right corner follows the pointer. For example, with Left 100 and the cursor at X 700,
    ''' the width becomes 600.
    ''' </summary>
    Private Sub BottomRightGrip_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomRightGrip.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Size = New Size(MousePosition.X - Me.Left, MousePosition.Y - Me.Top)
            Me.Refresh()

        End If
    End Sub
    Private Sub SFE_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Minimizing only records the state. The title control's window mode is restored on the
        ' later return to Normal.
        If Me.WindowState = FormWindowState.Minimized Then wasMinimized = True

        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            ' Gives TitleControlBox1 back the window mode it held before the form was minimized.
            Me.TitleControlBox1.WindowMode = Me.TitleControlBox1.PreviousWindowMode
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the four border strips and both corner grips together. SFE_BackColorChanged
    ''' calls it.
    ''' </summary>
    Sub SetBordersVisible(ByVal V As Boolean)
        TopBorder.Visible = V
        RightBorder.Visible = V
        BottomBorder.Visible = V
        LeftBorder.Visible = V
        BottomRightGrip.Visible = V
        BottomLeftGrip.Visible = V
    End Sub
    Private Sub RightBorder_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightBorder.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Only the width follows the cursor X while the left button is held; the top and left
            ' edges stay where they are.
            Me.Width = MousePosition.X - Me.Left
            Me.Refresh()
        End If
    End Sub
    Private Sub BottomBorder_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomBorder.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Same as the right border, but the height follows the cursor Y.
            Me.Height = MousePosition.Y - Me.Top
            Me.Refresh()
        End If
    End Sub
    Private Sub LeftBorder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBorder.MouseUp
        ' Each border and grip MouseUp handler clears menup.
        menup = False
    End Sub
    Private Sub TopBorder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TopBorder.MouseUp
        menup = False
    End Sub
    Private Sub RightBorder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightBorder.MouseUp
        menup = False
    End Sub
    Private Sub BottomBorder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomBorder.MouseUp
        menup = False
    End Sub
    ''' <summary>
    ''' Pen for the one-pixel separator drawn at the right edge of each column header.
    ''' </summary>
    Private k As New Pen(Color.FromArgb(150, 50, 50))

    Private Sub SFE_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        ' The borders and grips are hidden when the back color is exactly 224, 224, 224 and shown
        ' for any other color.
        If Me.BackColor = Color.FromArgb(224, 224, 224) Then
            SetBordersVisible(False)
        Else
            SetBordersVisible(True)
        End If
    End Sub
    Private Sub ListView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs) Handles ListView1.ColumnWidthChanged

    End Sub
    ''' <summary>
    ''' Each header's left edge is the sum of the widths of the columns before it. For example, with
    ''' column widths 100 and 80, column 2's image starts at x 180 and its separator is at 180 +
    ''' width - 1, drawn from y 1 to 22.
    ''' </summary>
    Private Sub ListView1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader

        Select Case e.ColumnIndex
            Case 0
                ' The v51 image is drawn 5 px wider than the header and 24 px high, and the text
                ' is drawn white at y 5.
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(0, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, 2, 5)
                e.Graphics.DrawLine(k, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, 22))
            Case 1
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns.Item(0).Width, 0, e.Header.Width + 5, 24))
                ' The text's inset grows with the index: 2, 3, 5, 7 and 9 px for columns 0 to 4. A
                ' column index above 4 draws nothing.
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns.Item(0).Width + 3, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns.Item(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns.Item(0).Width + e.Header.Width - 1, 22))
            Case 2
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns.Item(0).Width + 5 + ListView1.Columns.Item(1).Width, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + e.Header.Width - 1, 22))
            Case 3
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns.Item(0).Width + 7 + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width + e.Header.Width - 1, 22))
            Case 4
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width + ListView1.Columns.Item(3).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Me.Font, Brushes.White, ListView1.Columns.Item(0).Width + 9 + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width + ListView1.Columns.Item(3).Width, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width + ListView1.Columns.Item(3).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width + ListView1.Columns.Item(3).Width + e.Header.Width - 1, 22))


        End Select

    End Sub

    Private Const colH As Integer = 22

    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged
        ' Gives the whole size change to column 4 so the columns fill the control minus 4 px. For
        ' example, a width of 600 with columns summing to 550 grows column 4 by 600 - 554 = 46.
        ListView1.Columns.Item(4).Width += ListView1.Width - (ListView1.Columns.Item(0).Width + ListView1.Columns.Item(1).Width + ListView1.Columns.Item(2).Width + ListView1.Columns.Item(3).Width + ListView1.Columns.Item(4).Width + 4)

    End Sub
    Private Sub ListView1_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Only the headers are drawn by hand; items and subitems use the default look.
        e.DrawDefault = True
    End Sub
    Private Sub BottomLeftGrip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomLeftGrip.MouseUp
        menup = False
    End Sub
    Private Sub BottomRightGrip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomRightGrip.MouseUp
        menup = False
    End Sub

    ''' <summary>
    ''' Adds one list item per chosen file, with the subitems extension, size text, "Ready" and the
    ''' full path, plus a hidden ListBox for that file.
    ''' </summary>
    Private Sub Fbutton1_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        Dim OPF As New OpenFileDialog
        OPF.Filter = "Flash Files (*.swf;*.flv;*.f4v) | *.swf;*.flv;*.f4v|ShockWave Flash file (*.swf)|*.swf|Flash Video (*.flv;*.f4v)|*.flv;*.f4v"
        OPF.Multiselect = True
        If OPF.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each a As String In OPF.FileNames
                Dim str As String = a
                ' A file of 1 GB or more gets its size in MB.
                Dim lpath As Long = FileLen(str)
                Dim strs As String = lpath.ToString
                Dim str1 As String = ""
                ' Under 1024 bytes the plain count is shown, for example "512 Bytes".
                If lpath < 1024 Then
                    str1 = lpath.ToString & " Bytes"
                ElseIf lpath >= 1024 And lpath < 1048576 Then
                    ' Keeps two digits after the decimal separator by cutting the text three
                    ' characters past it. For example, 2000 bytes gives 1.953125 and shows
                    ' "1.95 KB". A whole number has no separator and is left as it is.
                    strs = (Val(strs) / 1024)
                    Dim rt As RichTextBox = New RichTextBox
                    rt.Text = strs
                    rt.SelectionStart = rt.TextLength
                    rt.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    rt.SelectionStart += 3
                    rt.SelectionLength = rt.TextLength
                    rt.SelectedText = ""
                    str1 = rt.Text & " KB"
                    rt.Dispose()
                ElseIf lpath >= 1048576 Then
                    ' Same trimming as the KB branch. For example, 3,000,000 bytes gives 2.8610229
                    ' and shows "2.86 MB".
                    strs = (Val(strs) / 1048576)
                    Dim rt As RichTextBox = New RichTextBox
                    rt.Text = strs
                    rt.SelectionStart = rt.TextLength
                    rt.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    rt.SelectionStart += 3
                    rt.SelectionLength = rt.TextLength
                    rt.SelectedText = ""
                    str1 = rt.Text & " MB"
                    rt.Dispose()
                End If

                Dim LVI As New ListViewItem
                LVI.Text = My.Computer.FileSystem.GetName(str)
                ' These four strings become subitems 1 to 4, which are the indices that Timer1 and
                ' Fbutton3 read.
                Dim w() As String = New String() {My.Computer.FileSystem.GetFileInfo(str).Extension, str1, "Ready", str}
                LVI.SubItems.AddRange(w)
                ' Each file gets a hidden ListBox named "list" plus ListNumber, and Controls finds it
                ' later by that key. ListNumber only grows, so names stay unique after removals.
                Dim lb As New ListBox

                lb.Name = "list" & ListNumber.ToString
                lb.Height = 50
                ' Each hidden ListBox is placed 100 px further right than the one before it, at
                ' Left = 100 × ListNumber.
                lb.Left = 50 * ListNumber * 2
                ' The item stores the ListBox name, which later code uses as the key into
                ' Controls.
                LVI.Tag = lb.Name
                lb.Visible = False
                Me.Controls.Add(lb)
                ListView1.Items.Add(LVI)
                ListNumber += 1
            Next
        End If
    End Sub
    Private Sub Fbutton2_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        Dim i As Integer
        If MsgBox("Do you want to remove the selected item(s) from the list ?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Flash Manager") = MsgBoxResult.Yes Then
            ' A nonzero count is True here, so the removal runs only when something is selected.
            If ListView1.SelectedIndices.Count Then


                ' Walks from the last index to the first, so removing an item does not shift the
                ' indices that are still to be visited.
                For i = ListView1.Items.Count - 1 To 0 Step -1
                    For Each IDX As Object In ListView1.SelectedIndices
                        If IDX = i Then
                            ' Removes the hidden ListBox first, while the item's Tag can still be
                            ' read, and then removes the item.
                            Me.Controls.RemoveByKey(ListView1.Items.Item(IDX).tag)
                            ListView1.Items.RemoveAt(IDX)
                        End If

                    Next
                Next

            Else
                MsgBox("No file(s) is selected.", MsgBoxStyle.Information, "Flash Manager")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Attached files are allowed only for one selected item whose extension column reads ".swf",
    ''' ignoring case. The dialog's result is not used here.
    ''' </summary>
    Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        ' Closing the default instance first makes the later ShowDialog open a fresh form.
        AddFilesForm.Close()
        ListView1.Focus()
        If ListView1.SelectedItems.Count Then
            If ListView1.SelectedItems.Count = 1 Then
                If ListView1.SelectedItems.Item(0).SubItems.Item(1).Text.ToLower = ".swf" Then
                    AddFilesForm.Close()
                    If AddFilesForm.ShowDialog = DialogResult.OK Then

                    End If
                Else
                    MsgBox("The selected file is a flash video." & vbCrLf & "Operation was canceled." & vbCrLf & "Reason : Flash Videos don't use additional files.", MsgBoxStyle.Exclamation, "Flash Manager")
                End If
            Else
                MsgBox("Only one file can be selected at a time when assigning additional files.", MsgBoxStyle.Exclamation, "Flash Manager")
            End If
        Else
            MsgBox("No file is selected.", MsgBoxStyle.Information, "Flash Manager")
        End If
    End Sub
    Private Sub FFbutton4_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton4.ClickZ
        SelectFilesForm.Close()
        ' Closes any earlier default instance and then shows SelectFilesForm as a modal dialog;
        ' its result is not used here.
        If SelectFilesForm.ShowDialog = DialogResult.OK Then

        End If

    End Sub

    Private Sub Fbutton5_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton5.ClickZ
        ' Restarts from the first item. The buttons, this one too, stay disabled until Timer1
        ' finishes the list or the run is cancelled below.
        l = 0
        Fbutton1.Enabled = False
        Fbutton2.Enabled = False
        Fbutton3.Enabled = False
        Fbutton4.Enabled = False
        Fbutton5.Enabled = False
        ' With items in the list, the user is asked for an output folder. Cancelling the dialog or
        ' having an empty list re-enables all five buttons.
        If ListView1.Items.Count Then
            Dim FD As New FolderBrowserDialog
            FD.ShowNewFolderButton = True
            If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
                outputFolder = FD.SelectedPath
                Label9.Visible = True
                Label9.Refresh()
                Label9.Refresh()
                Label9.Refresh()
                ' Copies the four .PHXD files in FPEP to .exe names beside them. Timer1 deletes
                ' these copies once the whole list has been handled.
                FileCopy(My.Application.Info.DirectoryPath & "\FPEP\FPEE.PHXD", My.Application.Info.DirectoryPath & "\FPEP\FPEE.exe")
                FileCopy(My.Application.Info.DirectoryPath & "\FPEP\FPEP.PHXD", My.Application.Info.DirectoryPath & "\FPEP\FPEP.exe")
                FileCopy(My.Application.Info.DirectoryPath & "\FPEP\FPEE2.PHXD", My.Application.Info.DirectoryPath & "\FPEP\FPEE2.exe")
                FileCopy(My.Application.Info.DirectoryPath & "\FPEP\FPEP2.PHXD", My.Application.Info.DirectoryPath & "\FPEP\FPEP2.exe")
                ' isIdle is set before the timer starts, so the first tick starts item 0.
                isIdle = True
                Timer1.Enabled = True
            Else
                Fbutton1.Enabled = True
                Fbutton2.Enabled = True
                Fbutton3.Enabled = True
                Fbutton4.Enabled = True
                Fbutton5.Enabled = True
            End If
        Else
            Fbutton1.Enabled = True
            Fbutton2.Enabled = True
            Fbutton3.Enabled = True
            Fbutton4.Enabled = True
            Fbutton5.Enabled = True
            MsgBox("No file(s) is added.", MsgBoxStyle.Information, "Flash Manager")
        End If

    End Sub

    Private Sub Fbutton4_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel2.Click
        ' Only shows an information message.
        MsgBox("Use this tool to pack a flash file(*.swf , *.flv , *.f4v) into an excutable '.exe' file , this means that the packaged file will run without any players.", MsgBoxStyle.Information, "Flash Manager")
    End Sub

    ''' <summary>
    ''' Output settings are available only for one selected item at a time.
    ''' </summary>
    Private Sub Fbutton6_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton6.ClickZ
        OutputSettingsForm3.Close()
        ListView1.Focus()
        If ListView1.SelectedItems.Count Then
            If ListView1.SelectedItems.Count = 1 Then
                OutputSettingsForm3.Close()
                ' Passes the selected item's hidden ListBox to the dialog. Timer1 later writes
                ' that ListBox's Tag to SetSFE.txt when it packs the item.
                OutputSettingsForm3.SettingsHolder = Me.Controls.Item(ListView1.SelectedItems(0).Tag)
                If OutputSettingsForm3.ShowDialog = DialogResult.OK Then

                End If

            Else
                MsgBox("Only one file can be selected at a time when changing output settings.", MsgBoxStyle.Exclamation, "Flash Manager")
            End If
        Else
            MsgBox("No file is selected.", MsgBoxStyle.Information, "Flash Manager")
        End If
    End Sub

    Private Sub Fbutton6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton6.Load

    End Sub

    Private Sub Fbutton1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton1.Load

    End Sub

    Private Sub Fbutton5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton5.Load

    End Sub
End Class
