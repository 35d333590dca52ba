''' <summary>
''' Edits a settings string kept in SSM.TextBox1, in the form "quality:&lt;text&gt;|scale:&lt;ARGB
''' integer&gt;|". On load the string is parsed into ComboBox2's text and Panel2's back colour.
''' Fbutton3 writes both values back in the same format and closes the form, while Cancel closes it
''' without writing. Clicking the panel opens a colour picker.
''' </summary>
Public NotInheritable Class SaverSettingsForm
    Private Sub Cancel_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    Const CS_DROPSHADOW As Integer = &H20000
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' CS_DROPSHADOW is ORed in so the window gets a drop shadow while every existing class
            ' style bit is kept.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    Private wasMinimized As Boolean = False
    Private Sub SaverSettingsForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If
        ' Restores TitleControlBox1's previous mode only on the first return to Normal after a
        ' minimize; clearing the flag stops later Normal resizes from reapplying it.
        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If
    End Sub

    Dim menup As Boolean = False
    Private Sub SaverSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ComboBox2.Text = "Normal"
            TitleControlBox1.Button14.Enabled = False
            TitleControlBox1.Button15.Enabled = False
            TitleControlBox1.IsDoubleClickToggleEnabled = False
            ' An empty string leaves the "Normal" default in place.
            If SSM.TextBox1.Text = "" Then Exit Sub
            Dim rt As New RichTextBox
            rt.Text = SSM.TextBox1.Text
            rt.Find("quality:")
            ' The +8 skips "quality:", and the next "|" ends the value: "quality:High|scale:-1|"
            ' gives sel 8, finsel 12, text "High".
            Dim sel As Integer = rt.SelectionStart + 8
            rt.Find("|", rt.SelectionStart, RichTextBoxFinds.None)
            Dim finsel As Integer = rt.SelectionStart
            rt.SelectionStart = sel
            rt.SelectionLength = finsel - sel
            ComboBox2.Text = rt.SelectedText

            rt.Find("scale:")
            sel = rt.SelectionStart + 6
            rt.Find("|", rt.SelectionStart, RichTextBoxFinds.None)
            finsel = rt.SelectionStart
            rt.SelectionStart = sel
            rt.SelectionLength = finsel - sel
            ' A missing key or a non-numeric value throws here and is reported in a message box.
            Panel2.BackColor = Color.FromArgb(CInt(rt.SelectedText))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        Dim x As String = ""
        ' A white panel with "Normal" gives "quality:Normal|scale:-1|"; the trailing "|" is needed
        ' because the loader ends the scale value at it.
        x = "quality:" & ComboBox2.Text & "|scale:" & Panel2.BackColor.ToArgb.ToString & "|"
        SSM.TextBox1.Text = x
        Me.Close()
    End Sub

    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        Dim cd As New ColorDialog
        cd.FullOpen = True
        cd.Color = Panel2.BackColor
        ' Cancelling the dialog keeps the current colour.
        If cd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Panel2.BackColor = cd.Color
        End If
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
