''' <summary>
''' Serves as a title bar for its parent form: it shows the form's caption centred, drags the form
''' with the left mouse button, and gives close, minimize, maximize and restore buttons whose images
''' change on hover and press. Maximizing resizes the form to the screen working area instead of
''' setting WindowState, after saving the earlier bounds in NormalBounds so that Button16 can put
''' them back. Button16 is made visible on maximize and hidden on restore. Double-clicking the
''' control or its title switches between the same two modes when IsDoubleClickToggleEnabled is
''' True. The MouseMove and MouseUp handlers of the control and its title share the dragging flag
''' and dragOffset.
''' </summary>
Public Class titleControlBox
    ''' <summary>
    ''' WindowMode is 0 when restored, 1 when maximized by this control and 2 after Minimize.
    ''' Double-click toggles only from 0 or 1, so it does nothing while WindowMode is 2.
    ''' NormalBounds holds the bounds to go back to.
    ''' </summary>
    Public WindowMode As Short = 0, PreviousWindowMode As Short = 0, RestoreLocation As Point, NormalBounds As Drawing.Rectangle, IsDoubleClickToggleEnabled As Boolean = True
    Dim dragging As Boolean = False, dragOffset As Point

    Public Sub New()
        InitializeComponent()
        ' Both MouseMove handlers are attached here rather than through Handles, and the title's
        ' handler forwards to the control's, so a drag that starts over the caption also moves the
        ' form.
        AddHandler Me.MouseMove, AddressOf titleControlBox_MouseMove
        AddHandler title.MouseMove, AddressOf title_MouseMove
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ParentForm.Close()
    End Sub
    ''' <summary>
    ''' MouseUp sets the hover image, not the plain one, because the pointer is still over the
    ''' button after release. MouseLeave sets the plain image, and MouseDown sets the pressed one.
    ''' The other three buttons follow the same pattern.
    ''' </summary>
    Private Sub Button13_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseUp
        Button13.Image = My.Resources.closeover
    End Sub
    Private Sub Button13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseDown
        Button13.Image = My.Resources.closedown
    End Sub
    Private Sub Button13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.MouseEnter
        Button13.Image = My.Resources.closeover
    End Sub
    Private Sub Button13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.MouseLeave
        Button13.Image = My.Resources.close
    End Sub

    
    Private Sub Button16_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseUp
        Button16.Image = My.Resources.norover
    End Sub
    Private Sub Button16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseDown
        Button16.Image = My.Resources.nordown
    End Sub
    Private Sub Button16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.MouseEnter
        Button16.Image = My.Resources.norover
    End Sub
    Private Sub Button16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.MouseLeave
        Button16.Image = My.Resources.nor
    End Sub

    Private Sub Button15_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseUp
        Button15.Image = My.Resources.minover
    End Sub
    Private Sub Button15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseDown
        Button15.Image = My.Resources.mindown
    End Sub
    Private Sub Button15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.MouseEnter
        Button15.Image = My.Resources.minover
    End Sub
    Private Sub Button15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.MouseLeave
        Button15.Image = My.Resources.min2
    End Sub

    Private Sub Button14_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseUp
        Button14.Image = My.Resources.fullwover
    End Sub
    Private Sub Button14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseDown
        Button14.Image = My.Resources.fullwdown
    End Sub
    Private Sub Button14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.MouseEnter
        Button14.Image = My.Resources.fullwover
    End Sub
    Private Sub Button14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.MouseLeave
        Button14.Image = My.Resources.fullw
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' Only minimizing uses WindowState. A form maximized by this control keeps its normal
        ' WindowState and is only resized.
        ParentForm.WindowState = FormWindowState.Minimized
        ' This must run before WindowMode is overwritten, or the mode before minimizing is lost.
        PreviousWindowMode = WindowMode
        WindowMode = 2
    End Sub

    Private Sub Button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' The current bounds are saved before the form is moved and resized, so that Button16 can
        ' restore them later.
        NormalBounds.Size = ParentForm.Size
        NormalBounds.Location = ParentForm.Location
        Button16.Visible = True
        ' The form is placed at the working area's own origin, so a taskbar at the top or left
        ' edge is not covered.
        ParentForm.Location = My.Computer.Screen.WorkingArea.Location
        ' With a 1920x1040 working area at (0,0), the form becomes 1920x1040 at (0,0).
        ParentForm.Size = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
        ' Maximize sets this grey, and restore sets a grey one step lighter (225). The two colours
        ' show which mode was applied last.
        ParentForm.BackColor = Color.FromArgb(224, 224, 224)
        WindowMode = 1
       
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Hiding the restore button mirrors the maximize step that made it visible.
        Button16.Visible = False
        ParentForm.BackColor = Color.FromArgb(225, 225, 225)
        ' Restore depends on NormalBounds from an earlier maximize; before that, it still holds its
        ' default empty rectangle.
        ParentForm.Location = NormalBounds.Location
        ParentForm.Size = NormalBounds.Size
        WindowMode = 0
    End Sub

    Private Sub titleControlBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        If IsDoubleClickToggleEnabled = True Then
            ' This branch does the same work as Button14 with one difference: the form goes to
            ' screen point (0,0), not to the working area's location. With a 1920x1040 working
            ' area whose origin is (0,0), the results match.
            If WindowMode = 0 Then
                NormalBounds.Size = ParentForm.Size
                NormalBounds.Location = ParentForm.Location
                Button16.Visible = True
                ParentForm.Location = New Point(0, 0)
                ParentForm.Size = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
                ParentForm.BackColor = Color.FromArgb(224, 224, 224)
                WindowMode = 1
            ElseIf WindowMode = 1 Then
                Button16.Visible = False
                ParentForm.BackColor = Color.FromArgb(225, 225, 225)
                ParentForm.Location = NormalBounds.Location
                ParentForm.Size = NormalBounds.Size
                WindowMode = 0
            End If
        End If
       
        
    End Sub
    Private Sub titleControlBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ParentForm is read here, so the control must already sit on a form when Load fires.
        title.Text = ParentForm.Text
        ' The caption is centred and then shifted 30 pixels left. For a control 400 wide and a
        ' title 100 wide, 400/2 - 100/2 - 30 gives 120. The Double result is converted to an
        ' Integer when it is assigned to Left.
        title.Left = Me.Width / 2 - (title.Width / 2) - 30
    End Sub
    Private Sub titleControlBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Clearing the flag makes the next drag take a fresh offset, instead of jumping to where
        ' the last drag left off.
        dragging = False
    End Sub

    ''' <summary>
    ''' Drags the parent form while the left button is held: the first move keeps the pointer's
    ''' offset from the form in dragOffset, and MouseUp ends the drag by clearing dragging.
    ''' </summary>
    Private Sub titleControlBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If dragging = False Then
                dragging = True
                ' MousePosition is in screen coordinates, as are ParentForm.Left and
                ' ParentForm.Top, so the offset is the same whichever control raised the event.
                ' For a form at (100,50) and a pointer at (130,60), the offset is (30,10).
                dragOffset = New Point(MousePosition.X - ParentForm.Left, MousePosition.Y - ParentForm.Top)
            End If
            ' Keeping the offset makes the form follow the pointer without snapping its corner to
            ' it. With an offset of (30,10), a pointer at (200,90) puts the form at (170,80).
            ParentForm.Location = New Point(MousePosition.X - dragOffset.X, MousePosition.Y - dragOffset.Y)
        End If
    End Sub

    Private Sub title_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The title's event arguments are passed on unchanged, which works because the handler
        ' reads only e.Button and the screen-based MousePosition.
        titleControlBox_MouseMove(sender, e)
    End Sub

    

    ''' <summary>
    ''' This repeats titleControlBox_DoubleClick exactly, so a double-click on the caption acts like
    ''' one on the rest of the bar. A change to either copy has to be made in both.
    ''' </summary>
    Private Sub title_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles title.DoubleClick
        If IsDoubleClickToggleEnabled = True Then
            If WindowMode = 0 Then
                NormalBounds.Size = ParentForm.Size
                NormalBounds.Location = ParentForm.Location
                Button16.Visible = True
                ParentForm.Location = New Point(0, 0)
                ParentForm.Size = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
                ParentForm.BackColor = Color.FromArgb(224, 224, 224)
                WindowMode = 1
            ElseIf WindowMode = 1 Then
                Button16.Visible = False
                ParentForm.BackColor = Color.FromArgb(225, 225, 225)
                ParentForm.Location = NormalBounds.Location
                ParentForm.Size = NormalBounds.Size
                WindowMode = 0
            End If
        End If
    End Sub

    Private Sub title_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles title.MouseUp
        ' A release over the caption must also end the drag, because the drag may have started
        ' there.
        dragging = False
    End Sub

    Private Sub title_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles title.Click

    End Sub

    Private Sub titleControlBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The caption is recentred with the same formula used at load, so it stays centred when
        ' the control is resized, for example after the parent form is maximized.
        title.Left = Me.Width / 2 - (title.Width / 2) - 30
    End Sub
End Class
