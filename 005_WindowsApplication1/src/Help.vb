''' <summary>
''' Runs a help window whose topic links each show one content pane, hide the rest and set the
''' heading in Label3. Two topics show HTML in the two WebBrowser controls, taken from generalp and
''' TextBox1. The other topics show one text box directly and clear both browsers' text, so the next
''' browser visit writes its HTML again. On load, items from ListBox1 and ListBox2 are made bold in
''' Textbox5 and TextBox4, and context menus copy from the browsers and those two boxes. The form
''' also resizes itself when its border and corner controls are dragged with the left button, and it
''' hides those controls for one exact back color.
''' </summary>
Public Class HELP
    ''' <summary>
    ''' This Win32 class style is ORed in by CreateParams so the window is created with a drop
    ''' shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' Set when the form is minimized and cleared on the next return to Normal, where HELP_Resize
    ''' uses it.
    ''' </summary>
    Dim wasMinimized As Boolean = False
    Dim menup As Boolean = False
    Dim cup, sup As Point
    Const colH As Integer = 22
    Dim k As Pen = New Pen(Color.FromArgb(150, 50, 50))

    Public Sub New()
        InitializeComponent()
        ' These three handlers have no Handles clause, so they are attached here; without these
        ' lines, dragging the top, left or south-west controls would do nothing.
        AddHandler BorderTop.MouseMove, AddressOf BorderTop_MouseMove
        AddHandler BorderLeft.MouseMove, AddressOf BorderLeft_MouseMove
        AddHandler ResizeHandleSouthWest.MouseMove, AddressOf ResizeHandleSouthWest_MouseMove
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Label3.Text = "General :"
        ' HTML is written only while this browser's text compares equal to an empty string, and
        ' every other topic clears it. A return to this topic after another one therefore writes
        ' generalp's text again. If the text is not empty, Visible is left unchanged here.
        If WebBrowser1.DocumentText = "" Then
            WebBrowser1.Document.Write(generalp.Text)
            WebBrowser1.Visible = True
        End If
        ' Clearing the other browser keeps its empty check true for its next visit.
        WebBrowser2.DocumentText = ""
        WebBrowser2.Visible = False
        TextBox1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox6.Visible = False
        TextBox4.Visible = False
        Textbox5.Visible = False
        TextBox7.Visible = False
    End Sub

    Private Sub HELP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = Form1.Icon
        ' Both browsers start with empty text so the first click on either browser link writes its
        ' content.
        WebBrowser1.DocumentText = ""
        WebBrowser1.ContextMenu = ContextMenu1
        WebBrowser2.DocumentText = ""
        WebBrowser2.ContextMenu = ContextMenu2

        Textbox5.ContextMenu = ContextMenu3
        TextBox4.ContextMenu = ContextMenu4
        Dim x, y As Object
        ' Find selects only the first match of each item in the rich text box, and that selection
        ' is then set to bold 10-point Arial, so a word that appears twice is bolded only where it
        ' first occurs.
        For Each x In ListBox1.Items
            Textbox5.Find(x)

            Textbox5.SelectionFont = New Font("Arial", 10, FontStyle.Bold)

        Next
        For Each y In ListBox2.Items
            TextBox4.Find(y)

            TextBox4.SelectionFont = New Font("Arial", 10, FontStyle.Bold)

        Next
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The HTML editing command copies whatever is selected in the first browser to the
        ' clipboard.
        WebBrowser1.Document.ExecCommand("Copy", False, "")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Label3.Text = "Playing Panel :"
        If WebBrowser2.DocumentText = "" Then
            ' The Playing Panel browser takes its HTML from TextBox1, which itself stays hidden.
            WebBrowser2.Document.Write(TextBox1.Text)
            WebBrowser2.Visible = True
        End If
        WebBrowser1.DocumentText = ""
        WebBrowser1.Visible = False
        TextBox1.Visible = False
        TextBox6.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        Textbox5.Visible = False
        TextBox7.Visible = False

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Label3.Text = "Playlist Panel :"
        WebBrowser1.Visible = False
        WebBrowser1.DocumentText = ""
        WebBrowser2.Visible = False
        WebBrowser2.DocumentText = ""
        TextBox1.Visible = False
        ' Each topic shows at most one of the seven text boxes. This hide-all-but-one block is
        ' repeated in every link handler, so a new pane must be added to all of them.
        TextBox2.Visible = True
        TextBox3.Visible = False
        TextBox4.Visible = False
        Textbox5.Visible = False
        TextBox6.Visible = False
        TextBox7.Visible = False

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        WebBrowser2.Document.ExecCommand("Copy", False, "")
    End Sub
 
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Label3.Text = "Playing Controls :"
        WebBrowser1.Visible = False
        WebBrowser1.DocumentText = ""
        WebBrowser2.Visible = False
        WebBrowser2.DocumentText = ""
        TextBox1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = True
        TextBox4.Visible = False
        Textbox5.Visible = False
        TextBox6.Visible = False
        TextBox7.Visible = False
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Label3.Text = "Main Menu :"
        WebBrowser1.Visible = False
        WebBrowser1.DocumentText = ""
        WebBrowser2.Visible = False
        WebBrowser2.DocumentText = ""
        TextBox1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = True
        TextBox7.Visible = False
        TextBox6.Visible = False
        Textbox5.Visible = False

    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Label3.Text = "Tools :"
        WebBrowser1.Visible = False
        WebBrowser1.DocumentText = ""
        WebBrowser2.Visible = False
        WebBrowser2.DocumentText = ""
        TextBox1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        Textbox5.Visible = True
        TextBox6.Visible = False
        TextBox7.Visible = False

    End Sub

    ''' <summary>
    ''' Being Public and parameterless, this handler can also be called directly; Visual Basic's
    ''' relaxed delegate rules let it still handle the link click.
    ''' </summary>
    Public Sub LinkLabel9_LinkClicked() Handles LinkLabel9.LinkClicked
        Label3.Text = "Shortcuts :"
        WebBrowser1.Visible = False
        WebBrowser1.DocumentText = ""
        WebBrowser2.Visible = False
        WebBrowser2.DocumentText = ""
        TextBox1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        Textbox5.Visible = False
        TextBox6.Visible = True
        TextBox7.Visible = False
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Label3.Text = "Help :"
        WebBrowser1.Visible = False
        WebBrowser1.DocumentText = ""
        WebBrowser2.Visible = False
        WebBrowser2.DocumentText = ""
        TextBox1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        Textbox5.Visible = False
        TextBox6.Visible = False
        TextBox7.Visible = True
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Copy acts on the current selection in Textbox5, for example text the user has
        ' highlighted.
        Textbox5.Copy()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        TextBox4.Copy()
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Starting from the base parameters keeps the normal window styles and adds only the
            ' shadow bit.
            Dim p As CreateParams = MyBase.CreateParams
            p.ClassStyle = p.ClassStyle Or CS_DROPSHADOW
            Return p
        End Get
    End Property



    Private Sub ResizeHandleSouthEast_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResizeHandleSouthEast.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' MousePosition is in screen coordinates, so subtracting the form's Left and Top gives
            ' the new size while the top-left corner stays put. With Left at 100 and the cursor at
            ' X 500, the width becomes 400.
            Me.Size = New Size(MousePosition.X - Me.Left, MousePosition.Y - Me.Top)
            Me.Refresh()
        End If


    End Sub

    ''' <summary>
    ''' wasMinimized records that the form was minimized. On the next restore to Normal, the title
    ''' control gets back its previous window mode.
    ''' </summary>
    Private Sub HELP_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True

        End If
        ' This test runs after the minimize test, so the Minimized event itself never restores
        ' anything. Only the first Normal resize after a minimize resets WindowMode; later Normal
        ' resizes, such as border drags, leave it alone.
        If wasMinimized And Me.WindowState = FormWindowState.Normal Then
            wasMinimized = False
            TitleControlBox1.WindowMode = TitleControlBox1.PreviousWindowMode
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides all four borders and both corner handles together, which switches
    ''' drag-resizing on or off.
    ''' </summary>
    Sub SetBordersVisible(ByVal V As Boolean)
        BorderTop.Visible = V
        BorderRight.Visible = V
        BorderBottom.Visible = V
        BorderLeft.Visible = V
        ResizeHandleSouthEast.Visible = V
        ResizeHandleSouthWest.Visible = V
    End Sub

    Private Sub BorderRight_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BorderRight.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            With Me
                ' Only the right edge moves: with Left at 300 and the cursor at X 900, the width
                ' becomes 600.
                .Width = MousePosition.X - Me.Left
                Me.Refresh()
            End With
        End If
    End Sub

    Private Sub BorderBottom_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BorderBottom.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            With Me
                ' Only the bottom edge moves: with Top at 50 and the cursor at Y 450, the height
                ' becomes 400.
                .Height = MousePosition.Y - Me.Top
                Me.Refresh()
            End With
        End If
    End Sub

    Private Sub BorderTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            With Me
                ' Only the top edge follows the cursor; the bottom stays fixed.
                .SetBounds(.Left, MousePosition.Y, .Width, .Bottom - MousePosition.Y)
                Me.Refresh()
            End With
        End If
    End Sub

    Private Sub BorderLeft_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            With Me
                ' Only the left edge follows the cursor; the right stays fixed.
                .SetBounds(MousePosition.X, .Top, .Right - MousePosition.X, .Height)
                Me.Refresh()
            End With
        End If
    End Sub

    Private Sub ResizeHandleSouthWest_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            With Me
                ' The bottom-left corner follows the cursor; the top-right corner stays fixed.
                .SetBounds(MousePosition.X, .Top, .Right - MousePosition.X, MousePosition.Y - .Top)
                Me.Refresh()
            End With
        End If
    End Sub

    Private Sub BorderLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BorderLeft.MouseUp
        ' Clears menup when a drag on this border ends; each border and corner MouseUp handler
        ' does the same.
        menup = False
    End Sub

    Private Sub BorderTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BorderTop.MouseUp
        menup = False
    End Sub

    Private Sub BorderRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BorderRight.MouseUp
        menup = False
    End Sub

    Private Sub BorderBottom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BorderBottom.MouseUp
        menup = False
    End Sub

    Private Sub HELP_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        ' Only an exact match of 224, 224, 224 hides the resize controls; any other back color
        ' shows them again.
        If Me.BackColor = Color.FromArgb(224, 224, 224) Then
            SetBordersVisible(False)
        Else
            SetBordersVisible(True)
        End If

    End Sub

    Private Sub ResizeHandleSouthWest_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResizeHandleSouthWest.MouseUp
        menup = False
    End Sub

    Private Sub ResizeHandleSouthEast_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResizeHandleSouthEast.MouseUp
        menup = False
    End Sub

    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel3.Paint

    End Sub

End Class
