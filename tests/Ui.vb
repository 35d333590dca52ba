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
    ''' and opens a new main window.</summary>
    Public Function Start(ByVal ParamArray playlists As String()) As Form1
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

    ''' <summary>Opens a modal window with open and, once it is up, does act in it: a Windows Forms
    ''' timer ticks inside the window's own message loop.</summary>
    Public Sub WhileModal(ByVal act As Action, ByVal open As Action)
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   act()
                               End Sub
        timer.Start()
        open()
    End Sub

    ''' <summary>Clicks the button with this text in the newest open window that has one, such as
    ''' a message box's "OK" or "Yes".</summary>
    Public Sub Answer(ByVal text As String)
        For Each open As Form In Application.OpenForms.Cast(Of Form)().Reverse()
            For Each button As Button In open.Controls.OfType(Of Button)()
                If button.Text.Replace("&", "") = text Then
                    button.PerformClick()
                    Return
                End If
            Next
        Next
    End Sub
End Module
