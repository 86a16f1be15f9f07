Imports System.IO
Imports Xunit

Public Class LinkTests

    ''' <summary>
    ''' Builds one anchor pointing at a file on the server, with the given text.
    ''' </summary>
    Private Shared Function Link(ByVal s As Server, ByVal sFile As String, ByVal sText As String) As String
        Link = "<a href=""" & s.Url & sFile & """>" & sText & "</a>"
    End Function

    <Fact>
    Public Sub Form3DownloadsTheLinksOfAFileUnderTheNamesTheScanBuilds()
        Using s As New Server("r.pdf", "z.zip")
            Dim l1 As String = Link(s, "r.pdf", "Report")
            Dim l2 As String = "text " & Link(s, "z.zip", "Zip")
            File.WriteAllLines(s.Root & "/links.html", New String() {l1, l2})
            Run(Sub(f) f.Form3.LoadAllLinksToFolder(s.Root & "/links.html", s.Out))
            Assert.Equal(New String() {"Report" & (l1.IndexOf(">") + 1) & "1.pdf", "Zip" & (l2.IndexOf(">") + 1) & "2.zip"}, s.Arrived())
        End Using
    End Sub

    <Fact>
    Public Sub Form3ReadsWholeLinesAndGoesOnPastShortAndSplitLinks()
        Using s As New Server("a,b.pdf", "d.pdf")
            ' The comma in the name shows that the line is read whole rather than cut at the
            ' comma.
            Dim l2 As String = Link(s, "a,b.pdf", "AB")
            Dim l5 As String = "<a href=""" & s.Url & "d.pdf"">"
            ' The first line has an empty address, two links are split over two lines, and the
            ' last target is missing on the server.
            File.WriteAllLines(s.Root & "/links.html", New String() {"<a href=>Top</a>", l2, "<a href=""" & s.Url & "c.pdf""", ">C</a>", l5, "Doc</a>", Link(s, "gone.pdf", "Gone")})
            Dim n As Integer
            Run(Sub(f) n = Boxes(Sub() f.Form3.LoadAllLinksToFolder(s.Root & "/links.html", s.Out)))
            ' Only one message box appears in all, though several links lead nowhere, and the scan
            ' keeps going past each of them.
            Assert.Equal(1, n)
            ' The d.pdf link has its text on the next line, so its name is built from empty text
            ' and the line's length, which is the position just past its final ">".
            Assert.Equal(New String() {l5.Length & "5.pdf", "AB" & (l2.IndexOf(">") + 1) & "2.pdf"}, s.Arrived())
        End Using
    End Sub

    <Fact>
    Public Sub Form3CountsHtmAsHtmlSkipsUntickedAndTakesTheOwnExtension()
        Using s As New Server("a.htm", "b.zip", "c.txt", "d.rar")
            File.WriteAllLines(s.Root & "/links.html", New String() {Link(s, "a.htm", "A"), Link(s, "b.zip", "B"), Link(s, "c.txt", "C"), Link(s, "d.rar", "D")})
            Run(Sub(f)
                    f.Abb.Show()
                    f.Abb.TéléchargerTousLesLiensDansUnFichierToolStripMenuItem.PerformClick()
                    f.Form3.CheckBox2.Checked = False
                    f.Form3.CheckBox4.Checked = True
                    f.Form3.TextBox1.Text = "txt"
                    f.Form3.Button1.PerformClick()
                    f.Form3.LoadAllLinksToFolder(s.Root & "/links.html", s.Out)
                End Sub)
            ' With CheckBox2 unticked and CheckBox4 carrying txt, only a.htm and c.txt are asked
            ' for; b.zip and d.rar are left.
            Assert.Equal(New String() {"a.htm", "c.txt"}, s.Requests)
        End Using
    End Sub

    <Fact>
    Public Sub Form2DownloadsThePageAndTheTargetsOfItsTickedLinks()
        Using s As New Server("r.pdf", "z.zip", "x.rar", "y.txt")
            File.WriteAllLines(s.Root & "/page.html", New String() {"<html><body>", Link(s, "r.pdf", "R"), Link(s, "z.zip", "Z"), Link(s, "x.rar", "X"), Link(s, "y.txt", "Y"), "</body></html>"})
            Run(Sub(f)
                    f.Abb.Show()
                    f.Abb.TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem.PerformClick()
                    f.Form2.TextBox2.Text = s.Url & "page.html"
                    ' Set directly, so Button2 finds a file name without the dialog being shown.
                    f.Form1.SaveFileDialog1.FileName = s.Out & "page.html"
                    f.Form2.Button2.PerformClick()
                End Sub)
            ' The page is requested first, then only the pdf and zip targets, which are the ones
            ' the default ticks pass.
            Assert.Equal(New String() {"page.html", "r.pdf", "z.zip"}, s.Requests)
            Assert.Equal(3, s.Arrived().Length)
        End Using
    End Sub
End Class
