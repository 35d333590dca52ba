' Shows a dialog listing saved playlists and hands the chosen name on. On load it scans a
' Playlists folder beside the application's folder for .PLXD files, fills ListBox1 with their
' names without the extension and selects the first. Fbutton3 closes the dialog and passes the
' selected name to FFD.AddSavedFilesToPlaylist, while Cancel just closes it. ListBox1 rows are
' owner-drawn with backBrush, which the Load handler creates before unselected rows paint.
' CreateParams adds a drop shadow, and Resize restores the title control's mode after a minimize.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Public NotInheritable Class ATAP2

    Dim backBrush As Brush
    ''' <summary>
    ''' Window class style bit that asks Windows for a drop shadow; CreateParams ORs it into the
    ''' class style.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    Private Sub Cancel_ClickZ(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles Cancel.ClickZ

        Me.Close()


    End Sub
    Dim wasMinimized As Boolean = False
    Private Sub ATAP2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Built once from the list's back color, so a later BackColor change does not reach
        ' unselected rows.
        backBrush = New SolidBrush(ListBox1.BackColor)
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False
        Dim Filen As String
        ' The folder is a sibling of the application folder, because GetParentPath steps up one
        ' level before \Playlists is added. If that folder is missing, GetFiles throws.
        For Each Filen In System.IO.Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists")
            ' The extension comparison is case-sensitive, so only files ending in uppercase .PLXD
            ' are listed.
            If FileIO.FileSystem.GetFileInfo(Filen).Extension = ".PLXD" Then
                ListBox1.Items.Add(FileIO.FileSystem.GetName(Filen).Replace(FileIO.FileSystem.GetFileInfo(Filen).Extension, ""))
            End If
        Next

        ' When at least one playlist exists, a row is selected so the accept button has a name to
        ' pass.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0

    End Sub

    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, _
   ByVal e As System.EventArgs) _
   Handles Fbutton3.ClickZ

        Me.Close()
        ' This runs after Close; with an empty list SelectedItem is Nothing, and that is what gets
        ' passed.
        FFD.AddSavedFilesToPlaylist(ListBox1.SelectedItem)
    End Sub

    Private Const colH = 22
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
    Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        ' Index is -1 when the list has no items to draw.
        If e.Index < 0 Then Exit Sub
        ' Each case matches one combination of Selected and Focus; the row is drawn in its bounds.
        Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
            ' For example, a row that is focused but not selected masks to Focus, gains the two
            ' added flags and lands on the Focus case, drawing the x2 image with white text. A row
            ' that is neither lands on the plain case, filled with backBrush and drawn in dark
            ' red.
            Case DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator + DrawItemState.NoFocusRect
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.DarkRed, e.Bounds)
            Case DrawItemState.Focus + DrawItemState.NoAccelerator + DrawItemState.NoFocusRect
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus + DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.Focus + DrawItemState.NoAccelerator + DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator + DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.White, e.Bounds)
            Case DrawItemState.NoAccelerator
                e.Graphics.FillRectangle(backBrush, e.Bounds)
                e.Graphics.DrawString(ListBox1.Items(e.Index), Me.Font, Brushes.DarkRed, e.Bounds)

        End Select

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Or keeps every style the base class set and adds only the shadow bit.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    Private Sub ATAP2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' wasMinimized records a minimize, so the title control's previous window mode is restored
        ' only once on return to Normal.
        If Me.WindowState = FormWindowState.Minimized Then wasMinimized = True
        If wasMinimized And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If

    End Sub

    Private menup As Boolean = False
    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub
End Class
