''' <summary>
''' Searches every ready drive, one chosen drive or a chosen folder by starting CLZA2.exe hidden
''' from the application directory, then lets the user preview, copy, locate or pass on the files
''' found. The search button builds the arguments of the shared Process f and starts it, and Timer1
''' polls f.HasExited. Once the process has exited, the tick reads CLZA2.PXD one path per line into
''' ListView1, keeping the full path in sub-item 4, and every later action reads that sub-item back.
''' Previews go through the Flash control in Panel1, the window is resized through its own edge bars
''' and corner grips, and closing the form stops the timer and kills the process.
''' </summary>
Public Class DriveSearchForm

    Public DriveIndex As Integer = 0
    Dim o As New ListBox
    ''' <summary>
    ''' One Process object is reused for every search: Fbutton1_ClickZ kills any run still going,
    ''' rewrites StartInfo and starts it again, and Timer1_Tick waits for HasExited before reading
    ''' results.
    ''' </summary>
    Private f As New Process
    Private r As Integer = 0
    ''' <summary>
    ''' Reader over CLZA2.PXD, opened in Timer1_Tick only after the search process has exited.
    ''' </summary>
    Private rt As System.IO.StreamReader
    Private wasMinimized As Boolean = False
    Private menup As Boolean = False
    Private cup As Point
    Private sup As Point

    Public Sub New()
        InitializeComponent()
        ' These three handlers are attached here because their Subs carry no Handles clause; the
        ' right, bottom and bottom-right handlers are wired through Handles instead.
        AddHandler TopResizeBar.MouseMove, AddressOf TopResizeBar_MouseMove
        AddHandler LeftResizeBar.MouseMove, AddressOf LeftResizeBar_MouseMove
        AddHandler BottomLeftGrip.MouseMove, AddressOf BottomLeftGrip_MouseMove
    End Sub

    Private Sub DriveSearchForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops polling and ends any search still running; Kill throws when the process was never
        ' started or has already exited, and that exception is swallowed.
        Try
            Timer1.Enabled = False
            f.Kill()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DriveSearchForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing does the same work before FormClosed runs, so by then the process is already
        ' gone and the second Kill fails quietly.
        Try
            Timer1.Enabled = False
            f.Kill()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DriveSearchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = Form1.Icon
        ListView1.ContextMenu = ContextMenu1
        ListView1.ContextMenu = ContextMenu1
        ' A drive whose VolumeLabel can't be read throws and is still listed as 'Not Ready.', so
        ' the list keeps one entry per drive in Drives order. An empty label is shown as Local
        ' Disk, and a labelled drive gives an entry such as "Data (D:\)".
        For Each d In My.Computer.FileSystem.Drives
            Try

                If d.VolumeLabel = "" Then
                    ComboBox1.Items.Add("Local Disk" & " (" & d.Name & ")")
                Else
                    ComboBox1.Items.Add((d.VolumeLabel & " (" & d.Name & ")"))
                End If

            Catch ex As Exception
                ComboBox1.Items.Add("'Not Ready.'" & " (" & d.Name & ")")
            End Try
        Next
        ComboBox1.Text = "All drives"
    End Sub

    Private Sub MenuItem1_Click() Handles MenuItem1.Click
        ' The check counts the selection, but the file that is previewed is the FocusedItem's path
        ' in sub-item 4.
        If ListView1.SelectedIndices.Count <> 0 Then

            Panel1.Visible = True
            AxShockwaveFlash1.Size = New Size(366, 294)
            ' .flv and .f4v files are not loaded directly. hih.swf is loaded as the player, only
            ' when it isn't already the current movie, and the file is handed to it through
            ' FlashVars, with the player menu and MenuItem14 switched off.
            If My.Computer.FileSystem.GetFileInfo(ListView1.FocusedItem.SubItems(4).Text).Extension = ".flv" Or My.Computer.FileSystem.GetFileInfo(ListView1.FocusedItem.SubItems(4).Text).Extension = ".f4v" Then
                AxShockwaveFlash1.AllowFullScreen = "false"
                If AxShockwaveFlash1.Movie <> My.Application.Info.DirectoryPath & "\hih.swf" Then
                    AxShockwaveFlash1.BackgroundColor = 0
                    AxShockwaveFlash1.Movie = My.Application.Info.DirectoryPath & "\hih.swf"
                End If
                MenuItem14.Enabled = False
                If AxShockwaveFlash1.Menu = True Then
                    AxShockwaveFlash1.Menu = False
                End If
                Dim FilePath As String = ListView1.FocusedItem.SubItems(4).Text
                FilePath = "file:///" & FilePath.Replace("\", "/")
                FilePath = FilePath.Replace("%", "%25").Replace("+", "%2B").Replace("&", "%26").Replace("=", "%3D")
                AxShockwaveFlash1.FlashVars = "vp=" & FilePath & "&s=0&p=-2&sm=1&v=1"
            Else
                ' Any other extension, such as .swf, is assigned straight to Movie, with BGColor
                ' reset to -1.
                AxShockwaveFlash1.Movie = "X"
                AxShockwaveFlash1.Movie = ListView1.FocusedItem.SubItems(4).Text
                AxShockwaveFlash1.BGColor = -1
            End If
            ' Errors from Play are ignored and the panel stays visible.
            Try
                AxShockwaveFlash1.Play()

            Catch ex As Exception

            End Try
        Else
            MsgBox("No file(s) is selected.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
    End Sub

    Private Sub MenuItem3_Click() Handles MenuItem3.Click
        If ListView1.SelectedIndices.Count <> 0 Then

            ' Each selected row's directory is passed to OpenFolder separately, so two results in
            ' one folder pass that folder twice.
            For Each b In ListView1.SelectedIndices
                OpenFolder(My.Computer.FileSystem.GetFileInfo(ListView1.Items.Item(b).SubItems(4).Text).Directory.FullName)
            Next
        Else
            MsgBox("No file(s) is selected.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
    End Sub

    Private Sub ListBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub MenuItem6_Click() Handles MenuItem6.Click
        If ListView1.SelectedIndices.Count <> 0 Then
            Dim fbd As New FolderBrowserDialog
            fbd.ShowNewFolderButton = True
            Dim number As Integer = 0
            If fbd.ShowDialog = DialogResult.OK Then

                Dim aux$
                ' Each selected file is copied into the chosen folder under its own file name, and
                ' number counts the copies; it is shown after each copy and again as the final
                ' total.
                For Each b In ListView1.SelectedIndices
                    aux = ListView1.Items.Item(b).subitems(4).text
                    ' Example: with C:\v\a.swf selected and D:\out chosen, the target is
                    ' D:\out\a.swf.
                    FileCopy(aux, fbd.SelectedPath & "\" & My.Computer.FileSystem.GetName(aux))
                    number += 1
                    MsgBox(number, , "Flash Manager")
                Next
                MsgBox(number.ToString & (" File(s) is copied."), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
            End If

        Else
            MsgBox("No file(s) is selected.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
    End Sub

    Private Sub MenuItem7_Click() Handles MenuItem7.Click
        If ListView1.SelectedIndices.Count <> 0 Then
            ' Any open ATAP instance is closed before SourceMode is set and ATAP is shown again.
            ATAP.Close()
            ' SourceMode is 2 when this form instance is a TIFS and 1 otherwise.
            ATAP.SourceMode = If(TypeOf Me Is TIFS, 2, 1)
            ATAP.Show()
        Else
            MsgBox("No file(s) is selected.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")
        End If
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListView1.Sorting = SortOrder.Descending
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The preview follows the selection only while the preview panel is open and exactly one
        ' row is selected; a multi-selection leaves the current preview as it is.
        If ListView1.SelectedIndices.Count = 1 AndAlso Panel1.Visible = True Then


            ' Uses the same extension routing and path escaping as MenuItem1_Click, so the two
            ' copies must agree for the menu and the selection to preview a file the same way.
            If My.Computer.FileSystem.GetFileInfo(ListView1.FocusedItem.SubItems(4).Text).Extension = ".flv" Or My.Computer.FileSystem.GetFileInfo(ListView1.FocusedItem.SubItems(4).Text).Extension = ".f4v" Then
                AxShockwaveFlash1.AllowFullScreen = "false"
                If AxShockwaveFlash1.Movie <> My.Application.Info.DirectoryPath & "\hih.swf" Then
                    AxShockwaveFlash1.BackgroundColor = 0
                    AxShockwaveFlash1.Movie = My.Application.Info.DirectoryPath & "\hih.swf"
                End If
                MenuItem14.Enabled = False
                If AxShockwaveFlash1.Menu = True Then
                    AxShockwaveFlash1.Menu = False
                End If
                Dim FilePath As String = ListView1.FocusedItem.SubItems(4).Text
                FilePath = "file:///" & FilePath.Replace("\", "/")
                FilePath = FilePath.Replace("%", "%25").Replace("+", "%2B").Replace("&", "%26").Replace("=", "%3D")
                AxShockwaveFlash1.FlashVars = "vp=" & FilePath & "&s=0&p=-2&sm=1&v=1"
            Else
                AxShockwaveFlash1.Movie = "X"
                ' Unlike MenuItem1_Click, this branch also resets scale and alignment to 0 and
                ' turns the player menu back on, undoing what the video branch switched off.
                AxShockwaveFlash1.ScaleMode = 0
                AxShockwaveFlash1.AlignMode = 0
                AxShockwaveFlash1.Movie = ListView1.FocusedItem.SubItems(4).Text
                AxShockwaveFlash1.BGColor = -1
                AxShockwaveFlash1.Menu = True
            End If
            Try
                AxShockwaveFlash1.Play()

            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub AxShockwaveFlash1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxShockwaveFlash1.Enter

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Called on every Timer1 tick while a search runs. Nothing happens until the process has
        ' exited, and the timer is switched off first so the results are loaded once per search.
        Select Case f.HasExited
            Case True
                Timer1.Enabled = False
                rt = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\CLZA2.PXD")
                Dim d As String
                Do
                    Dim Line As String = rt.ReadLine
                    ' The loop ends at the first empty line or at end of file, because ReadLine
                    ' then returns Nothing, which VB compares equal to "".
                    If Line = "" Then GoTo 101
                    d = Line
                    Dim NFL As Long
                    NFL = FileLen(d)
                    Dim aux$ = NFL.ToString
                    Dim siz$ = ""
                    ' Sizes under 1024 are shown in bytes. KB and MB values are cut, not rounded,
                    ' to two decimals by deleting everything from the third character after the
                    ' decimal separator onward. For example, 2,500,000 bytes / 1048576 = 2.3841…
                    ' becomes "2.38 MB". Files of 1073741824 bytes or more are shown in MB too.
                    If NFL < 1024 Then
                        siz = NFL.ToString & " " & "Bytes"
                    ElseIf NFL >= 1024 And NFL < 1048576 Then

                        ' The quotient is assigned back to the String aux, so it is formatted with
                        ' the current culture's decimal separator, which is why that separator is
                        ' searched for below.
                        aux = Val(aux) / 1024
                        ' A throwaway RichTextBox does the cutting through its selection: Find
                        ' places the selection at the separator, the selection is moved past the
                        ' digits to keep, and replacing it with nothing drops the tail. The box is
                        ' disposed right after.
                        Dim zuu As New RichTextBox
                        zuu.Text = aux
                        zuu.SelectionStart = zuu.TextLength
                        zuu.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        zuu.SelectionStart = zuu.SelectionStart + 3
                        zuu.SelectionLength = zuu.TextLength
                        zuu.SelectedText = ""
                        siz = zuu.Text & " " & "KB"
                        zuu.Dispose()
                    ElseIf NFL >= 1048576 Then
                        aux = Val(aux) / 1048576
                        Dim zuu As New RichTextBox
                        zuu.Text = aux
                        zuu.SelectionStart = zuu.TextLength
                        zuu.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        zuu.SelectionStart = zuu.SelectionStart + 3
                        zuu.SelectionLength = zuu.TextLength
                        zuu.SelectedText = ""
                        siz = zuu.Text & " " & "MB"
                        zuu.Dispose()
                    End If

                    ' The row text is the file name, and these four values become sub-items 1 to
                    ' 4: extension, size text, creation time and full path.
                    Dim ZA As String() = {My.Computer.FileSystem.GetFileInfo(d).Extension, siz, My.Computer.FileSystem.GetFileInfo(d).CreationTime, d}

                    ListView1.Items.Add(My.Computer.FileSystem.GetName(d)).SubItems.AddRange(ZA)

                Loop
101:
                ' Both result files are deleted once they have been read, and any failure to
                ' delete is swallowed.
                Try
                    Kill(My.Application.Info.DirectoryPath & "\CLZA2.PXD")
                Catch ex As Exception
                End Try
                Try
                    Kill(My.Application.Info.DirectoryPath & "\CLZA.PXD")
                Catch ex As Exception
                End Try
                rt.Close()
                ' Fbutton3 and Label9 were disabled and shown when the search started, and they
                ' are restored only after the results are loaded.
                Fbutton3.Enabled = True
                Label9.Visible = False
                Try
                    Kill(My.Application.Info.DirectoryPath & "\CLZA2.PXD")
                Catch ex As Exception
                End Try
                MsgBox("Search Completed.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Flash Manager")

            Case False
        End Select

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Drive mode enables the drive list, and folder mode enables the path box and its browse
        ' button instead.
        If RadioButton1.Checked = True Then
            ComboBox1.Enabled = True
            TextBox1.Enabled = False
            Fbutton2.Enabled = False
        Else
            ComboBox1.Enabled = False
            TextBox1.Enabled = True
            Fbutton2.Enabled = True
        End If
    End Sub


    Private Const CS_DROPSHADOW As Int32 = &H20000

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Adds a drop shadow to the window class. CreateParams is read when the window handle
            ' is created, so the style applies from then on.
            Dim aux As CreateParams = MyBase.CreateParams
            aux.ClassStyle = aux.ClassStyle Or CS_DROPSHADOW
            Return aux
        End Get
    End Property

    Private Sub BottomRightGrip_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomRightGrip.MouseMove
        ' MousePosition is in screen coordinates, so subtracting the form's Left and Top gives the
        ' new size. Example: a form at (100, 50) with the mouse at (700, 450) becomes 600 by 400.
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Me.Size = New Size((MousePosition.X - Me.Left), (MousePosition.Y - Me.Top))
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' wasMinimized records that the form was minimized. On the next return to Normal, the title
    ''' box's PreviousWindowMode is written back to its WindowMode.
    ''' </summary>
    Private Sub DriveSearchForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If

        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If
    End Sub

    ''' <summary>
    ''' One switch for all four edge bars and both corner grips, so resizing is offered on every
    ''' edge or on none.
    ''' </summary>
    Public Sub SetBorderVisibility(ByVal V As Boolean)
        TopResizeBar.Visible = V
        RightResizeBar.Visible = V
        BottomResizeBar.Visible = V
        LeftResizeBar.Visible = V
        BottomRightGrip.Visible = V
        BottomLeftGrip.Visible = V
    End Sub

    Private Sub RightResizeBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightResizeBar.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ' Only the width follows the mouse, and the left edge stays put.
            Me.Width = (MousePosition.X - Me.Left)
            Me.Refresh()
        End If
    End Sub

    Private Sub BottomResizeBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomResizeBar.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ' Only the height follows the mouse, and the top edge stays put.
            Me.Height = (MousePosition.Y - Me.Top)
            Me.Refresh()
        End If
    End Sub

    Private Sub TopResizeBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ' The top edge follows the mouse while the bottom edge stays where it is.
            Me.SetBounds(Me.Left, MousePosition.Y, Me.Width, (Me.Bottom - MousePosition.Y))
            Me.Refresh()
        End If
    End Sub

    Private Sub LeftResizeBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ' The left edge follows the mouse while the right edge stays where it is.
            Me.SetBounds(MousePosition.X, Me.Top, (Me.Right - MousePosition.X), Me.Height)
            Me.Refresh()
        End If
    End Sub

    Private Sub BottomLeftGrip_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ' The bottom-left corner follows the mouse while the top-right corner stays.
            Me.SetBounds(MousePosition.X, Me.Top, (Me.Right - MousePosition.X), (MousePosition.Y - Me.Top))
            Me.Refresh()
        End If
    End Sub

    Private Sub LeftResizeBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftResizeBar.MouseUp
        ' menup is cleared when the mouse is released over any edge bar or grip.
        menup = False
    End Sub

    Private Sub TopResizeBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TopResizeBar.MouseUp
        menup = False
    End Sub

    Private Sub RightResizeBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightResizeBar.MouseUp
        menup = False
    End Sub

    Private Sub BottomResizeBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomResizeBar.MouseUp
        menup = False
    End Sub

    Private Sub DriveSearchForm_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        ' Only this exact grey hides the resize bars and grips; any other back colour shows them.
        If Me.BackColor = Color.FromArgb(224, 224, 224) Then
            SetBorderVisibility(False)
        Else
            SetBorderVisibility(True)
        End If
    End Sub

    Private Sub ListView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs) Handles ListView1.ColumnWidthChanged

    End Sub

    ''' <summary>
    ''' Pen for the separator line drawn at each header's right edge, from y 1 down to colH.
    ''' </summary>
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
    Const colH As Integer = 22
    Private Sub ListView1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader
        ' Each header starts at the sum of the widths of the columns before it, and its text
        ' offset grows by two pixels per column (2, then +3, +5, +7, +9). The image is drawn 5
        ' pixels wider than the header and 24 high. Only columns 0 to 4 are drawn. Example: widths
        ' 100 and 60 put column 2's image at x 160 and its text at x 165.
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
            Case 4

                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 9 + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width + e.Header.Width - 1, colH))
        End Select
    End Sub

    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged
        ' Column 4 absorbs the change so that all five widths add up to the ListView width less 4.
        ' Example: widths 100, 60, 80, 120 and 200 (sum 560) with a width of 600 add 36 to column
        ' 4, making it 236 and the sum 596.
        ListView1.Columns(4).Width += ListView1.Width - ((ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width + ListView1.Columns(4).Width) + 4)
    End Sub

    Private Sub ListView1_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Rows and sub-items use the default rendering; only the headers are drawn by hand.
        e.DrawDefault = True
    End Sub

    Private Sub BottomLeftGrip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomLeftGrip.MouseUp
        menup = False
    End Sub

    Private Sub BottomRightGrip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomRightGrip.MouseUp
        menup = False
    End Sub

    Private Sub Fbutton1_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        ' In drive mode the combo box text must match one of its entries exactly; otherwise an
        ' error is shown and no search starts.
        If RadioButton1.Checked Then
            For Each lb As Object In ComboBox1.Items
                If Not ComboBox1.Items.Contains(ComboBox1.Text) Then
                    MsgBox("Invalid Entry! : Select Drive.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Next
        End If

        ' Any selection other than index 0 sorts the results ascending, while index 0 keeps the
        ' order in which they were read.
        If ComboBox1.SelectedIndex <> 0 Then
            ListView1.Sorting = SortOrder.Ascending
        Else
            ListView1.Sorting = SortOrder.None
        End If

        Fbutton3.Enabled = False
        ' A search still running is ended before the process is reused. Kill throws if none was
        ' started or it has already exited, and that is ignored.
        Try
            f.Kill()
        Catch ex As Exception

        End Try
        Panel3.Visible = False
        Fbutton3.Visible = True
        AxShockwaveFlash1.CtlScale = "ShowAll"
        AxShockwaveFlash1.Movie = "d"
        Label9.Visible = True
        Label9.BringToFront()
        ' Earlier results are cleared and the arguments reset before the new ones are built.
        ListView1.Items.Clear()
        o.Items.Clear()
        f.StartInfo.Arguments = ""
        f.StartInfo.CreateNoWindow = True
        f.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        f.StartInfo.FileName = My.Application.Info.DirectoryPath & "\CLZA2.exe"
        If RadioButton1.Checked Then
            ' Index 0 searches every drive that is ready; their roots are joined with | and a
            ' trailing |, for example C:\|D:\|.
            If ComboBox1.SelectedIndex = 0 Then
                For Each dd In My.Computer.FileSystem.Drives
                    If dd.IsReady Then
                        f.StartInfo.Arguments &= dd.Name & "|"
                    End If

                Next
                f.Start()

                Timer1.Enabled = True
            Else
                ' The root is cut from the entry's trailing "(X:\)". For "Data (D:\)" the last
                ' four characters are D:\) and the first three of those give D:\.
                Dim zz As String = ComboBox1.SelectedItem.ToString.Substring(ComboBox1.SelectedItem.ToString.Length - 4, 3)
                ' The drive is looked up by SelectedIndex - 1, which relies on the list holding
                ' one entry per drive in Drives order after entry 0.
                If My.Computer.FileSystem.Drives(ComboBox1.SelectedIndex - 1).IsReady Then
                    f.StartInfo.Arguments = zz
                    f.Start()
                    Timer1.Enabled = True
                Else
                    MsgBox(ComboBox1.Items(ComboBox1.SelectedIndex).ToString & " Device is not ready, so we couldn't get data from it.", MsgBoxStyle.Information, "Flash Manager")
                    ' A drive that is not ready starts nothing, and the jump re-enables Fbutton3
                    ' and hides Label9, both set above.
                    GoTo 1
                End If
            End If

        Else
            ' In folder mode, the folder path is passed in quotes, so a path with spaces stays one
            ' argument.
            f.StartInfo.Arguments = Chr(34) & TextBox1.Text & Chr(34)
            f.Start()
            Timer1.Enabled = True
        End If
        Exit Sub
1:
        Fbutton3.Enabled = True
        Label9.Visible = False
    End Sub

    Private Sub Fbutton2_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        Dim fbd As New FolderBrowserDialog
        ' An existing path in the text box preselects the dialog; a value the dialog rejects is
        ' ignored and the dialog opens at its default.
        If TextBox1.Text <> "" Then

            Try
                fbd.SelectedPath = (TextBox1.Text)
            Catch ex As Exception

            End Try

        End If
        fbd.ShowNewFolderButton = True
        If fbd.ShowDialog() = DialogResult.OK Then TextBox1.Text = fbd.SelectedPath
    End Sub

    Private Sub Fbutton2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton2.Load

    End Sub

    Private Sub ComboBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox1.DrawItem
        Select Case e.State Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Windows sets these two flags here; Mono leaves them out
            ' Selected entries get the x2 background with white text, and unselected ones get
            ' bacl51 with dark red text. A state carrying any other flag, such as Focus, matches
            ' neither case and draws nothing. Rows are placed at 15 × Index from the top rather
            ' than at e.Bounds, so item 3 is drawn at y 45.
            Case Windows.Forms.DrawItemState.NoAccelerator Or Windows.Forms.DrawItemState.NoFocusRect Or Windows.Forms.DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))
                e.Graphics.DrawString(ComboBox1.Items(e.Index), Font, Brushes.White, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))
            Case Windows.Forms.DrawItemState.NoAccelerator Or Windows.Forms.DrawItemState.NoFocusRect
                e.Graphics.DrawImage(My.Resources.bacl51, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))
                e.Graphics.DrawString(ComboBox1.Items(e.Index), Font, Brushes.DarkRed, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))


        End Select

    End Sub

    Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        ' Panel3 and Fbutton3 toggle as a pair: starting a search hides the panel and shows this
        ' button, and this button shows the panel again and hides itself.
        Panel3.Visible = True
        Fbutton3.Visible = False
    End Sub

    Private Sub Fbutton4_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton4.ClickZ
        ' The toolbar buttons reuse the menu handlers, so both share the same selection check and
        ' messages.
        MenuItem1_Click()
    End Sub
    Private Sub Fbutton5_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton5.ClickZ
        MenuItem6_Click()
    End Sub
    Private Sub Fbutton6_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton6.ClickZ
        MenuItem7_Click()
    End Sub
    Private Sub Fbutton8_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton8.ClickZ
        ' Stops the search and closes the form. FormClosing then repeats the kill, and that second
        ' failure is swallowed there.
        Try
            f.Kill()

        Catch ex As Exception

        End Try
        Timer1.Enabled = False
        Me.Close()
    End Sub

    Private Sub Fbutton8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton8.Load

    End Sub

    Private Sub Fbutton7_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton7.ClickZ
        MenuItem3_Click()
    End Sub

    Private Sub LinkLabel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel2.Click
        MsgBox("Use this tool to search the drives of the computer for flash files (*.swf , *.flv , *.f4v).", MsgBoxStyle.Information, "Flash Manager")
    End Sub

    Private Sub Fbutton9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Fbutton9_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Fbutton9_ClickZ1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton9.ClickZ
        ' Hides the preview panel. MenuItem1_Click makes it visible again, and selection changes
        ' update the preview only while it is visible.
        Panel1.Visible = False
        AxShockwaveFlash1.Movie = "\\/xfdf"

    End Sub

    Private Sub Fbutton9_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton9.Load

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub Fbutton1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub
End Class
