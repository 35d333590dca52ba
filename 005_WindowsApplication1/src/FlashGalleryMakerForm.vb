''' <summary>
''' Builds a list of flash files and turns it into one executable gallery by running an external
''' builder program over them, inside a borderless window that resizes itself through thin border
''' strips and corner grips. Adding files creates one list row per file plus a hidden ListBox, named
''' from ListNumber, whose name is stored in the row's Tag; that ListBox holds the row's additional
''' files, and removing rows and Make both find it again through the Tag. Make copies the player
''' templates to .exe files, writes TextBox1 to the settings file, starts the builder process F with
''' an argument string built from the rows, and disables the editing buttons. Timer1 then polls F
''' until it exits, turns the buttons back on and deletes the copies and the settings file. The
''' template folder, builder, settings file, save filter and the three dialogs are protected or
''' overridable members, so a derived window can point Make at other tools.
''' </summary>
Public Class FlashGalleryMakerForm
    ''' <summary>
    ''' Each added row gets a hidden ListBox named "list" plus this number, and the number then goes
    ''' up. Removing rows never lowers it, so names stay distinct for the life of the form.
    ''' </summary>
    Public ListNumber As Integer = 1
    Dim outputFolder As String = ""
    ''' <summary>
    ''' Timer2 marks row l - 1 as done, so this is read as a one-based row number.
    ''' </summary>
    Dim l As Integer = 0
    ''' <summary>
    ''' The builder process, shared by Make, both timers and FormClosing. Until Make starts it, it
    ''' is a fresh unstarted Process, so HasExited and Kill throw and the surrounding Try blocks
    ''' swallow that.
    ''' </summary>
    Dim F As New Process()
    Dim isIdle As Boolean = False
    ''' <summary>
    ''' Class style OR-ed into CreateParams so the borderless window is created with a drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' What Make builds with: the folder of the player templates, the builder program, the file
    ''' the settings go to and the kind of file made. SSM, the Screen Saver Maker, is this window
    ''' with its own.
    ''' </summary>
    Protected Templates As String = "\FPEP3\", Builder As String = "\FGE.exe", SettingsFile As String = "\SetFGM.txt", MadeFile As String = "Executable file (*.exe)|*.exe"

    ''' <summary>The dialog for the selected row's additional files.</summary>
    Protected Overridable Function AssignDialog() As Form
        ' Fbutton5 calls this more than once per click. With the form's default instance it gets
        ' the same form each time until that form is disposed.
        Return AssignFilesForm
    End Function

    ''' <summary>The dialog that adds rows from a playlist.</summary>
    Protected Overridable Function PlaylistDialog() As Form
        Return PlaylistFileSelectorForm
    End Function

    ''' <summary>The dialog for the settings kept in TextBox1.</summary>
    Protected Overridable Function SettingsDialog() As Form
        ' The settings form is handed TextBox1 so its settings end up there; Make later writes
        ' TextBox1.Text to SettingsFile before starting the builder.
        OutputSettingsForm3.SettingsHolder = TextBox1
        Return OutputSettingsForm3
    End Function

    Public Sub New()
        InitializeComponent()
        ' These three handlers have no Handles clause, so they are attached here, after
        ' InitializeComponent has created the border controls they hang on.
        AddHandler TopBorder.MouseMove, AddressOf TopBorder_MouseMove
        AddHandler LeftBorder.MouseMove, AddressOf LeftBorder_MouseMove
        AddHandler BottomLeftGrip.MouseMove, AddressOf BottomLeftGrip_MouseMove
    End Sub

    Private Sub FlashGalleryMakerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Stops a builder still running when the window closes. If nothing was started or it
            ' has already exited, Kill throws and the empty Catch ignores it.
            F.Kill()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FlashGalleryMakerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The window takes its icon from Form1.
        Me.Icon = Form1.Icon
    End Sub
    ''' <summary>
    ''' Runs only after Make enables it. Once the builder has exited, it turns the timer off,
    ''' re-enables the seven buttons that Make disabled and removes the temporary files. Within each
    ''' Try, a failing Kill skips the rest of that group only, not the later groups.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If F.HasExited() = True Then
                Timer1.Enabled = False
                Fbutton3.Enabled = True
                Fbutton4.Enabled = True
                Fbutton6.Enabled = True
                Fbutton7.Enabled = True
                Fbutton5.Enabled = True
                Fbutton1.Enabled = True
                Fbutton2.Enabled = True
                Try
                    ' These are the .exe copies that Make made from the .PHXD templates, plus the
                    ' settings file it wrote from TextBox1.
                    Kill(My.Application.Info.DirectoryPath & Templates & "FPEE.exe")
                    Kill(My.Application.Info.DirectoryPath & Templates & "FPEP.exe")
                    Kill(My.Application.Info.DirectoryPath & SettingsFile)
                Catch ex As Exception
                End Try
                Try
                    ' Removed if present. When the first file of a pair is missing, Kill throws
                    ' and the second file of the pair is not attempted.
                    Kill(My.Application.Info.DirectoryPath & "\CoTSZ.txt")
                    Kill(My.Application.Info.DirectoryPath & "\CoTS2Z.txt")
                Catch ex As Exception
                End Try
                Try
                    Kill(My.Application.Info.DirectoryPath & "\SoTSZ.txt")
                    Kill(My.Application.Info.DirectoryPath & "\SoTS2Z.txt")
                Catch ex As Exception
                End Try
                Label9.Visible = False
                MsgBox("Done !.", MsgBoxStyle.Information, "Flash Manager")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Polls the same process F. Once it has exited, the timer stops and the text of sub-item 3 of
    ''' row l - 1 is replaced with "Done !".
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            If F.HasExited() = True Then
                Timer2.Enabled = False
                isIdle = True
                ListView1.Items(l - 1).SubItems(3).Text = "Done !"
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Closing the help window first means Show brings up a fresh one before it jumps to the
        ' section through LinkLabel9_LinkClicked.
        HELP.Close()
        HELP.Show()
        HELP.LinkLabel9_LinkClicked()
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' The drop shadow is a class style, so it has to be added here, where the window is
            ' created, rather than set later.
            Dim createParam As System.Windows.Forms.CreateParams = MyBase.CreateParams
            createParam.ClassStyle = createParam.ClassStyle Or CS_DROPSHADOW
            Return createParam
        End Get
    End Property

    Private Sub BottomRightGrip_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomRightGrip.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Screen mouse position minus the form's top-left corner gives the new size. For
            ' example, Left 100, Top 50 and mouse at (700, 450) give a 600 x 400 window.
            Me.Size = New Size((MousePosition.X - Me.Left), (MousePosition.Y - Me.Top))
            Me.Refresh()
        End If
    End Sub
    Private Sub FlashGalleryMakerForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' wasMinimized remembers that the window was minimized, so restoring it gives the title box
        ' its previous mode back.
        If (Me.WindowState = FormWindowState.Minimized) Then wasMinimized = True
        ' Only a return to Normal restores the title box mode. Going from minimized straight to
        ' maximized keeps the flag set until the window is next Normal.
        If (wasMinimized And (Me.WindowState = FormWindowState.Normal)) Then
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If
    End Sub
    ''' <summary>
    ''' The four edge strips and both corner grips are shown or hidden together.
    ''' </summary>
    Public Sub SetBordersVisible(ByVal V As Boolean)
        TopBorder.Visible = V
        RightBorder.Visible = V
        BottomBorder.Visible = V
        LeftBorder.Visible = V
        BottomRightGrip.Visible = V
        BottomLeftGrip.Visible = V
    End Sub
    Dim wasMinimized As Boolean = False
    Private Sub RightBorder_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightBorder.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The left edge stays fixed; for example, Left 100 and mouse X 650 give width 550.
            Me.Width = MousePosition.X - Me.Left
            Me.Refresh()
        End If
    End Sub
    Private Sub BottomBorder_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomBorder.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The top edge stays fixed; the height is the mouse's screen Y minus Top.
            Me.Height = MousePosition.Y - Me.Top
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Example: Bottom 500 and mouse Y 120 give Top 120 and Height 380.
    ''' </summary>
    Private Sub TopBorder_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The top edge follows the mouse while the bottom edge stays where it is.
            Me.SetBounds(Me.Left, MousePosition.Y, Me.Width, Me.Bottom - MousePosition.Y)
            Me.Refresh()
        End If
    End Sub
    Private Sub LeftBorder_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The left edge follows the mouse while the right edge stays where it is.
            Me.SetBounds(MousePosition.X, Me.Top, Me.Right - MousePosition.X, Me.Height)
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Example: Right 800, Top 50 and mouse at (200, 450) give Left 200, width 600 and height 400.
    ''' </summary>
    Private Sub BottomLeftGrip_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The bottom-left corner follows the mouse while the top-right corner stays.
            Me.SetBounds(MousePosition.X, Me.Top, Me.Right - MousePosition.X, MousePosition.Y - Me.Top)
            Me.Refresh()
        End If
    End Sub
    Dim menup As Boolean = False
    Dim cup As Point
    Dim sup As Point
    Private Sub LeftBorder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBorder.MouseUp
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
    ''' The background color (224, 224, 224) hides the resize strips and grips; any other color
    ''' shows them.
    ''' </summary>
    Private Sub FlashGalleryMakerForm_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        If Me.BackColor = Color.FromArgb(224, 224, 224) Then SetBordersVisible(False) Else SetBordersVisible(True)
    End Sub

    Private Sub ListView1_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs) Handles ListView1.ColumnWidthChanged

    End Sub
    ''' <summary>
    ''' Bottom y of the separator line drawn at each header's right edge.
    ''' </summary>
    Const colH As Integer = 22
    ''' <summary>
    ''' Pen for the header separator lines. It is created once per form and reused on every header
    ''' paint.
    ''' </summary>
    Dim k As New Pen(Color.FromArgb(150, 50, 50))
    ''' <summary>
    ''' Each header's x offset is the sum of the widths of the columns before it. The shared
    ''' background image is drawn 5 px wider than the header, so the next header paints over the
    ''' overlap. For example, with column widths 120 and 60, column 1's image starts at 120, its
    ''' text at 123 and its separator at 179. Only column indexes 0 to 4 are drawn.
    ''' </summary>
    Private Sub ListView1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader
        Dim r1 As Rectangle
        Select Case e.ColumnIndex
            Case 0
                r1 = New Rectangle(0, 0, e.Header.Width + 5, 24)
                e.Graphics.DrawImage(My.Resources.v51, r1)
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, 2, 5)
                e.Graphics.DrawLine(k, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, colH))
            Case 1
                r1 = New Rectangle(ListView1.Columns(0).Width, 0, e.Header.Width + 5, 24)
                e.Graphics.DrawImage(My.Resources.v51, r1)
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 3, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + e.Header.Width - 1, colH))
            Case 2
                r1 = New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width, 0, e.Header.Width + 5, 24)
                e.Graphics.DrawImage(My.Resources.v51, r1)
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 5 + ListView1.Columns(1).Width, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + e.Header.Width - 1, colH))
            Case 3
                r1 = New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 0, e.Header.Width + 5, 24)
                e.Graphics.DrawImage(My.Resources.v51, r1)
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 7 + ListView1.Columns(1).Width + ListView1.Columns(2).Width, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + e.Header.Width - 1, colH))
            Case 4
                r1 = New Rectangle(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width, 0, e.Header.Width + 5, 24)
                e.Graphics.DrawImage(My.Resources.v51, r1)
                e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 9 + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width, 5)
                e.Graphics.DrawLine(k, New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width + e.Header.Width - 1, colH))

        End Select
    End Sub
    Private Sub ListView1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged
        ' The last column takes up the difference between the list width and the total column
        ' width, minus 4. Example: a 600-wide list with columns summing to 550 widens column 4 by
        ' 46; when the list shrinks, the value is negative and column 4 narrows.
        With ListView1.Columns(4)
            .Width += (ListView1.Width - (ListView1.Columns(0).Width + ListView1.Columns(1).Width + ListView1.Columns(2).Width + ListView1.Columns(3).Width + ListView1.Columns(4).Width)) - 4
        End With
    End Sub

    Private Sub ListView1_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Only the headers are custom drawn; cells use the stock drawing.
        e.DrawDefault = True
    End Sub


    Private Sub BottomLeftGrip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomLeftGrip.MouseUp
        menup = False
    End Sub

    Private Sub BottomRightGrip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BottomRightGrip.MouseUp
        menup = False
    End Sub

    Private Sub LinkLabel2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel2.MouseClick
        MsgBox("Use this tool to make an executable (.exe) flash gallery from flash files, this means that the flash gallery will run without any players.", MsgBoxStyle.Information, "Flash Manager")
    End Sub

    ''' <summary>
    ''' Moves one row up. With several rows selected, only the first selected row stays selected and
    ''' is moved. With nothing selected, SelectedIndices(0) throws and the Catch makes the click do
    ''' nothing.
    ''' </summary>
    Private Sub Fbutton1_ClickZ() Handles Fbutton1.ClickZ
        ListView1.Focus()

        Try
            If ListView1.SelectedItems.Count > 1 Then
                Dim a As Integer = ListView1.SelectedItems.Item(0).Index
                ListView1.SelectedItems.Clear()
                ListView1.SelectedIndices.Add(a)
            End If
            Dim num As Integer = ListView1.SelectedIndices(0) - 1
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            ' The top row gives num = -1 and is left in place. Otherwise, for example, row 3 is
            ' removed and reinserted at index 2.
            If (num <> -1) Then
                ListView1.Items.RemoveAt(num + 1)
                ListView1.Items.Insert(num, item)
                ListView1.EnsureVisible(num)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Fbutton2_ClickZ() Handles Fbutton2.ClickZ
        ListView1.Focus()
        Try
            If ListView1.SelectedItems.Count > 1 Then
                Dim a As Integer = ListView1.SelectedItems.Item(0).Index
                ListView1.SelectedItems.Clear()
                ListView1.SelectedIndices.Add(a)
            End If
            ' Moves one row down. For the last row, num equals Count and nothing moves. For
            ' example, row 2 of 5 is removed, leaving 4 rows, and reinserted at index 3, which is
            ' below the row that was at 3.
            Dim num As Integer = ListView1.SelectedIndices(0) + 1
            If ((num <> ListView1.Items.Count)) Then
                Dim item As ListViewItem = ListView1.SelectedItems(0)
                ListView1.Items.RemoveAt(num - 1)
                ListView1.Items.Insert(num, item)
                ListView1.EnsureVisible(num)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Fbutton3_ClickZ() Handles Fbutton3.ClickZ
        ' This local F is the file dialog and hides the builder process field F inside this
        ' method.
        Dim F As New OpenFileDialog()

        F.Filter = "Flash Files (*.swf;*.flv;*.f4v) | *.swf;*.flv;*.f4v|" & "ShockWave Flash file (*.swf)|*.swf|" & "Flash Video (*.flv;*.f4v)|*.flv;*.f4v"
        F.Multiselect = True
        If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim di As String
            Dim F2 As ListBox
            ' Each file becomes a row whose text is the file name and whose sub-items 1 to 4 are
            ' the extension, the size text, the creation time and the full path. Fbutton5 checks
            ' sub-item 1 and Make reads sub-item 4.
            For Each di In F.FileNames
                Dim d As String = di
                ' FileLen returns a Long. Files of 1 GB or more are shown in MB.
                Dim l As Long = FileLen(d)
                ' n holds the whole byte count as text, so Val reads it back without any decimal
                ' separator.
                Dim n As String = l.ToString
                Dim s As String = ""
                ' Below 1024 the exact count is shown, for example "512 Bytes".
                If (l < 1024) Then
                    s = l.ToString & " Bytes"
                Else
                    If (l >= 1024 And l < 1048576) Then
                        ' The value is cut after the decimal separator plus two digits, not rounded. For
                        ' example, 2500 bytes gives 2.44140625, shown as "2.44 KB".
                        n = CType((Val(n) / 1024), String)
                        Dim RichTxt As New RichTextBox()
                        RichTxt.Text = n
                        RichTxt.SelectionStart = RichTxt.TextLength
                        ' The Double was turned into text with the current culture, so the cut
                        ' point is found with that culture's decimal separator. Find selects the
                        ' separator; the start then moves past it and two digits, and the
                        ' remaining text is deleted.
                        RichTxt.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        RichTxt.SelectionStart += 3
                        RichTxt.SelectionLength = RichTxt.TextLength
                        RichTxt.SelectedText = ""
                        s = RichTxt.Text & " KB"
                        RichTxt.Dispose()
                    End If
                    If (l >= 1048576) Then
                        ' Same cut as for KB. For example, 5,000,000 bytes gives 4.76837158203125,
                        ' shown as "4.76 MB".
                        n = CType((Val(n) / 1048576), String)
                        Dim RichTxt As New RichTextBox
                        RichTxt.Text = n
                        RichTxt.SelectionStart = RichTxt.TextLength
                        RichTxt.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        RichTxt.SelectionStart += 3
                        RichTxt.SelectionLength = RichTxt.TextLength
                        RichTxt.SelectedText = ""
                        s = RichTxt.Text & " MB"
                        RichTxt.Dispose()
                    End If
                End If
                Dim LI As New ListViewItem
                LI.Text = My.Computer.FileSystem.GetName(d)

                ' New String(3) has four elements, which fill sub-items 1 to 4. The creation time
                ' is converted to text in the current culture.
                Dim Fo As String() = New String(3) {My.Computer.FileSystem.GetFileInfo(d).Extension, s, My.Computer.FileSystem.GetFileInfo(d).CreationTime, d}
                LI.SubItems.AddRange(Fo)
                ' The row's hidden ListBox, kept in Me.Controls under its name. Fbutton4 removes
                ' it by that key and Make reads its items as the row's additional files.
                F2 = New ListBox
                F2.Name = "list" & ListNumber.ToString
                LI.Tag = F2.Name
                F2.Visible = False
                Me.Controls.Add(F2)
                ListView1.Items.Add(LI)
                ListNumber += 1
            Next
        End If
    End Sub

    Private Sub Fbutton4_ClickZ() Handles Fbutton4.ClickZ
        Dim num As Integer
        ' Nothing is removed unless the user answers Yes.
        If (MsgBox("Do you want to remove the selected item(s) from the list ?", CType((MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo), MsgBoxStyle), "Flash Manager") = MsgBoxResult.Yes) Then
            If (ListView1.SelectedIndices.Count <> 0) Then
                ' num runs from the last row down to 0. Each selected row met along the way is
                ' removed together with its hidden ListBox, and going from the bottom up leaves
                ' the indexes of rows not yet reached unchanged.
                num = ListView1.Items.Count - 1
                Do While (num <> -1)
                    For Each it In ListView1.SelectedIndices
                        If it = num Then
                            Me.Controls.RemoveByKey(ListView1.Items.Item(it).tag)
                            ListView1.Items.RemoveAt(it)
                        End If
                    Next
                    num -= 1
                Loop
            Else
                MsgBox("No file(s) is selected.", MsgBoxStyle.Information, "Flash Manager")
            End If
        End If
    End Sub

    Private Sub Fbutton5_ClickZ() Handles Fbutton5.ClickZ
        AssignDialog.Close()
        ListView1.Focus()
        ' Additional files can only be assigned to exactly one selected row with extension ".swf"
        ' in any letter case. Any other extension is refused as a flash video.
        If (ListView1.SelectedItems.Count <> 0) Then
            If (ListView1.SelectedItems.Count = 1) Then
                If (ListView1.SelectedItems.Item(0).SubItems(1).Text.ToLower = ".swf") Then
                    AssignDialog.Close()
                    ' The dialog's result is not acted on here.
                    If AssignDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    End If
                Else
                    MsgBox("The selected file is a flash video." & vbNewLine & "Operation was canceled." & vbNewLine & "Reason : Flash Videos don't use additional files.", MsgBoxStyle.Exclamation, "Flash Manager")
                    Exit Sub
                End If
            Else
                MsgBox("Only one file can be selected at a time when assigning additional files.", MsgBoxStyle.Exclamation, "Flash Manager")
            End If
        Else
            MsgBox("No file is selected.", MsgBoxStyle.Information, "Flash Manager")
        End If

    End Sub

    Private Sub Fbutton6_ClickZ() Handles Fbutton6.ClickZ
        ' Closing first shuts any instance still open, so ShowDialog starts from a closed dialog.
        ' Its result is not used here.
        PlaylistDialog.Close()
        If PlaylistDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Private Sub Fbutton6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton6.Load

    End Sub

    Private Sub Fbutton7_ClickZ() Handles Fbutton7.ClickZ
        ' The seven editing and make buttons stay disabled while the builder runs; Fbutton8 is
        ' left enabled. Every path that does not start the builder turns them back on.
        Fbutton3.Enabled = False
        Fbutton4.Enabled = False
        Fbutton6.Enabled = False
        Fbutton7.Enabled = False
        Fbutton5.Enabled = False
        Fbutton1.Enabled = False
        Fbutton2.Enabled = False
        If (ListView1.Items.Count <> 0) Then
            Dim S As New SaveFileDialog
            S.Filter = MadeFile
            If S.ShowDialog = Windows.Forms.DialogResult.OK Then
                Label9.Visible = True
                Label9.Refresh()
                Label9.Visible = True
                Label9.Refresh()
                Label9.Refresh()
                Label9.Refresh()
                ' The .exe copies and the settings file are written before Start, and Timer1
                ' deletes them once the process has exited.
                FileCopy(My.Application.Info.DirectoryPath & Templates & "FPEE.PHXD", My.Application.Info.DirectoryPath & Templates & "FPEE.exe")
                FileCopy(My.Application.Info.DirectoryPath & Templates & "FPEP.PHXD", My.Application.Info.DirectoryPath & Templates & "FPEP.exe")
                F = New Process()
                F.StartInfo.CreateNoWindow = True
                F.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                F.StartInfo.FileName = My.Application.Info.DirectoryPath & Builder
                ' The arguments are one quoted string: for each row, path ">" each additional
                ' file followed by "?" then "|", and finally the output path. For example:
                ' "C:\a.swf>x.txt?|C:\b.flv>|C:\out.exe". These separators cannot occur in Windows
                ' file names.
                F.StartInfo.Arguments = """"
                ' The False argument makes this overwrite, not append, any settings file left
                ' behind.
                FileIO.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & SettingsFile, TextBox1.Text, False)
                Dim i2 As ListViewItem
                For Each i2 In ListView1.Items
                    F.StartInfo.Arguments &= i2.SubItems(4).Text & ">"
                    ' The row's Tag is the name of its hidden ListBox, so Me.Controls finds it by
                    ' that key. Each additional file is followed by "?".
                    For Each i In Me.Controls(i2.Tag).items
                        F.StartInfo.Arguments += i + "?"
                    Next
                    F.StartInfo.Arguments += "|"
                Next
                ' The output path chosen in the save dialog ends the string and is followed by the
                ' closing quote.
                F.StartInfo.Arguments += S.FileName & """"
                F.Start()
                ' From here Timer1 polls F to detect the end of the build.
                Timer1.Enabled = True
            Else
                ' Cancelling the save dialog only re-enables the buttons; no files are copied or
                ' written.
                Fbutton3.Enabled = True
                Fbutton4.Enabled = True
                Fbutton6.Enabled = True
                Fbutton7.Enabled = True
                Fbutton5.Enabled = True
                Fbutton1.Enabled = True
                Fbutton2.Enabled = True
            End If
        Else
            ' With an empty list, the save dialog is never shown.
            Fbutton3.Enabled = True
            Fbutton4.Enabled = True
            Fbutton6.Enabled = True
            Fbutton7.Enabled = True
            Fbutton5.Enabled = True
            Fbutton1.Enabled = True
            Fbutton2.Enabled = True
            MsgBox("No file(s) is added.", MsgBoxStyle.Information, "Flash Manager")
        End If
    End Sub

    Private Sub Fbutton7_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton7.Load
    End Sub

    Private Sub Fbutton5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton5.Load

    End Sub

    Private Sub Fbutton3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub

    Private Sub Fbutton8_ClickZ() Handles Fbutton8.ClickZ
        ' The settings form writes into TextBox1, as set in SettingsDialog. Its result is not used
        ' here.
        SettingsDialog.Close()
        If SettingsDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Private Sub Fbutton8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton8.Load

    End Sub
End Class
