' Reads a page address from the command line, downloads that page, and writes the distinct links
' in it that point to .swf, .flv and .f4v media, one per line, to FDTZ2.PXD in the application
' folder. The form's Load handler does all the work and ends the process, so the form is never
' displayed. Load deletes the old output, splits the argument and calls ListFlashAddresses. That
' method uses Richtextbox1 as a shared text buffer and uses it up one match at a time through Find
' and selection edits. It turns each match into an absolute address and adds it to the addresses
' list, which is the only thing written to the file. The three media passes run one after another
' over the same shrinking buffer.
Imports System.IO
''' <summary>
''' The ListBox controls and Label2 and Label4 are only read here, as search strings, replacement
''' pairs and delimiters. TextBox1 and WebClient1 are used only for the probe download.
''' </summary>
Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Richtextbox1 and addresses are never shown. One is the text buffer and the other the list
    ''' of unique addresses.
    ''' </summary>
    Dim Richtextbox1 As New RichTextBox
    Dim addresses As New ListBox
    ''' <summary>
    ''' Set in Load from the text after the pipe: 0 when that text is exactly "0", otherwise 1.
    ''' </summary>
    Dim flag As Integer = 0
    ''' <summary>
    ''' Holds the first non-empty command-line argument, and stays "" when there is none.
    ''' </summary>
    Dim argument As String = ""
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Deleting the previous output first means a run that fails, or has no usable
            ' argument, leaves no old list behind. The error raised when the file does not exist
            ' is swallowed.
            Kill(My.Application.Info.DirectoryPath & "\FDTZ2.PXD")
        Catch ex As Exception
        End Try
        ' Only the first non-empty argument is used. With none, the process ends at Finish
        ' without touching the network.
        For Each arg As String In My.Application.CommandLineArgs
            If arg <> "" Then
                argument = arg
                GoTo ArgumentFound
            End If
        Next arg
        GoTo Finish
ArgumentFound:
        Try
            ' An argument without "|" is ignored, so the process ends without any download. The
            ' expected form is "address|flag".
            If argument.Contains("|") Then
                Dim argumentText As New RichTextBox
                argumentText.Text = argument
                ' Removing the pipe first leaves the address as exactly the first pipeIndex
                ' characters, so it can be cut out and the flag left behind.
                argumentText.Find("|")
                Dim pipeIndex As Integer = argumentText.SelectionStart
                argumentText.SelectedText = ""
                argumentText.SelectionStart = 0
                argumentText.SelectionLength = pipeIndex
                Dim address As String = argumentText.SelectedText
                argumentText.SelectedText = ""
                ' Only the exact text "0" gives flag 0. Anything else gives 1, including an empty
                ' remainder from a trailing pipe.
                If argumentText.Text = "0" Then
                    flag = 0
                Else
                    flag = 1
                End If
                ' New Uri throws on a relative or malformed address. That error is caught below
                ' and shown in a message box.
                Call ListFlashAddresses(New Uri(address))
            End If
        Catch ex As Exception
            ' Errors from the download or the parsing are reported here, and the process then ends.
            MsgBox(ex.Message)
        End Try
Finish:
        End
    End Sub
    ''' <summary>
    ''' Downloads the page into Richtextbox1, which serves as the working text buffer: all
    ''' searching is done with Find and selection changes.
    ''' </summary>
    Private Sub ListFlashAddresses(ByVal page As System.Uri)
        ' DownloadString throws on network or HTTP failures. That happens before the writer is
        ' created, so no output file exists after such a run.
        Richtextbox1.Text = WebClient1.DownloadString(page.OriginalString)

        Dim codeBlocks As String = ""
        ' Each pass cuts the first "<code" … "</code>" block out of the buffer and appends it to
        ' codeBlocks. When the loop ends, all blocks are put in front of the remaining text, so
        ' their links are found first by the forward Finds below.
        While Richtextbox1.Text.Contains("</code>")
            Richtextbox1.Find("<code")
            Dim codeStart As Integer = Richtextbox1.SelectionStart
            Richtextbox1.Find("</code>", codeStart, RichTextBoxFinds.None)
            ' Adds 7, the length of "</code>", so the cut includes the closing tag. For
            ' "<code>x</code>" at 10, the close is at 17, codeEnd is 24 and the length is 14.
            Dim codeEnd As Integer = Richtextbox1.SelectionStart + 7
            Richtextbox1.SelectionStart = codeStart
            Richtextbox1.SelectionLength = codeEnd - codeStart
            Dim codeBlock As New RichTextBox
            ' The block is copied into its own box so the entity replacement below changes only
            ' this block and not the rest of the page.
            codeBlock.Text = Richtextbox1.SelectedText
            Richtextbox1.SelectedText = ""
            ' In blocks that mention a media extension, "&gt;" is decoded, so the resulting ">"
            ' characters act as stop points for the backward scan below.
            If codeBlock.Text.Contains(".swf") Or codeBlock.Text.Contains(".flv") Or codeBlock.Text.Contains(".f4v") Then
                codeBlock.Text = codeBlock.Text.Replace("&gt;", ">")
            End If
            codeBlocks = codeBlocks & codeBlock.Text
        End While
        ' Blocks keep their original order relative to each other. Only their position in the
        ' buffer changes.
        Richtextbox1.Text = codeBlocks & Richtextbox1.Text

        ' The writer creates or overwrites the output file. It stays open through all three passes
        ' and is closed only after the addresses are written.
        Dim writer As New StreamWriter(My.Application.Info.DirectoryPath & "\FDTZ2.PXD")
        ' Clearing the list means it holds only the addresses found in this call.
        If addresses.Items.Count > 0 Then
            addresses.Items.Clear()
        End If

        ' Each ListBox3 item is a search string. The inner loop repeats until the buffer no longer
        ' contains it. That depends on the link being removed from the buffer at the end of each
        ' iteration.
        For Each s2 As String In ListBox3.Items 'swf
            Do While Richtextbox1.Text.Contains(s2)
                Richtextbox1.Find(s2, RichTextBoxFinds.None)
                Dim richtextbox2 As New RichTextBox
                ' linkEnd is the index just past the 4-character extension. A match at 120 gives
                ' linkEnd 124, so the terminator character stays out of the link.
                Dim linkEnd As Integer = Richtextbox1.SelectionStart + 4
                ' The selection starts as the match itself. It moves one character to the left
                ' each time until the selected character equals Label2.Text, a single quote or
                ' ">". So the link starts right after the nearest such character before the match.
                Do Until Richtextbox1.SelectedText = Label2.Text Or Richtextbox1.SelectedText = "'" Or Richtextbox1.SelectedText = ">" Or Richtextbox1.SelectedText = "%27"
                    Richtextbox1.SelectionStart -= 1
                    Richtextbox1.SelectionLength = 1
                Loop
                ' Steps past the delimiter and selects up to linkEnd. For src="/m/a.swf" this
                ' yields /m/a.swf.
                Richtextbox1.SelectionStart += 1
                Richtextbox1.SelectionLength = linkEnd - Richtextbox1.SelectionStart
                richtextbox2.Text = Richtextbox1.SelectedText
                ' ListBox1 and ListBox2 are read as parallel lists: every occurrence of item o of
                ' ListBox1 is replaced by item o of ListBox2. The pairs are applied in list order,
                ' so a later pair can rewrite the output of an earlier one.
                For o As Integer = 0 To ListBox1.Items.Count - 1
                    Dim strV2 As String = CType(ListBox1.Items(o), String)
                    Do While richtextbox2.Text.Contains(strV2)
                        richtextbox2.Find(strV2, RichTextBoxFinds.None)
                        richtextbox2.SelectedText = CType(ListBox2.Items(o), String)
                    Loop
                Next o
                ' This loop sorts the link by its prefix: "//", "/", or an explicit http or https
                ' scheme. Only the "=" case goes round again, after trimming the link.
                Do While True
                    richtextbox2.SelectionStart = 0
                    richtextbox2.SelectionLength = 2
                    If richtextbox2.SelectedText = "//" Then
                        richtextbox2.SelectedText = ""
                        richtextbox2.Text = "http://" & richtextbox2.Text
                        GoTo KCC
                    Else
                        richtextbox2.SelectionStart = 0
                        richtextbox2.SelectionLength = 1
                        If richtextbox2.SelectedText = "/" Then
                            richtextbox2.SelectedText = ""
                            richtextbox2.Text = "http://" & page.Authority & "/" & richtextbox2.Text
                            GoTo KCC
                        Else
                            richtextbox2.SelectionLength = 7
                            If richtextbox2.SelectedText = "http://" Or richtextbox2.Text.StartsWith("https://") Then
                                GoTo KCC
                            Else
                                ' Everything up to and including the first "=" is dropped and the
                                ' link is checked again. "movie=/m/a.swf" becomes "/m/a.swf" and
                                ' is then handled as relative to the site root.
                                If richtextbox2.Text.Contains("=") Then
                                    richtextbox2.Find("=")
                                    richtextbox2.SelectionStart += 1
                                    richtextbox2.SelectionLength = richtextbox2.TextLength
                                    richtextbox2.Text = richtextbox2.SelectedText
                                Else
                                    ' What is left here is a plain relative path such as "m/a.swf"
                                    ' or "../m/a.swf". The steps below resolve it against the page
                                    ' address.
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                Loop

                ' The selection still starts at 0, so this checks the first three characters for a
                ' leading "../".
                richtextbox2.SelectionLength = 3
                If richtextbox2.SelectedText = "../" Then
                    Dim jh As New RichTextBox
                    jh.Text = richtextbox2.Text
                    jh.SelectionLength = 3 'otn ima za prhvurlqme
                    ' Removes every leading "../", so hj is the bare path. "../../m/a.swf" gives
                    ' "m/a.swf".
                    While jh.SelectedText = "../"
                        jh.SelectedText = ""
                        jh.SelectionLength = 3
                    End While
                    Dim hj As String = jh.Text
                    TextBox1.Text = ""
                    Try
                        ' Requests the bare path from the site root and reads at most 20 bytes.
                        ' The decoded length of that data picks how the link is resolved.
                        Dim astream As Stream = WebClient1.OpenRead("http://" & page.Authority & "/" & jh.Text)
                        Dim bstream(20) As Byte
                        astream.Read(bstream, 0, 20)
                        astream.Close()
                        TextBox1.Text = System.Text.Encoding.UTF7.GetString(bstream)
                        ' More than 15 decoded characters means the link is resolved against the
                        ' page's folders. Otherwise the bare path is placed directly under the
                        ' site root. An exception from the request takes the folder route as well.
                        If TextBox1.Text.Length > 15 Then
                            Dim parentSteps As Integer = 0
                            jh.Text = richtextbox2.Text
                            ' parentSteps is the number of "../" in the link. It is at least 1
                            ' here, because this branch requires a leading "../".
                            While jh.Text.Contains("../")
                                jh.Find("../")
                                jh.SelectedText = ""
                                parentSteps += 1
                            End While
                            ' From the end of the page address, the last "/" ends the page's folder and
                            ' each "../" steps one folder up.
                            jh.Text = page.OriginalString
                            ' The loop runs parentSteps + 1 times. The first pass strips the
                            ' page's file name, and each further pass climbs one folder.
                            For stepIndex As Integer = 0 To parentSteps
                                jh.Find("/", 8, RichTextBoxFinds.Reverse)
                                jh.SelectedText = "'"
                            Next
                            Dim folderEnd As Integer = jh.SelectionStart
                            jh.Text = page.OriginalString
                            jh.SelectionStart = folderEnd
                            jh.SelectionLength = jh.TextLength
                            jh.SelectedText = hj
                            richtextbox2.Text = jh.Text
                            GoTo KCC
                        Else
                            richtextbox2.Text = "http://" & page.Authority & "/" & hj
                            GoTo KCC
                        End If
                    Catch ex As Exception
                        ' When the probe request throws, the link is resolved against the page's
                        ' folders, exactly as in the branch for more than 15 characters.
                        Dim parentSteps As Integer = 0
                        jh.Text = richtextbox2.Text
                        While jh.Text.Contains("../")
                            jh.Find("../")
                            jh.SelectedText = ""
                            parentSteps += 1
                        End While
                        jh.Text = page.OriginalString
                        For stepIndex As Integer = 0 To parentSteps
                            jh.Find("/", 8, RichTextBoxFinds.Reverse)
                            jh.SelectedText = "'"
                        Next
                        Dim folderEnd As Integer = jh.SelectionStart
                        jh.Text = page.OriginalString
                        jh.SelectionStart = folderEnd
                        jh.SelectionLength = jh.TextLength
                        jh.SelectedText = hj
                        richtextbox2.Text = jh.Text
                        GoTo KCC

                    End Try
                End If
                ' This is reached only for a relative link without "../". Replacing every "/" in
                ' the page address with "'" leaves the caret just after the last slash.
                Dim abx As New RichTextBox
                abx.Text = page.AbsoluteUri
                Dim count1 As Integer = 0
                While abx.Text.Contains("/")
                    abx.Find("/")
                    abx.SelectedText = "'"
                End While
                count1 = abx.SelectionStart
                abx.Text = page.AbsoluteUri
                abx.SelectionStart = 0
                abx.SelectionLength = count1
                richtextbox2.Text = abx.SelectedText & richtextbox2.Text
KCC:
                richtextbox2.Text &= "http://"
                richtextbox2.SelectionStart = 0
                ' Decodes "&quot;" to the double quote held in Label4 and "&amp;" to "&". Then it
                ' removes commas, and backslashes such as those in script-escaped "\/".
                While richtextbox2.Text.Contains("&quot;")
                    richtextbox2.Find("&quot;")
                    richtextbox2.SelectedText = Label4.Text
                End While
                While richtextbox2.Text.Contains("&amp;")
                    richtextbox2.Find("&amp;")
                    richtextbox2.SelectedText = "&"
                End While
                While richtextbox2.Text.Contains(",")
                    richtextbox2.Find(",")
                    richtextbox2.SelectedText = ""
                End While
                While richtextbox2.Text.Contains("\")
                    richtextbox2.Find("\")
                    richtextbox2.SelectedText = ""
                End While
                While richtextbox2.Text.Contains("http://")

                    richtextbox2.Find("http://", 4, RichTextBoxFinds.None)
                    Dim nextStart As Integer = richtextbox2.SelectionStart
                    richtextbox2.SelectionStart = 0
                    richtextbox2.SelectionLength = nextStart
                    ' When only the sentinel is left, the text is cleared, and that ends the loop.
                    If richtextbox2.Text.Length = 7 Then
                        richtextbox2.Text = ""
                    Else
                        ' A piece is added only if it contains ".swf" and is not already listed.
                        ' The duplicate check compares exact strings, so addresses that differ
                        ' only in case are both kept.
                        If Not addresses.Items.Contains(richtextbox2.SelectedText) And richtextbox2.SelectedText.Contains(".swf") Then
                            addresses.Items.Add(richtextbox2.SelectedText)
                        End If
                        richtextbox2.SelectedText = ""
                    End If
                End While
                ' Richtextbox1 still has the link selected, from just after its delimiter to
                ' linkEnd. Deleting it removes this occurrence from the buffer, so the next Find
                ' reaches a later one.
                Richtextbox1.SelectedText = ""
            Loop
        Next
        ''''' FLV


        For Each s2 As String In ListBox4.Items 'flv
            ' The .flv pass repeats the .swf steps with ListBox4 items as search strings and KCCf
            ' as the join label. It works on whatever the .swf pass left in the buffer.
            Do While Richtextbox1.Text.Contains(s2)
                Richtextbox1.Find(s2, RichTextBoxFinds.None)
                Dim richtextbox2f As New RichTextBox
                ' As in the .swf pass, the link is taken to end four characters after the start of
                ' the match.
                Dim linkEnd As Integer = Richtextbox1.SelectionStart + 4
                Do Until Richtextbox1.SelectedText = Label2.Text Or Richtextbox1.SelectedText = "'" Or Richtextbox1.SelectedText = ">" Or Richtextbox1.SelectedText = "%27"
                    Richtextbox1.SelectionStart -= 1
                    Richtextbox1.SelectionLength = 1
                Loop
                Richtextbox1.SelectionStart += 1
                Richtextbox1.SelectionLength = linkEnd - Richtextbox1.SelectionStart
                richtextbox2f.Text = Richtextbox1.SelectedText
                For o As Integer = 0 To ListBox1.Items.Count - 1
                    Dim strV2 As String = CType(ListBox1.Items(o), String)
                    Do While richtextbox2f.Text.Contains(strV2)
                        richtextbox2f.Find(strV2, RichTextBoxFinds.None)
                        richtextbox2f.SelectedText = CType(ListBox2.Items(o), String)
                    Loop
                Next o
                ' Uses the same prefix rules as the .swf pass: "//" gets "http:", a leading "/"
                ' goes under the site root, a scheme is kept, and text up to "=" is dropped before
                ' checking again.
                Do While True
                    richtextbox2f.SelectionStart = 0
                    richtextbox2f.SelectionLength = 2
                    If richtextbox2f.SelectedText = "//" Then
                        richtextbox2f.SelectedText = ""
                        richtextbox2f.Text = "http://" & richtextbox2f.Text
                        GoTo KCCf
                    Else
                        richtextbox2f.SelectionStart = 0
                        richtextbox2f.SelectionLength = 1
                        If richtextbox2f.SelectedText = "/" Then
                            richtextbox2f.SelectedText = ""
                            richtextbox2f.Text = "http://" & page.Authority & "/" & richtextbox2f.Text
                            GoTo KCCf
                        Else
                            richtextbox2f.SelectionLength = 7
                            If richtextbox2f.SelectedText = "http://" Or richtextbox2f.Text.StartsWith("https://") Then
                                GoTo KCCf
                            Else
                                If richtextbox2f.Text.Contains("=") Then
                                    richtextbox2f.Find("=")
                                    richtextbox2f.SelectionStart += 1
                                    richtextbox2f.SelectionLength = richtextbox2f.TextLength
                                    richtextbox2f.Text = richtextbox2f.SelectedText
                                Else
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                Loop

                richtextbox2f.SelectionLength = 3
                ' A leading "../" is resolved by the same site-root probe and folder-climbing
                ' steps as in the .swf pass.
                If richtextbox2f.SelectedText = "../" Then
                    Dim jhf As New RichTextBox
                    jhf.Text = richtextbox2f.Text
                    jhf.SelectionLength = 3 'otn ima za prhvurlqme
                    While jhf.SelectedText = "../"
                        jhf.SelectedText = ""
                        jhf.SelectionLength = 3
                    End While
                    Dim hjf As String = jhf.Text
                    TextBox1.Text = ""
                    Try
                        Dim astreamf As Stream = WebClient1.OpenRead("http://" & page.Authority & "/" & jhf.Text)
                        Dim bstreamf(20) As Byte
                        astreamf.Read(bstreamf, 0, 20)
                        astreamf.Close()
                        TextBox1.Text = System.Text.Encoding.UTF7.GetString(bstreamf)
                        If TextBox1.Text.Length > 15 Then
                            Dim parentSteps As Integer = 0
                            jhf.Text = richtextbox2f.Text
                            While jhf.Text.Contains("../")
                                jhf.Find("../")
                                jhf.SelectedText = ""
                                parentSteps += 1
                            End While
                            jhf.Text = page.OriginalString
                            ' Runs parentSteps + 1 passes, each hiding the last remaining slash
                            ' after index 8, so folderEnd ends up just past the folder that the
                            ' link's "../" steps reach.
                            For stepIndex As Integer = 0 To parentSteps
                                jhf.Find("/", 8, RichTextBoxFinds.Reverse)
                                jhf.SelectedText = "'"
                            Next
                            Dim folderEnd As Integer = jhf.SelectionStart
                            jhf.Text = page.OriginalString
                            jhf.SelectionStart = folderEnd
                            jhf.SelectionLength = jhf.TextLength
                            jhf.SelectedText = hjf
                            richtextbox2f.Text = jhf.Text
                            GoTo KCCf
                        Else
                            richtextbox2f.Text = "http://" & page.Authority & "/" & hjf
                            GoTo KCCf
                        End If
                    Catch ex As Exception
                        Dim parentSteps As Integer = 0
                        jhf.Text = richtextbox2f.Text
                        While jhf.Text.Contains("../")
                            jhf.Find("../")
                            jhf.SelectedText = ""
                            parentSteps += 1
                        End While
                        jhf.Text = page.OriginalString
                        For stepIndex As Integer = 0 To parentSteps
                            jhf.Find("/", 8, RichTextBoxFinds.Reverse)
                            jhf.SelectedText = "'"
                        Next
                        Dim folderEnd As Integer = jhf.SelectionStart
                        jhf.Text = page.OriginalString
                        jhf.SelectionStart = folderEnd
                        jhf.SelectionLength = jhf.TextLength
                        jhf.SelectedText = hjf
                        richtextbox2f.Text = jhf.Text
                        GoTo KCCf
                    End Try
                End If
                ' Plain relative links get the page address up to and including its last slash as
                ' their prefix.
                Dim abxf As New RichTextBox
                abxf.Text = page.AbsoluteUri
                Dim count1f As Integer = 0
                While abxf.Text.Contains("/")
                    abxf.Find("/")
                    abxf.SelectedText = "'"
                End While
                count1f = abxf.SelectionStart
                abxf.Text = page.AbsoluteUri
                abxf.SelectionStart = 0
                abxf.SelectionLength = count1f
                richtextbox2f.Text = abxf.SelectedText & richtextbox2f.Text
KCCf:
                ' Appends the same sentinel as in the .swf pass, followed by the same entity
                ' decoding and comma and backslash removal.
                richtextbox2f.Text &= "http://"
                richtextbox2f.SelectionStart = 0
                While richtextbox2f.Text.Contains("&quot;")
                    richtextbox2f.Find("&quot;")
                    richtextbox2f.SelectedText = Label4.Text
                End While
                While richtextbox2f.Text.Contains("&amp;")
                    richtextbox2f.Find("&amp;")
                    richtextbox2f.SelectedText = "&"
                End While
                While richtextbox2f.Text.Contains(",")
                    richtextbox2f.Find(",")
                    richtextbox2f.SelectedText = ""
                End While
                While richtextbox2f.Text.Contains("\")
                    richtextbox2f.Find("\")
                    richtextbox2f.SelectedText = ""
                End While
                While richtextbox2f.Text.Contains("http://")

                    richtextbox2f.Find("http://", 4, RichTextBoxFinds.None)
                    Dim nextStart As Integer = richtextbox2f.SelectionStart
                    richtextbox2f.SelectionStart = 0
                    richtextbox2f.SelectionLength = nextStart
                    If richtextbox2f.Text.Length = 7 Then
                        richtextbox2f.Text = ""
                    Else
                        ' Only pieces containing ".flv" are kept here. Because all three passes
                        ' share one list, an address already added by the .swf pass is not added
                        ' again.
                        If Not addresses.Items.Contains(richtextbox2f.SelectedText) And richtextbox2f.SelectedText.Contains(".flv") Then
                            addresses.Items.Add(richtextbox2f.SelectedText)
                        End If
                        richtextbox2f.SelectedText = ""
                    End If
                End While
                ' Removes the link from the buffer so the Contains check on s2 moves forward.
                Richtextbox1.SelectedText = ""

            Loop
        Next


        ''''''F4V
        For Each s2 As String In ListBox5.Items 'f4v
            ' The .f4v pass repeats the same steps with ListBox5 items as search strings and KCCh
            ' as the join label, on the buffer left by the two earlier passes.
            Do While Richtextbox1.Text.Contains(s2)
                Richtextbox1.Find(s2, RichTextBoxFinds.None)
                Dim richtextbox2 As New RichTextBox
                ' The link end is the match start plus four, the length of ".f4v".
                Dim linkEnd As Integer = Richtextbox1.SelectionStart + 4
                Do Until Richtextbox1.SelectedText = Label2.Text Or Richtextbox1.SelectedText = "'" Or Richtextbox1.SelectedText = ">" Or Richtextbox1.SelectedText = "%27"
                    Richtextbox1.SelectionStart -= 1
                    Richtextbox1.SelectionLength = 1
                Loop
                Richtextbox1.SelectionStart += 1
                Richtextbox1.SelectionLength = linkEnd - Richtextbox1.SelectionStart
                richtextbox2.Text = Richtextbox1.SelectedText
                For o As Integer = 0 To ListBox1.Items.Count - 1
                    Dim strV2 As String = CType(ListBox1.Items(o), String)
                    Do While richtextbox2.Text.Contains(strV2)
                        richtextbox2.Find(strV2, RichTextBoxFinds.None)
                        richtextbox2.SelectedText = CType(ListBox2.Items(o), String)
                    Loop
                Next o
                Do While True
                    richtextbox2.SelectionStart = 0
                    richtextbox2.SelectionLength = 2
                    If richtextbox2.SelectedText = "//" Then
                        richtextbox2.SelectedText = ""
                        richtextbox2.Text = "http://" & richtextbox2.Text
                        GoTo KCCh
                    Else
                        richtextbox2.SelectionStart = 0
                        richtextbox2.SelectionLength = 1
                        If richtextbox2.SelectedText = "/" Then
                            richtextbox2.SelectedText = ""
                            richtextbox2.Text = "http://" & page.Authority & "/" & richtextbox2.Text
                            GoTo KCCh
                        Else
                            richtextbox2.SelectionLength = 7
                            If richtextbox2.SelectedText = "http://" Or richtextbox2.Text.StartsWith("https://") Then
                                GoTo KCCh
                            Else
                                If richtextbox2.Text.Contains("=") Then
                                    richtextbox2.Find("=")
                                    richtextbox2.SelectionStart += 1
                                    richtextbox2.SelectionLength = richtextbox2.TextLength
                                    richtextbox2.Text = richtextbox2.SelectedText
                                Else
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                Loop

                richtextbox2.SelectionLength = 3
                ' Leading "../" links again go through the site-root probe. If it returns more
                ' than 15 characters or fails, they are resolved against the page's folders.
                ' Otherwise the bare path is placed under the root.
                If richtextbox2.SelectedText = "../" Then
                    Dim jh As New RichTextBox
                    jh.Text = richtextbox2.Text
                    jh.SelectionLength = 3 'otn ima za prhvurlqme
                    While jh.SelectedText = "../"
                        jh.SelectedText = ""
                        jh.SelectionLength = 3
                    End While
                    Dim hj As String = jh.Text
                    TextBox1.Text = ""
                    Try
                        Dim astream As Stream = WebClient1.OpenRead("http://" & page.Authority & "/" & jh.Text)
                        Dim bstream(20) As Byte
                        astream.Read(bstream, 0, 20)
                        astream.Close()
                        TextBox1.Text = System.Text.Encoding.UTF7.GetString(bstream)
                        If TextBox1.Text.Length > 15 Then
                            Dim parentSteps As Integer = 0
                            jh.Text = richtextbox2.Text
                            While jh.Text.Contains("../")
                                jh.Find("../")
                                jh.SelectedText = ""
                                parentSteps += 1
                            End While
                            jh.Text = page.OriginalString
                            For stepIndex As Integer = 0 To parentSteps
                                jh.Find("/", 8, RichTextBoxFinds.Reverse)
                                jh.SelectedText = "'"
                            Next
                            Dim folderEnd As Integer = jh.SelectionStart
                            jh.Text = page.OriginalString
                            jh.SelectionStart = folderEnd
                            jh.SelectionLength = jh.TextLength
                            jh.SelectedText = hj
                            richtextbox2.Text = jh.Text
                            GoTo KCCh
                        Else
                            richtextbox2.Text = "http://" & page.Authority & "/" & hj
                            GoTo KCCh
                        End If
                    Catch ex As Exception
                        Dim parentSteps As Integer = 0
                        jh.Text = richtextbox2.Text
                        While jh.Text.Contains("../")
                            jh.Find("../")
                            jh.SelectedText = ""
                            parentSteps += 1
                        End While
                        jh.Text = page.OriginalString
                        For stepIndex As Integer = 0 To parentSteps
                            jh.Find("/", 8, RichTextBoxFinds.Reverse)
                            jh.SelectedText = "'"
                        Next
                        Dim folderEnd As Integer = jh.SelectionStart
                        jh.Text = page.OriginalString
                        jh.SelectionStart = folderEnd
                        jh.SelectionLength = jh.TextLength
                        jh.SelectedText = hj
                        richtextbox2.Text = jh.Text
                        GoTo KCCh

                    End Try
                End If
                ' Plain relative links are prefixed with the page address cut after its last
                ' slash.
                Dim abx As New RichTextBox
                abx.Text = page.AbsoluteUri
                Dim count1 As Integer = 0
                While abx.Text.Contains("/")
                    abx.Find("/")
                    abx.SelectedText = "'"
                End While
                count1 = abx.SelectionStart
                abx.Text = page.AbsoluteUri
                abx.SelectionStart = 0
                abx.SelectionLength = count1
                richtextbox2.Text = abx.SelectedText & richtextbox2.Text

KCCh:
                ' Sentinel for the split loop, followed by the same decoding and cleanup as in the
                ' other passes.
                richtextbox2.Text &= "http://"
                richtextbox2.SelectionStart = 0
                While richtextbox2.Text.Contains("&quot;")
                    richtextbox2.Find("&quot;")
                    richtextbox2.SelectedText = Label4.Text
                End While
                While richtextbox2.Text.Contains("&amp;")
                    richtextbox2.Find("&amp;")
                    richtextbox2.SelectedText = "&"
                End While
                While richtextbox2.Text.Contains(",")
                    richtextbox2.Find(",")
                    richtextbox2.SelectedText = ""
                End While
                While richtextbox2.Text.Contains("\")
                    richtextbox2.Find("\")
                    richtextbox2.SelectedText = ""
                End While
                While richtextbox2.Text.Contains("http://")

                    richtextbox2.Find("http://", 4, RichTextBoxFinds.None)
                    Dim nextStart As Integer = richtextbox2.SelectionStart
                    richtextbox2.SelectionStart = 0
                    richtextbox2.SelectionLength = nextStart
                    If richtextbox2.Text.Length = 7 Then
                        richtextbox2.Text = ""
                    Else
                        ' Only pieces containing ".f4v" are added, and duplicates across all three
                        ' passes are skipped.
                        If Not addresses.Items.Contains(richtextbox2.SelectedText) And richtextbox2.SelectedText.Contains(".f4v") Then
                            addresses.Items.Add(richtextbox2.SelectedText)
                        End If
                        richtextbox2.SelectedText = ""
                    End If
                End While
                ' Deleting the selected link lets the Contains check on s2 eventually fail, which
                ' ends this pass.
                Richtextbox1.SelectedText = ""

            Loop
        Next

        ' The buffer is no longer needed once every pass has run.
        Richtextbox1.Text = ""
        ' Addresses are written in the order they were first found: links inside code blocks first
        ' within each pass, then the .swf, .flv and .f4v passes in turn.
        For Each item As Object In addresses.Items
            Try
                ' If writing one address fails, that address is skipped and the rest are still
                ' written.
                writer.WriteLine(item)
            Catch ex As Exception
            End Try
        Next
        ' Closing flushes the file. The End after it stops the process here, so Load's own End
        ' runs only when no address was processed or an error was caught.
        writer.Close()
        End
    End Sub
End Class
