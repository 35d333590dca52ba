''' <summary>
''' Shows the playlists stored as .PLXD files in a Playlists folder under the parent of the
''' application's directory, and lists the entries of one playlist in ListView1. Load fills ListBox1
''' and shows the first playlist, and picking another one in ListBox1 reloads ListView1 the same
''' way. Each entry keeps its file path in the item's Tag. Fbutton3 copies the selected entries into
''' SFE.ListView1 with extension, formatted size, a "Ready" status and the path. The list rows, the
''' column headers and the window shadow are custom-drawn.
''' </summary>
Public NotInheritable Class SelectFilesForm

	Public Whoisthecaller As Integer = 0


	Private Sub Cancel_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.ClickZ
		Me.Close()
	End Sub

	''' <summary>
	''' Win32 class style bit that gives the window a drop shadow.
	''' </summary>
	Const CS_DROPSHADOW = &H20000
	''' <summary>
	''' ORs the shadow bit into the base class style so the style bits already set are kept.
	''' </summary>
	Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
		Get
			Dim Result As CreateParams = MyBase.CreateParams
			Result.ClassStyle = Result.ClassStyle Or CS_DROPSHADOW
			Return Result
		End Get
	End Property

	''' <summary>
	''' Only columns 0 and 1 are painted. Column 1 is offset by column 0's width, so with column 0
	''' at 100 pixels its image starts at x 100, and column 0's separator line is drawn at x 99.
	''' </summary>
	Private Sub ListView1_DrawColumnHeader(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader
		Select Case e.ColumnIndex
			Case 0
				' The image is stretched to 24 pixels high and 5 pixels wider than the header.
				e.Graphics.DrawImage(My.Resources.v51, New Rectangle(0, 0, e.Header.Width + 5, 24))
				e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, 2, 5)
				e.Graphics.DrawLine(k2, New Point(e.Header.Width - 1, 1), New Point(e.Header.Width - 1, colH))
			Case 1
				e.Graphics.DrawImage(My.Resources.v51, New Rectangle(ListView1.Columns(0).Width, 0, e.Header.Width + 5, 24))
				e.Graphics.DrawString(e.Header.Text, Font, Brushes.White, ListView1.Columns(0).Width + 3, 5)
				e.Graphics.DrawLine(k2, New Point(ListView1.Columns(0).Width + e.Header.Width - 1, 1), New Point(ListView1.Columns(0).Width + e.Header.Width - 1, colH))
		End Select
	End Sub


	''' <summary>
	''' Bottom y of the separator lines drawn between headers.
	''' </summary>
	Private Const colH = 22
	Dim k2 As New Pen(Color.FromArgb(150, 50, 50))
	''' <summary>
	''' Resizes column 1 so both columns fill the list width less 4 pixels. For example, with a list
	''' width of 300 and columns of 100 and 150, column 1 grows by 46 to 196.
	''' </summary>
	Private Sub ListView1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged
		With ListView1.Columns(1)
			.Width += ListView1.Width - (ListView1.Columns(0).Width + ListView1.Columns(1).Width) - 4
		End With
	End Sub

	Private Sub ListView1_DrawSubItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem
		e.DrawDefault = True
	End Sub

	''' <summary>
	''' An index below 0 comes when the list has no items, and Items(-1) would throw.
	''' </summary>
	Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
		If e.Index < 0 Then Exit Sub
		Select Case e.State And (DrawItemState.Selected Or DrawItemState.Focus) Or DrawItemState.NoAccelerator Or DrawItemState.NoFocusRect ' Only Selected and Focus choose the look; the two flags Windows sets here are always added
			' Each case matches one combination of Selected and Focus, drawn in the row's bounds.
			' Selected or focused rows use the image, and the rest are cleared with the list's
			' back colour.
			Case Is = DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected
				e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
				e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)
			Case Is = DrawItemState.NoAccelerator + DrawItemState.NoFocusRect
				e.Graphics.FillRectangle(backBrush, e.Bounds)
				e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.DarkRed, e.Bounds)

			Case Is = DrawItemState.Focus + DrawItemState.NoAccelerator + DrawItemState.NoFocusRect
				e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
				e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)

			Case Is = DrawItemState.Focus + DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected
				e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
				e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)

			Case Is = DrawItemState.Focus + DrawItemState.NoAccelerator + DrawItemState.Selected
				e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
				e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)

			Case Is = DrawItemState.NoAccelerator + DrawItemState.Selected
				e.Graphics.DrawImage(My.Resources.x2, e.Bounds)
				e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.White, e.Bounds)


			Case Is = DrawItemState.NoAccelerator
				e.Graphics.FillRectangle(backBrush, e.Bounds)
				e.Graphics.DrawString(CStr(ListBox1.Items(e.Index)), Me.Font, Brushes.DarkRed, e.Bounds)
		End Select
	End Sub
	''' <summary>
	''' Created in Load from ListBox1.BackColor, so unselected rows are cleared to the list's own
	''' colour.
	''' </summary>
	Dim backBrush As Brush

	Private Sub SelectFilesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Focus()
		backBrush = New SolidBrush(ListBox1.BackColor)
		TitleControlBox1.Button14.Enabled = False
		TitleControlBox1.Button15.Enabled = False
		TitleControlBox1.IsDoubleClickToggleEnabled = False
		Dim YepPath As String
		' This loop is outside the Try below, so an exception from GetFiles leaves Load.
		For Each YepPath In System.IO.Directory.GetFiles(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists")
			' Files are listed only when their extension equals ".PLXD", and that text is removed
			' for display, so "Rock.PLXD" shows as "Rock".
			If FileIO.FileSystem.GetFileInfo(YepPath).Extension = ".PLXD" Then ListBox1.Items.Add(FileIO.FileSystem.GetName(YepPath).Replace(FileIO.FileSystem.GetFileInfo(YepPath).Extension, ""))
		Next

		' If ListBox1 is empty, Items(0) throws and the empty Catch leaves ListView1 cleared.
		Try
			ListView1.Items.Clear()
			If FileIO.FileSystem.FileExists(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.Items(0).ToString & ".PLXD") Then
				Using YepFiles As New System.IO.StreamReader(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.Items(0).ToString & ".PLXD")
					' The first line holds the entry count and each following line holds "name \
					' path". Val gives 0 for a non-numeric first line, so the loop then reads
					' nothing.
					For z = 0 To Val(YepFiles.ReadLine) - 1
						Dim YepStr As New RichTextBox
						YepStr.Text = YepFiles.ReadLine
						Dim YepPP As Integer = 0
						' Find selects the first " \ ". For "Song \ C:\a.mp3" the match starts at
						' 4, so the name is "Song" and the path starts at 7.
						YepStr.Find(" \ ")
						YepPP = YepStr.SelectionStart
						YepStr.SelectionStart = 0
						YepStr.SelectionLength = YepPP
						Dim YepInfo As New ListViewItem
						YepInfo.Text = YepStr.SelectedText
						YepStr.SelectionStart = YepPP + 3
						' The selection runs from just after the separator to the end of the text,
						' giving the path.
						YepStr.SelectionLength = YepStr.TextLength
						YepInfo.Tag = YepStr.SelectedText
						YepInfo.SubItems.Add(FileIO.FileSystem.GetFileInfo(YepStr.SelectedText).Extension)
						ListView1.Items.Add(YepInfo)
						YepStr.Dispose()
					Next
				End Using
			End If
		Catch ex As Exception

		End Try
	End Sub


	''' <summary>
	''' Reads each selected entry's path from its Tag and measures the file with FileLen.
	''' </summary>
	Private Sub Fbutton3_ClickZ(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fbutton3.ClickZ
		Try
			If ListView1.SelectedIndices.Count <> 0 Then
				For Each YepSel As Object In ListView1.SelectedIndices
					Dim FLocation As String = ListView1.Items.Item(YepSel).tag
					Dim size As Long = FileLen(FLocation)
					Dim sizeB, sizeKb As String
					sizeB = size.ToString
					sizeKb = ""
					' Below 1024 bytes the size is shown as a whole number of bytes.
					If size < 1024 Then
						sizeKb = size.ToString + " Bytes"
					ElseIf size >= 1024 And size < 1048576 Then
						' This keeps the decimal separator and two digits after it. For example,
						' 5000 bytes gives 4.8828125, shown as "4.88 KB". Sizes of 1073741824
						' bytes or more are shown in MB.
						sizeB = Val(sizeB) / 1024
						Dim YepStr As New RichTextBox
						YepStr.Text = sizeB
						YepStr.SelectionStart = YepStr.TextLength
						YepStr.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
						' Moves past the separator and two digits, and the rest is deleted, so the
						' value is cut off rather than rounded.
						YepStr.SelectionStart += 3
						YepStr.SelectionLength = YepStr.TextLength
						YepStr.SelectedText = ""
						sizeKb = YepStr.Text + " KB"
						YepStr.Dispose()
					ElseIf size >= 1048576 Then
						' For example, 3000000 bytes gives 2.861022949..., shown as "2.86 MB".
						sizeB = Val(sizeB) / 1048576
						Dim YepStr As New RichTextBox
						YepStr.Text = sizeB
						YepStr.SelectionStart = YepStr.TextLength
						YepStr.Find(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
						YepStr.SelectionStart += 3
						YepStr.SelectionLength = YepStr.TextLength
						YepStr.SelectedText = ""
						sizeKb = YepStr.Text + " MB"
						YepStr.Dispose()
					End If
					Dim x As Integer = 2
					Dim YepFin As New ListViewItem
					YepFin.Text = My.Computer.FileSystem.GetName(FLocation)
					Dim YepA() As String
					' After the file name, the row's sub-items are the extension, the size text,
					' "Ready" and the full path, in that order.
					YepA = {My.Computer.FileSystem.GetFileInfo(FLocation).Extension, sizeKb, "Ready", FLocation}
					YepFin.SubItems.AddRange(YepA)
					' Each added row gets its own hidden ListBox on SFE. The row's Tag holds that
					' ListBox's name, and SFE.ListNumber is raised afterwards so the next name differs.
					Dim YepASD As New ListBox
					YepASD.Name = "list" & SFE.ListNumber.ToString
					YepFin.Tag = YepASD.Name
					YepASD.Visible = False
					SFE.Controls.Add(YepASD)
					SFE.ListView1.Items.Add(YepFin)
					SFE.ListNumber += 1
				Next
				' Return skips the message below, which is shown only when nothing is selected.
				Return
			End If
			MsgBox("No file(s) selected in the playlist.", MsgBoxStyle.Information)
		Catch YepEX As Exception
			' An exception, such as FileLen on a file that no longer exists, stops the loop. Rows
			' already added to SFE stay.
			MsgBox(YepEX.Message)
		End Try

	End Sub

	''' <summary>
	''' Reloads ListView1 from the chosen playlist, as Load does for the first one. When the
	''' selection is cleared, SelectedItem is Nothing, so ToString throws and the list stays
	''' cleared.
	''' </summary>
	Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
		Try
			ListView1.Items.Clear()
			' The playlist path is rebuilt from the displayed name plus ".PLXD", so it matches the
			' text removed when ListBox1 was filled.
			If FileIO.FileSystem.FileExists(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.SelectedItem.ToString & ".PLXD") Then
				Using YepFiles As New System.IO.StreamReader(FileIO.FileSystem.GetParentPath(My.Application.Info.DirectoryPath) & "\Playlists\" & ListBox1.SelectedItem.ToString & ".PLXD")
					For z = 0 To Val(YepFiles.ReadLine) - 1
						Dim YepStr As New RichTextBox

						YepStr.Text = YepFiles.ReadLine
						Dim YepPP As Integer = 0

						YepStr.Find(" \ ")

						YepPP = YepStr.SelectionStart

						YepStr.SelectionStart = 0
						YepStr.SelectionLength = YepPP

						Dim YepInfo As New ListViewItem
						YepInfo.Text = YepStr.SelectedText
						YepStr.SelectionStart = YepPP + 3
						YepStr.SelectionLength = YepStr.TextLength
						YepInfo.Tag = YepStr.SelectedText
						YepInfo.SubItems.Add(FileIO.FileSystem.GetFileInfo(YepStr.SelectedText).Extension)

						ListView1.Items.Add(YepInfo)
						YepStr.Dispose()
					Next
				End Using
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub Fbutton3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fbutton3.Load

	End Sub
End Class
