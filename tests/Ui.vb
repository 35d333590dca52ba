''' <summary>
''' The main program's windows in this process, used as a user uses them. My.Application.Info of
''' FM30 points at this folder, so the playlists live in ..\Playlists from here.
''' </summary>
Friend Module Ui
    Public ReadOnly DataFolder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
    Public ReadOnly PlaylistFolder As String = Path.Combine(Path.GetDirectoryName(DataFolder), "Playlists")

    Public Function Forms() As WindowsApplication1.My.MyProject.MyForms
        Return WindowsApplication1.My.MyProject.Forms
    End Function

    ''' <summary>Closes every window, empties the Playlists folder, writes the given playlists
    ''' and opens a new main window. The helper programs and templates of out/Data are copied
    ''' beside FM30 here, and xdg-open's stand-in logs to a new file.</summary>
    Public Function Start(ByVal ParamArray playlists As String()) As Form1
        Dim built As String = Path.Combine(BuiltRoot(), "Data")
        For Each file As String In Directory.GetFiles(built, "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(DataFolder, file.Substring(built.Length + 1))
            If Not IO.File.Exists(target) Then
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                IO.File.Copy(file, target)
            End If
        Next
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Path.Combine(NewFolder(), "opened.log"))
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        If Directory.Exists(PlaylistFolder) Then Directory.Delete(PlaylistFolder, True)
        Directory.CreateDirectory(PlaylistFolder)
        For Each name As String In playlists
            WritePlaylist(name)
        Next
        Dim main As Form1 = Forms().Form1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>A playlist file: the count, then "name \ path" lines, as UTF-16.</summary>
    Public Sub WritePlaylist(ByVal name As String, ByVal ParamArray files As String())
        Dim lines As New List(Of String) From {files.Length.ToString()}
        lines.AddRange(files.Select(Function(f) Path.GetFileNameWithoutExtension(f) & " \ " & f))
        IO.File.WriteAllText(Path.Combine(PlaylistFolder, name & ".PLXD"), String.Join(vbCrLf, lines), Text.Encoding.Unicode)
    End Sub

    Public Function ReadPlaylist(ByVal name As String) As String()
        Return IO.File.ReadAllLines(Path.Combine(PlaylistFolder, name & ".PLXD"))
    End Function

    ''' <summary>Flash files of any bytes in a new folder.</summary>
    Public Function MediaFiles(ByVal ParamArray names As String()) As String()
        Dim folder As String = NewFolder()
        Return names.Select(Function(n)
                                IO.File.WriteAllText(Path.Combine(folder, n), n)
                                Return Path.Combine(folder, n)
                            End Function).ToArray()
    End Function

    ''' <summary>Calls a control's protected On... method, as the user's input would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, {args})
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Clicks an item of a drop-down that is up as the mouse does, which moves over the
    ''' item and is released there; Mono's PerformClick leaves out the drop-down's ItemClicked.</summary>
    Public Sub ClickItem(ByVal item As ToolStripItem)
        Dim pointer As New MouseEventArgs(MouseButtons.Left, 1, item.Bounds.X + 5, item.Bounds.Y + 5, 0)
        Raise(item.Owner, "OnMouseMove", pointer)
        Raise(item.Owner, "OnMouseUp", pointer)
    End Sub

    ''' <summary>Presses a key on the keyboard with the window focused, through xdotool; Mono's
    ''' SendKeys sends no function keys.</summary>
    Public Sub PressKey(ByVal window As Form, ByVal key As String)
        Run("xdotool", "windowfocus " & window.Handle.ToString())
        Run("xdotool", "key " & key)
    End Sub

    ''' <summary>Opens a modal window with open and, once it is up, does act in it: a Windows Forms
    ''' timer ticks inside the window's own message loop. If act fails, the modal windows are
    ''' closed so that open returns, and the failure is thrown.</summary>
    Public Sub WhileModal(ByVal act As Action, ByVal open As Action)
        Dim timer As New Timer With {.Interval = 300}
        Dim failure As Exception = Nothing
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Try
                                       act()
                                   Catch ex As Exception
                                       failure = ex
                                       For Each modal As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           modal.Close()
                                       Next
                                   End Try
                               End Sub
        timer.Start()
        open()
        If failure IsNot Nothing Then Throw New InvalidOperationException("In the modal window: " & failure.Message, failure)
    End Sub

    ''' <summary>A control of a window by its name, for the windows whose controls have the same
    ''' names but whose classes differ.</summary>
    Public Function Part(ByVal window As Form, ByVal name As String) As Object
        Return window.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(window, Nothing)
    End Function

    ''' <summary>What xdg-open's stand-in, a process of its own, was asked to open since Start.</summary>
    Public Function Opened() As String()
        Dim log As String = Environment.GetEnvironmentVariable("XDG_OPEN_LOG")
        Dim limit As Date = Date.Now.AddSeconds(10)
        Do Until IO.File.Exists(log) Or Date.Now > limit
            Threading.Thread.Sleep(50)
        Loop
        Threading.Thread.Sleep(100)
        Return If(IO.File.Exists(log), IO.File.ReadAllLines(log), New String() {})
    End Function

    ''' <summary>Answers the open file, save file or folder dialog that is up with path.</summary>
    Public Sub Choose(ByVal path As String)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().Last()
        For Each control As Object In dialog.Controls
            If control.GetType().Name = "FolderBrowserTreeView" Then
                control.SelectedPath = path
                Answer("OK")
                Return
            End If
            If TypeOf control Is ComboBox AndAlso control.DropDownStyle = ComboBoxStyle.DropDown Then control.Text = path
        Next
        Answer("Open")
        Answer("Save")
    End Sub

    ''' <summary>How many message boxes Answering has answered.</summary>
    Public Answered As Integer

    ''' <summary>Does action while every message box that comes up is answered with answer, or
    ''' with OK where it has no such button.</summary>
    Public Sub Answering(ByVal answer As String, ByVal action As Action)
        Dim answerer As New Timer With {.Interval = 200}
        AddHandler answerer.Tick, Sub()
                                      If Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name.Contains("MessageBox")) Then
                                          Answered += 1
                                          If Not Ui.Answer(answer) Then Ui.Answer("OK")
                                      End If
                                  End Sub
        answerer.Start()
        Try
            action()
        Finally
            answerer.Stop()
        End Try
    End Sub

    ''' <summary>Lets the windows run until done, answering each message box with answer.</summary>
    Public Sub WaitUntil(ByVal done As Func(Of Boolean), Optional ByVal answer As String = "OK")
        Dim limit As Date = Date.Now.AddSeconds(60)
        Answering(answer, Sub()
                              Do Until done() Or Date.Now > limit
                                  Application.DoEvents()
                                  Threading.Thread.Sleep(20)
                              Loop
                          End Sub)
    End Sub

    ''' <summary>Clicks the button with this text in the newest open window that has one, such as
    ''' a message box's "OK" or "Yes".</summary>
    Public Function Answer(ByVal text As String) As Boolean
        For Each open As Form In Application.OpenForms.Cast(Of Form)().Reverse()
            For Each button As Button In open.Controls.OfType(Of Button)()
                If button.Text.Replace("&", "") = text Then
                    button.PerformClick()
                    Return True
                End If
            Next
        Next
        Return False
    End Function
End Module
