Imports System.IO


Public Class Form3
    Public bIsOk As Boolean
    Public bDownloaded As Boolean
    Sub LoadAllLinksToFolder(ByVal sFileUrl As String, ByVal sDist As String)
        Cursor = Cursors.WaitCursor

        ' An error in reading the file ends the scan with its message. A link that fails to download
        ' is skipped, and msg2 tells of it at the end.
        On Error GoTo Failed

        Dim nI As Long
        Dim I As Long
        Dim nLenOfChar As Long
        Dim nLinkFound As Long
        Dim nNameLen As Long
        Dim nExtFound As Long
        Dim nLine As Long
        Dim sLine As String
        Dim sFileToDownLoadFrm As String
        Dim sLink As String
        Dim sLinkName As String
        Dim sExt As String
        Dim sColumn As String
        Dim sLineNo As String
        Dim bFailed As Boolean

        'INIT THE VERIABLES
        sLink = ""
        sFileToDownLoadFrm = ""

        If File.Exists(sFileUrl) = False Then
            MsgBox(Abb.MsGDef.msg3)
            Exit Sub
        End If

        FileOpen(1, sFileUrl, OpenMode.Input) ' open file

        'READ FILE LINE BY LINE UNTIL EOF

        nLine = 0

        Do Until EOF(1)
            ' LineInput reads one whole line, so nLine is the line number.
            sLine = LineInput(1)

            nLine = nLine + 1 'count the lines

            'START READ FROM BEGINNING OF FILE 
            For nI = 1 To sLine.Length
                ' Near the end Mid gives fewer than 5 characters, so the "href=" test fails there;
                ' an empty line skips the loop.
                If Mid(sLine, nI, 5) = "href=" Or Mid(sLine, nI, 6) = "href =" Then

                    nLinkFound = 1 ' BEGIN NEW SEARCH FOR A LINK
                    sFileToDownLoadFrm = ""

                    If Mid(sLine, nI, 5) = "href=" Then
                        nLenOfChar = 5
                    Else
                        nLenOfChar = 6
                    End If

                    'FIND ALL LETTERS

                    For I = nI + nLenOfChar To sLine.Length
                        ' The link target runs up to the next ">" or the end of the line,
                        ' dropping every character equal to Form2.Button3.Tag.
                        If Mid(sLine, I, 1) = ">" Then
                            Exit For
                        Else
                            If Mid(sLine, I, 1) <> Form2.Button3.Tag Then
                                sFileToDownLoadFrm = sFileToDownLoadFrm + Mid(sLine, I, 1)
                            End If
                        End If
                    Next

                Else

                    'ANALYZE LINK ' IF WHOLE PART OF LINK IS FOUND ANALYZE IT
                    If nLinkFound = 1 And Mid(sLine, nI, 1) = ">" Then
                        ' Clearing the flag means only the first ">" after an href is analysed.
                        nLinkFound = 0

                        'GET FILETODOWNLOADNAME

                        sLinkName = ""

                        nNameLen = 0

                        For I = nI + 1 To sLine.Length

                            ' The name stops at ":", "/", "\" or "<", so it cannot add folders to
                            ' the save path.
                            If Mid(sLine, I, 1) <> ":" And Mid(sLine, I, 1) <> "/" And Mid(sLine, I, 1) <> "\" And Mid(sLine, I, 1) <> "<" And nNameLen < 20 And Mid(sLine, I, 1) <> Form2.Button3.Tag Then
                                sLinkName = sLinkName + Mid(sLine, I, 1)
                                nNameLen = nNameLen + 1

                            Else : Exit For
                            End If
                        Next

                        ' END GET FILETODOWNLOADNAME

                        ' GET EXT NAME
                        sExt = ""
                        nExtFound = 0
                        ' The extension is taken from the 8 characters before ">": for "ef=x.zip>"
                        ' the characters after "." give "zip". Near the start of a line the window is
                        ' shorter.
                        For I = Math.Max(1, nI - 8) To nI - 1
                            ' A "<" ends the search for this link only: it has no extension.
                            If Mid(sLine, I, 1) = "<" Then
                                ' RETURN NO EXT FOUND!
                                sExt = ""
                                Exit For
                            End If

                            If nExtFound = 1 And Mid(sLine, I, 1) <> " " And Mid(sLine, I, 1) <> Form2.Button3.Tag Then
                                sExt = sExt + Mid(sLine, I, 1)
                            End If

                            If Mid(sLine, I, 1) = "." Then
                                nExtFound = 1
                            End If

                        Next

                        'PUTT TOGETHET
                        sColumn = Str(nI)
                        sLineNo = Str(nLine)
                        ' Str puts a leading space before a positive number, as in Str(12) = " 12",
                        ' and Mid from 2 drops it.
                        sColumn = Mid(sColumn, 2, sColumn.Length - 1)
                        sLineNo = Mid(sLineNo, 2, sLineNo.Length - 1)

                        ' For example, text "Report" at column 35 of line 2 with "pdf" gives
                        ' "Report352.pdf".
                        sLinkName = sLinkName + sColumn + sLineNo + "." + sExt
                        sLinkName = Form1.FindJusqDSlash(sDist) & sLinkName 'ADD PATH 
                        bIsOk = IsOK(sExt)

                        If bIsOk Then bDownloaded = Form1.DownloadFile(sFileToDownLoadFrm, sLinkName)
                        If bIsOk And bDownloaded = False Then bFailed = True


                        'INITIALIZE
                        sLinkName = ""
                        sExt = ""

                    End If

                End If
            Next
        Loop
        Cursor = Cursors.Default ' cursor to default pointer shape!

        FileClose(1)
        If bFailed Then MsgBox(Abb.MsGDef.msg2)
        Exit Sub
Failed:
        Cursor = Cursors.Default
        FileClose(1)
        MsgBox(Err.Description)
    End Sub


    ''' <summary>
    ''' Matching lower-cases only the extension, so a caption must be lower case to match; "htm"
    ''' also counts as html.
    ''' </summary>
    Function IsOK(ByVal sEXT As String) As Boolean
        Dim b As Boolean = False

        If CheckBox1.Checked = True Then
            If CheckBox1.Text = LCase(sEXT) Or LCase(sEXT) = "htm" Then b = True
        End If

        If CheckBox2.Checked = True Then
            If CheckBox2.Text = LCase(sEXT) Then b = True
        End If

        If CheckBox3.Checked = True Then
            If CheckBox3.Text = LCase(sEXT) Then b = True
        End If

        If CheckBox4.Checked = True Then
            If CheckBox4.Text = LCase(sEXT) Then b = True
        End If

        If CheckBox5.Checked = True Then
            If CheckBox5.Text = LCase(sEXT) Then b = True
        End If

        IsOK = b
    End Function


    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim sFile_url As String
        Dim sDIST As String
        If Form1.CommonDialog1Open.FileName = "" Then MsgBox(Abb.MsGDef.msg4) : Exit Sub
        If Form1.SaveFileDialog1.FileName = "" Then MsgBox(Abb.MsGDef.msg5) : Exit Sub

        sFile_url = Form1.CommonDialog1Open.FileName 'SOURCE FILE dir\l.html
        sDIST = Form1.FindJusqDSlash(Form1.SaveFileDialog1.FileName) 'DIST
        MsgBox(Abb.MsGDef.msg6 + sFile_url + Abb.MsGDef.msg7 + sDIST)

        LoadAllLinksToFolder(sFile_url, sDIST)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.CommonDialog1Open.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form1.SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' This also fires on unchecking; the custom extension is then typed in TextBox1.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        TextBox1.Visible = True
        Button1.Visible = True
        CheckBox4.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Visible = False
        Button1.Visible = False

        CheckBox4.Text = TextBox1.Text

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        CheckBox4.Text = TextBox1.Text
        CheckBox4.Checked = True
    End Sub
End Class
