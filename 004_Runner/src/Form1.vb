Public Class Form1
    ''' <summary>
    ''' Folder of the running executable; both the menu entry's script path and the FM30.exe path
    ''' are built from it.
    ''' </summary>
    Dim appPath As String = My.Application.Info.DirectoryPath

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim menu As Microsoft.Win32.RegistryKey
        ' Registering under the current user's Internet Explorer MenuExt key adds a context-menu
        ' entry whose default value points at the HTML script beside this program.
        menu = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\MenuExt\")
        Dim menuflash As Microsoft.Win32.RegistryKey
        menuflash = menu.CreateSubKey("Download flash files with Flash Manager 3.1")
        menuflash.SetValue("", appPath & "\IESCRIPT.html")

        Dim p As System.Diagnostics.Process
        Try

            Dim Reg As Microsoft.Win32.RegistryKey
            Reg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MelraTo\Flash Manager 3.1")
            ' Both values are cleared first, so only one of them carries this run's arguments.
            Reg.SetValue("loc", "")
            Reg.SetValue("net", "")
            For Each running As System.Diagnostics.Process In System.Diagnostics.Process.GetProcesses
                Try
                    ' ProcessName has no extension, so ".exe" is appended before the
                    ' case-sensitive comparison.
                    If running.ProcessName & ".exe" = "FM30.exe" Then
                        Dim Args As String = ""
                        For Each arg In My.Application.CommandLineArgs
                            ' Arguments are joined with a trailing space; for example, "a" and "b"
                            ' become "a b ".
                            If arg <> "" Then Args = Args & arg & " "
                        Next
                        ' A leading "|" sends the text to "net", and anything else goes to "loc".
                        If Args.Length > 0 AndAlso Args.Chars(0) = "|" Then
                            Reg.SetValue("net", Args)
                        Else
                            Reg.SetValue("loc", Args)
                        End If
                        ' Jumps straight to End, so no second copy is started when one is already
                        ' running.
                        GoTo Finish
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Next

            Dim Args_ As String = ""
            For Each arg In My.Application.CommandLineArgs
                If arg <> "" Then Args_ = Args_ & arg & " "
            Next
            Try
                ' With no arguments, Chars(0) throws, the empty catch swallows it, and both values
                ' stay empty.
                If Args_.Chars(0) = "|" Then
                    Reg.SetValue("net", Args_)
                Else
                    Reg.SetValue("loc", Args_)
                End If
            Catch ex As Exception
            End Try

            p = New System.Diagnostics.Process()
            ' Joined with the system's separator: Mono takes a program started as "...\Data\FM30.exe"
            ' to live in the folder above, where it does not find the assemblies beside it.
            p.StartInfo.FileName = IO.Path.Combine(appPath, "Data", "FM30.exe")
            p.StartInfo.Arguments = "|x"
            p.Start()

' End stops the whole application while the form is still loading, so the form is never shown.
Finish:
            End
        Catch ex As Exception
            MsgBox(ex.Message)
            End
        End Try
    End Sub
End Class
