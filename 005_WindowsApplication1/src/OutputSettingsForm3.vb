''' <summary>
''' A modal dialog that edits one pipe-delimited settings string of the form
''' quality:…|scale:…|align:…|smooth:…, kept on whichever control SettingsHolder points to. On load
''' it sets the combo boxes to defaults, then, if the string is non-empty, parses each field back
''' into the combo boxes and check box. The Fbutton3 click rebuilds the string from the controls
''' through the same name-to-code mappings, writes it back through Settings and closes, while Cancel
''' closes without writing. Both paths go through SettingsHolder, so it must be set before the form
''' loads.
''' </summary>
Public NotInheritable Class OutputSettingsForm3
    ''' <summary>
    ''' Window-class style bit OR-ed into CreateParams so the window is drawn with a drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000

    Private Sub Cancel_ClickZ(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.ClickZ
        Me.Close()
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Set when the form is minimized, so the next Resize back to Normal can restore the title bar
    ''' control's window mode; 0 converts to False.
    ''' </summary>
    Dim wasMinimized As Boolean = 0
    Private Sub OutputSettingsForm3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            wasMinimized = True
        End If
        ' This runs only on the first Resize that sees Normal after a minimize, because clearing
        ' the flag stops later resizes from re-applying PreviousWindowMode.
        If wasMinimized = True And Me.WindowState = FormWindowState.Normal Then

            wasMinimized = False
            Me.TitleControlBox1.WindowMode = Me.TitleControlBox1.PreviousWindowMode
        End If
    End Sub

    Dim menup As Boolean = 0

    ''' <summary>
    ''' Where the opener keeps the settings this dialog reads and writes: FlashGalleryMakerForm's
    ''' hidden TextBox1 (its Text), or the hidden ListBox of SFE's selected row (its Tag). The
    ''' opener sets it before ShowDialog.
    ''' </summary>
    Public SettingsHolder As Control

    ''' <summary>
    ''' A ListBox holder keeps the string in Tag and any other control keeps it in Text. Reads and
    ''' writes pick the same slot, so the string round-trips through whichever slot the opener
    ''' filled.
    ''' </summary>
    Private Property Settings() As String
        Get
            If TypeOf SettingsHolder Is ListBox Then Return CStr(SettingsHolder.Tag)
            Return SettingsHolder.Text
        End Get
        Set(ByVal value As String)
            If TypeOf SettingsHolder Is ListBox Then SettingsHolder.Tag = value Else SettingsHolder.Text = value
        End Set
    End Property

    Private Sub OutputSettingsForm3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' These defaults stay when there is no settings string; parsed fields overwrite them
            ' below.
            Me.ComboBox2.Text = "Auto"
            Me.ComboBox3.Text = "Auto"
            Me.ComboBox1.Text = "High"
            Me.TitleControlBox1.Button14.Enabled = False
            Me.TitleControlBox1.Button15.Enabled = False
            Me.TitleControlBox1.IsDoubleClickToggleEnabled = False

            If Settings = "" Then
                Exit Sub
            End If
            Dim leftX As Integer
            Dim rightX As Integer
            Dim rtb As New RichTextBox
            rtb.Text = Settings
            ' Find selects the first match, so SelectionStart becomes its index, and adding the
            ' key length gives where the value starts. Searching for "|" from the key's own start
            ' finds the pipe that ends this field. For example, "quality:High|scale:-1|…" gives
            ' leftX 8, rightX 12, length 4, "High".
            rtb.Find("quality:")
            leftX = rtb.SelectionStart + 8
            rtb.Find("|", rtb.SelectionStart, RichTextBoxFinds.None)
            rightX = rtb.SelectionStart
            rtb.SelectionStart = leftX
            rtb.SelectionLength = rightX - leftX
            Me.ComboBox1.Text = rtb.SelectedText
            rtb.Find("scale:")
            leftX = rtb.SelectionStart + 6
            rtb.Find("|", rtb.SelectionStart, RichTextBoxFinds.None)
            rightX = rtb.SelectionStart
            rtb.SelectionStart = leftX
            rtb.SelectionLength = rightX - leftX
            ' Stored scale codes map to display names; an unlisted value leaves the "Auto"
            ' default.
            Select Case rtb.SelectedText()
                Case "-1"
                    Me.ComboBox2.Text = "Auto"
                Case "ShowAll"
                    Me.ComboBox2.Text = "Show All"
                Case "ExactFit"
                    Me.ComboBox2.Text = "Exact Fit"
                Case "NoBorder"
                    Me.ComboBox2.Text = "No Border"
                Case "NoScale"
                    Me.ComboBox2.Text = "No Scale"
            End Select
            rtb.Find("align:")
            leftX = rtb.SelectionStart + 6
            rtb.Find("|", rtb.SelectionStart, RichTextBoxFinds.None)
            rightX = rtb.SelectionStart
            rtb.SelectionStart = leftX
            rtb.SelectionLength = rightX - leftX
            ' Numeric align codes map to names; 3 and 7 have no entry, and any unlisted code keeps
            ' "Auto".
            Select Case rtb.SelectedText()
                Case "-1"
                    Me.ComboBox3.Text = "Auto"
                Case "0"
                    Me.ComboBox3.Text = "Center"
                Case "1"
                    Me.ComboBox3.Text = "Left"
                Case "2"
                    Me.ComboBox3.Text = "Right"
                Case "4"
                    Me.ComboBox3.Text = "Top"
                Case "5"
                    Me.ComboBox3.Text = "TopLeft"
                Case "6"
                    Me.ComboBox3.Text = "TopRight"
                Case "8"
                    Me.ComboBox3.Text = "Bottom"
                Case "9"
                    Me.ComboBox3.Text = "BottomLeft"
                Case "10"
                    Me.ComboBox3.Text = "BottomRight"
            End Select
            ' smooth is the last field and has no closing pipe, so only the single character after
            ' the key is read; only "1" checks the box.
            rtb.Find("smooth:")
            rtb.SelectionStart = rtb.SelectionStart + 7
            rtb.SelectionLength = 1
            If rtb.SelectedText = "1" Then
                Me.CheckBox1.Checked = True
            Else
                Me.CheckBox1.Checked = False
            End If
            rtb.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Each combo box name is mapped back to its stored code, mirroring the load mappings. A scale
    ''' name that matches none of them leaves scal empty.
    ''' </summary>
    Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As EventArgs) Handles Fbutton3.ClickZ
        Dim Z As Int16
        Dim X As String
        X = ""
        Dim scal As String
        scal = ""
        If Me.ComboBox2.Text = "Auto" Then
            scal = "-1"
        End If
        If Me.ComboBox2.Text = "Show All" Then
            scal = "ShowAll"
        End If
        If Me.ComboBox2.Text = "Exact Fit" Then
            scal = "ExactFit"
        End If
        If Me.ComboBox2.Text = "No Border" Then
            scal = "NoBorder"
        End If
        If Me.ComboBox2.Text = "No Scale" Then
            scal = "NoScale"
        End If

        ' Z starts at 0, so text that matches none of the names below is saved as align 0, which
        ' loads back as "Center".
        If Me.ComboBox3.Text = "Auto" Then
            Z = -1
        End If
        If Me.ComboBox3.Text = "Center" Then
            Z = 0
        End If
        If Me.ComboBox3.Text = "Left" Then
            Z = 1
        End If
        If Me.ComboBox3.Text = "Right" Then
            Z = 2
        End If
        If Me.ComboBox3.Text = "Top" Then
            Z = 4
        End If
        If Me.ComboBox3.Text = "TopLeft" Then
            Z = 5
        End If
        If Me.ComboBox3.Text = "TopRight" Then
            Z = 6
        End If
        If Me.ComboBox3.Text = "Bottom" Then
            Z = 8
        End If
        If Me.ComboBox3.Text = "BottomLeft" Then
            Z = 9
        End If
        If Me.ComboBox3.Text = "BottomRight" Then
            Z = 10
        End If

        ' Keys written here must match the ones Load searches for; Load finds each key anywhere in
        ' the string, so only the keys matter, not their order.
        X = "quality:" & Me.ComboBox1.Text & "|scale:" & scal & "|align:" & Z.ToString() & "|smooth:" & Int(Me.CheckBox1.Checked).ToString()
        Settings = X
        Me.Close()
    End Sub

    Private Sub Fbutton3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Fbutton3.Load

    End Sub
End Class
