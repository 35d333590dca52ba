' Lets the user reorder a copy of the list shown in Form1.ListView1 and then write that order
' back. On load, each of Form1's items is copied into this form's ListView1. Two buttons move the
' selected item up or down by one place. The third button rebuilds Form1's list from the new
' order, calls Form1.SavePlaylist and closes the form. Only the column headers are custom-drawn,
' and the window asks for a drop shadow.
Imports Microsoft.VisualBasic.FileIO


Public Class PARP

    Private Sub PARP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False

        Dim lv As Windows.Forms.ListViewItem
        Dim x As Int32
        ' New items are built rather than reusing Form1's, because a ListViewItem can belong to
        ' only one ListView. Each source item needs at least two subitems, or SubItems(1) throws.
        For x = 0 To Form1.ListView1.Items.Count - 1
            lv = New ListViewItem
            lv.Text = Form1.ListView1.Items(x).Text
            lv.Tag = Form1.ListView1.Items(x).Tag
            lv.SubItems.Add(Form1.ListView1.Items(x).SubItems(1).Text)
            ListView1.Items.Add(lv)
        Next x


    End Sub

    Private Sub ListBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub ListBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Fbutton3_ClickZ() Handles Fbutton3.ClickZ


        ListView1.Focus()
        Try
            Dim index As Int32
            Dim name As Windows.Forms.ListViewItem

            ' With item 3 selected, index is 2, so item 3 is removed and reinserted at 2.
            ' Selecting the top item gives -1 and nothing moves. An empty selection throws, and
            ' the Catch ignores it.
            index = ListView1.SelectedIndices(0) - 1
            name = ListView1.SelectedItems(0)

            If index <> -1 Then
                ListView1.Items.RemoveAt(index + 1)
                ListView1.Items.Insert(index, name)
                ListView1.EnsureVisible(index)
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Fbutton1_ClickZ() Handles Fbutton1.ClickZ

        ListView1.Focus()
        Try
            Dim index As Int32
            Dim name As Windows.Forms.ListViewItem

            ' With item 3 of 5 selected, index is 4. After RemoveAt(3) the old item 4 sits at 3,
            ' so inserting at 4 places the moved item just below it. The last item gives index =
            ' Count and is left alone.
            index = ListView1.SelectedIndices(0) + 1


            If index <> ListView1.Items.Count Then
                name = ListView1.SelectedItems(0)
                ListView1.Items.RemoveAt(index - 1)
                ListView1.Items.Insert(index, name)
                ListView1.EnsureVisible(index)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Fbutton2_ClickZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton2.ClickZ
        Form1.ListView1.Items.Clear()
        Dim lv As Windows.Forms.ListViewItem
        Dim x As Int32
        For x = 0 To ListView1.Items.Count - 1
            lv = New ListViewItem
            lv.Text = ListView1.Items(x).Text
            lv.Tag = ListView1.Items(x).Tag
            ' Tag must hold a file path, and the second column is recomputed as its extension,
            ' such as ".mp3", rather than copied.
            lv.SubItems.Add(FileIO.FileSystem.GetFileInfo(lv.Tag).Extension)

            Form1.ListView1.Items.Add(lv)
        Next

        Form1.SavePlaylist()
        Me.Close()
    End Sub
    Const colH As Integer = 22
    Const CS_DROPSHADOW As Integer = 131072

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    Dim k2 As New Pen(Color.FromArgb(150, 50, 50))

    Private Sub ListView1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader
        Select Case e.ColumnIndex

            Case 0
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(0, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, System.Drawing.Brushes.White, 2, 5)
                e.Graphics.DrawLine(k2, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, colH))
            Case 1
                e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width, 0, e.Header.Width + 5, 24))
                e.Graphics.DrawString(e.Header.Text, Font, System.Drawing.Brushes.White, ListView1.Columns(0).Width + 3, 5)
                e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + e.Header.Width - 1, colH))
        End Select

    End Sub
    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged
        ' Grows or shrinks column 1 so both columns fill the view less 4 pixels. For example, a
        ' width of 300 with columns of 150 and 100 adds 46, making column 1 146.
        ListView1.Columns(1).Width += (ListView1.Width - (ListView1.Columns(0).Width + ListView1.Columns(1).Width)) - 4
    End Sub

    Private Sub ListView1_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
        ' Rows keep default rendering; only headers are custom.
        e.DrawDefault = True
    End Sub

    Private Sub Fbutton2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton2.Load

    End Sub
End Class
