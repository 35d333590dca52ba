''' <summary>
''' Screenshot settings dialog; its choices are kept in ScrSet.PXD and SCH4.PXD in the program
''' folder.
''' </summary>
Public NotInheritable Class TASS
    Private Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>The folder of the screenshots that Form1 takes.</summary>
    Public Shared ReadOnly ScreenshotsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\MelraTo Flash Manager 3.1\Screenshots\"
    Private Sub TASS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitleControlBox1.Button14.Enabled = False          'disables this button of the title bar
        TitleControlBox1.IsDoubleClickToggleEnabled = False

        ' ReadAllText throws if ScrSet.PXD is missing, so the load then fails.
        ComboBox1.Text = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath + "\ScrSet.PXD") 'gets the saveas type and writes it in the combobox
        Dim G As Graphics
        G = ComboBox1.CreateGraphics
        G.DrawString(ComboBox1.Text, Me.Font, Brushes.Black, New Point(0, 2)) 'draws the saveas type as text in the combobox
        G.Dispose()
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams ' This creates a shadow under the form
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub Fbutton1_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton1.ClickZ
        If MsgBox("Every new screenshot is named with a number (0.jpeg , 1.jpeg , 2.jpeg ,... and so the others)." & vbCrLf & _
"When you reset the counter it will count again from 0 ." & vbCrLf & _
"If the new screenshot's name does exist in the screenshots folder , then the old screenshoot will be overwritten without asking you." & vbCrLf & _
"Do you want to reset it ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Flash Manager") = vbYes Then
            ' False overwrites the file rather than appending; Form1.ScreenshotCount is zeroed too, so
            ' both hold the same count.
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\SCH4.PXD", "0", False) 'sets the screenshot names counter to 0
            Form1.ScreenshotCount = 0
        End If
    End Sub

    Private Sub Fbutton2_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        OpenFolder(ScreenshotsFolder) 'Opens the screenshots folder
    End Sub

    Private Sub Fbutton3_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
        Dim i As Object
        For Each i In ComboBox1.Items
            ' Only an exact, case-sensitive match to one of the listed items passes; typed, empty
            ' or differently cased text stops the save and leaves the dialog open.
            If ComboBox1.Items.Contains(ComboBox1.Text) = True Then
            Else
                MsgBox("Invalid Entry! : ScreenShot Type", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\ScrSet.PXD", ComboBox1.Text, False) 'saves the screenshot's format at file ScrSet.PXD in the updated mode
        Me.Close()
    End Sub

    Private Sub ComboBox1_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox1.DrawItem 'This sub draws the Combobox items
        Select Case e.State Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Windows sets these two flags here; Mono leaves them out
            ' e.State must equal the whole flag combination; any other state draws nothing. Rows
            ' are 15 pixels tall at y = 15 * index, so Png, index 2, is drawn at y 30.
            Case DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect Or DrawItemState.Selected
                e.Graphics.DrawImage(My.Resources.x2, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))
                e.Graphics.DrawString(CStr(ComboBox1.Items.Item(e.Index)), Me.Font, Brushes.White, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))
            Case DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect
                e.Graphics.DrawImage(My.Resources.bacl51, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))
                e.Graphics.DrawString(CStr(ComboBox1.Items.Item(e.Index)), Me.Font, Brushes.DarkRed, New Rectangle(0, 15 * e.Index, ComboBox1.Width, 15))
        End Select
    End Sub

    Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

    End Sub

End Class
