' Lists the .PLXD playlists kept in a Playlists folder beside the application's own directory, and
' copies the chosen ones into a folder the user picks. Load fills ListBox1 with the playlist
' names, without their extension, and selects the first one. The export click turns each selected
' name back into a source path and a target path, asks before replacing a file that already
' exists, and counts the copies in p. DrawItem paints each row with backBrush, which Load creates.
' CreateParams and Resize handle the window's shadow and its title box state.
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing

Public NotInheritable Class ExportPlaylistsForm
    ''' <summary>
    ''' Number of playlists copied by the latest export; set back to 0 at the start of each export
    ''' click.
    ''' </summary>
    Dim p As Integer = 0
    ''' <summary>
    ''' Window class style ORed into CreateParams to give the form a drop shadow.
    ''' </summary>
    Const CS_DROPSHADOW = &H20000

    Private wasMinimized As Boolean = False
    Private menup As Boolean = False
    Const colH As Integer = 22
    Private k2 As Pen = New System.Drawing.Pen(System.Drawing.Color.FromArgb(150, 50, 50))
    ''' <summary>
    ''' Stays Nothing until Load builds it from ListBox1's back color; unselected rows in DrawItem
    ''' are filled with it.
    ''' </summary>
    Private backBrush As System.Drawing.Brush

    ''' <summary>
    ''' Closes the form without copying anything.
    ''' </summary>
    Private Sub Cancel_ClickZ(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As EventArgs) Handles Fbutton3.ClickZ
        p = 0
        If ListBox1.SelectedIndices.Count = 0 Then
            MsgBox("Please select a playlist.", MsgBoxStyle.Information, "Flash Manager")
        Else
            Dim FolderBrowserDialog1 As New FolderBrowserDialog()
            FolderBrowserDialog1.ShowNewFolderButton = True
            ' If the folder dialog is cancelled, nothing is copied and no message is shown.
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                Dim t As Object
                ' Each item is a bare name, so ".PLXD" is added back to build both paths. For
                ' example, "Rock" exported to D:\Out is checked as D:\Out\Rock.PLXD and copied
                ' from the parent of the app directory plus \Playlists\Rock.PLXD.
                For Each t In ListBox1.SelectedItems
                    p += 1
                    If Not FileIO.FileSystem.FileExists(FolderBrowserDialog1.SelectedPath + "\" + t + ".PLXD") Then
                        FileCopy(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) + "\Playlists\" + t + ".PLXD", FolderBrowserDialog1.SelectedPath + "\" + t + ".PLXD")
                    Else
                        ' Answering Yes copies onto the same target path.
                        If MsgBox("Another playlist with the name ' " + t + ".PLXD" + " ' already exists." & vbNewLine & "Do you want to replace it with this one ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Flash Manager") = MsgBoxResult.Yes Then
                            FileCopy(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) + "\Playlists\" + t + ".PLXD", FolderBrowserDialog1.SelectedPath + "\" + t + ".PLXD")
                        Else
                            ' A playlist that is not replaced is not counted as exported.
                            p -= 1
                        End If
                    End If
                Next
                ' Only a count of exactly 1 gets the singular text. If every overwrite is
                ' declined, p is 0 and the message reads "0 playlists were exported."
                If p = 1 Then
                    MsgBox("One playlist was exported.", MsgBoxStyle.Information, "Flash Manager")
                Else
                    MsgBox(p.ToString + " playlists were exported.", MsgBoxStyle.Information, "Flash Manager")
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Read when the window handle is created, so the shadow style is in place from the first show.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    Private Sub ExportPlaylistsForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If
        ' wasMinimized records a minimize, so that on the next return to Normal the title box gets
        ' back its previous window mode.
        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If
    End Sub
    ''' <summary>
    ''' An index below 0 means there is no item to draw, as in an empty list.
    ''' </summary>
    Private Sub ListBox1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim gh As DrawItemState = e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
        Select Case gh
            ' And binds tighter than Or, so gh keeps only the Selected and Focus bits plus the two
            ' added flags. A row whose state is Selected, Focus and NoAccelerator therefore lands
            ' in the case at 83.
            Case (DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Selected)
                ' Each row is drawn in its bounds, in the look of its Selected and Focus states.
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CType(ListBox1.Items.Item(e.Index), String), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            ' Neither Selected nor Focus: the plain row, with the list's back color and dark red
            ' text.
            Case (DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect)
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(CType(ListBox1.Items.Item(e.Index), String), Me.Font, Brushes.DarkRed, e.Bounds)
            ' A row that is focused but not selected still gets the highlighted look.
            Case (DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CType(ListBox1.Items.Item(e.Index), String), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case (DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Selected)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CType(ListBox1.Items.Item(e.Index), String), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case (DrawItemState.Focus Or DrawItemState.NoAccelerator Or DrawItemState.Selected)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CType(ListBox1.Items.Item(e.Index), String), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case (DrawItemState.NoAccelerator Or DrawItemState.Selected)
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(CType(ListBox1.Items.Item(e.Index), String), Me.Font, System.Drawing.Brushes.White, e.Bounds)
            Case (DrawItemState.NoAccelerator)
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(CType(ListBox1.Items.Item(e.Index), String), Me.Font, Brushes.DarkRed, e.Bounds)
        End Select
    End Sub
    Private Sub ExportPlaylistsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Built before the items are added, so every row drawn after Load has a brush to fill
        ' with.
        backBrush = New SolidBrush(ListBox1.BackColor)
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        ' Double-click toggling of the title box is turned off along with its two buttons.
        TitleControlBox1.IsDoubleClickToggleEnabled = False
        Dim file As String
        ' Directory.GetFiles throws if the Playlists folder does not exist.
        For Each file In Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) + "\Playlists")
            ' Only files whose extension is ".PLXD" are listed, with the extension removed from
            ' the shown name.
            If FileIO.FileSystem.GetFileInfo(file).Extension = ".PLXD" Then ListBox1.Items.Add(FileIO.FileSystem.GetName(file).Replace(FileIO.FileSystem.GetFileInfo(file).Extension, ""))
        Next
        ' Preselecting the first playlist lets export run at once. An empty list leaves nothing
        ' selected, so export asks the user to select a playlist.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub
End Class
