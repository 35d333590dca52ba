' Stand-in for the product's packager programs PGE.exe, FGE.exe and SSE.exe, which are not among
' the sources: one small program built under the three names. It reads the single argument its
' caller builds and the settings file the caller wrote beside it, and writes the output file as a
' zip holding the player template, the movie(s), their additional files and the settings.
'   PGE (SFE):            name.exe|movie|additional file|...|target folder
'   FGE (gallery), SSE:   movie>additional?additional?|movie>|...|output file
Module Packager

    Function Main(ByVal args As String()) As Integer
        ' The callers start it as "<folder>\PGE.exe"; under Mono the backslash is no separator.
        Dim location As String = Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c)
        Dim program As String = Path.GetFileNameWithoutExtension(location).ToUpperInvariant()
        Dim here As String = Path.GetDirectoryName(location)
        Dim parts As String() = String.Join(" ", args).Split("|"c)
        Dim settingsFile As String, templates As String, output As String
        Dim movies As New List(Of KeyValuePair(Of String, String()))
        If program = "PGE" Then
            settingsFile = "SetSFE.txt"
            templates = "FPEP"
            output = Path.Combine(parts(parts.Length - 1), parts(0))
            movies.Add(New KeyValuePair(Of String, String())(parts(1), parts.Skip(2).Take(parts.Length - 3).ToArray()))
        Else
            settingsFile = If(program = "SSE", "SetSSM.txt", "SetFGM.txt")
            templates = If(program = "SSE", "FPEP2", "FPEP3")
            output = parts(parts.Length - 1)
            For Each item As String In parts.Take(parts.Length - 1)
                Dim movieAndFiles As String() = item.Split(">"c)
                movies.Add(New KeyValuePair(Of String, String())(movieAndFiles(0), movieAndFiles(1).Split(New Char() {"?"c}, StringSplitOptions.RemoveEmptyEntries)))
            Next
        End If

        ' A single .flv or .f4v plays in the video player template (FPEE); everything else in FPEP.
        Dim video As Boolean = program = "PGE" AndAlso Path.GetExtension(movies(0).Key).ToLowerInvariant() <> ".swf"
        Dim template As String = Path.Combine(here, templates, If(video, "FPEE.exe", "FPEP.exe"))
        Dim settings As String = Path.Combine(here, settingsFile)

        If File.Exists(output) Then File.Delete(output)
        Using zip As ZipArchive = ZipFile.Open(output, ZipArchiveMode.Create)
            zip.CreateEntryFromFile(template, Path.GetFileName(template))
            For Each movie As KeyValuePair(Of String, String()) In movies
                zip.CreateEntryFromFile(movie.Key, Path.GetFileName(movie.Key))
                For Each additional As String In movie.Value
                    zip.CreateEntryFromFile(additional, Path.GetFileName(additional))
                Next
            Next
            zip.CreateEntryFromFile(settings, "settings.txt")
        End Using
        Return 0
    End Function
End Module
