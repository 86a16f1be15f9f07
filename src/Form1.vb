Imports System.Text.RegularExpressions

Public Class Form1

    ''' <summary>
    ''' The part of a path up to and including its last "/" or "\".
    ''' </summary>
    Public Function FindJusqDSlash(ByVal sPath As String) As String
        FindJusqDSlash = Mid(sPath, 1, Math.Max(InStrRev(sPath, "/"), InStrRev(sPath, "\")))
    End Function

    ''' <summary>
    ''' Downloads sUrl to the file sDest, replacing one that is there. False when it fails.
    ''' </summary>
    Public Function DownloadFile(ByVal sUrl As String, ByVal sDest As String) As Boolean
        Try
            My.Computer.Network.DownloadFile(sUrl, sDest, "", "", False, 100000, True)
            DownloadFile = True
        Catch
            DownloadFile = False
        End Try
    End Function

    ''' <summary>
    ''' The bounds a:b of the first counter written sOpen & "a:b" & sClose in sUrl; 0 to 0 if none.
    ''' </summary>
    Function Counter(ByVal sUrl As String, ByVal sOpen As String, ByVal sClose As String) As Integer()
        Dim m As Match = Regex.Match(sUrl, Regex.Escape(sOpen) & "(\d+):(\d+)" & Regex.Escape(sClose))
        If m.Success Then Return New Integer() {CInt(m.Groups(1).Value), CInt(m.Groups(2).Value)}
        Return New Integer() {0, 0}
    End Function

    ''' <summary>
    ''' Every counter of that bracket kind in sUrl takes the value n.
    ''' </summary>
    Function PutCounter(ByVal sUrl As String, ByVal sOpen As String, ByVal sClose As String, ByVal n As Integer) As String
        PutCounter = Regex.Replace(sUrl, Regex.Escape(sOpen) & "\d+:\d+" & Regex.Escape(sClose), CStr(n))
    End Function

    ''' <summary>
    ''' Downloads every address of the series into the folder sDist: {a:b} is the slowest counter,
    ''' [a:b] the next and (a:b) the fastest. An address that fails is skipped.
    ''' </summary>
    Sub DownloadSeries(ByVal sUrl As String, ByVal sDist As String)
        Dim bAny As Boolean = False
        Dim c() As Integer = Counter(sUrl, "{", "}")
        Dim b() As Integer = Counter(sUrl, "[", "]")
        Dim a() As Integer = Counter(sUrl, "(", ")")
        Dim s As String
        Cursor = Cursors.WaitCursor
        For k As Integer = c(0) To c(1)
            For j As Integer = b(0) To b(1)
                For i As Integer = a(0) To a(1)
                    s = PutCounter(PutCounter(PutCounter(sUrl, "{", "}", k), "[", "]", j), "(", ")", i)
                    If DownloadFile(s, sDist & Mid(s, InStrRev(s, "/") + 1)) Then bAny = True
                Next
            Next
        Next
        Cursor = Cursors.Default
        If Not bAny Then MsgBox(Abb.MsGDef.msg2)
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click, Button1.Click
        If TextBox1.Text = "" Then MsgBox(Abb.MsGDef.msg1) : Exit Sub
        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName = "" Then MsgBox(Abb.MsGDef.msg8) : Exit Sub

        DownloadSeries(TextBox1.Text, FindJusqDSlash(SaveFileDialog1.FileName))
    End Sub
End Class
