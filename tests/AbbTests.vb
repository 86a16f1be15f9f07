Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class AbbTests

    ''' <summary>
    ''' help.html beside the test executable is the page that the help item and the language buttons
    ''' write.
    ''' </summary>
    Private Shared ReadOnly HelpFile As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "help.html")

    <Fact>
    Public Sub StartShowsForm1InsideAbbInEnglish()
        Run(Sub(f)
                ' Showing Abb places Form1 inside it, and the three captions check that English is
                ' the starting language.
                f.Abb.Show()
                Assert.Same(f.Abb, f.Form1.MdiParent)
                Assert.True(f.Form1.Visible)
                Assert.Equal("download", f.Form1.Command2.Text)
                Assert.Equal("Tools", f.Abb.AffichageToolStripMenuItem.Text)
                Assert.Equal("Web Address", f.Form2.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub RadioButtonsPutTheirLanguageOnEveryWindowAndTheHelpPage()
        Run(Sub(f)
                f.Abb.Show()
                ' Each row holds a radio button, the language table it should put in force, and a
                ' phrase the help page must then contain.
                For Each l As Object() In {New Object() {f.Abb.RadioButton1, f.Abb.LngFr, "Comment télécharger"},
                                          New Object() {f.Abb.RadioButton3, f.Abb.LngAr, "كيف تحمل"}}
                    CType(l(0), RadioButton).Checked = True
                    ' Each Line field of the table is expected on a fixed control of a different
                    ' window.
                    Dim t As EASY_PAGES_DOWNLOADER.Abb.Help = CType(l(1), EASY_PAGES_DOWNLOADER.Abb.Help)
                    Assert.Equal(t.Line1, f.Abb.Text)
                    Assert.Equal(t.Line2, f.Form1.Button1.Text)
                    Assert.Equal(t.Line14, f.Form2.Label1.Text)
                    Assert.Equal(t.Line20, f.Form3.Label2.Text)
                    Assert.Equal(t.Line24, f.Form4.Text)
                    Assert.Equal(t.Line25, f.web.Text)
                    Assert.Contains(CStr(l(2)), File.ReadAllText(HelpFile))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpWritesThePageAndShowsWebInsideAbb()
        Run(Sub(f)
                ' The page is deleted first, so the later check proves the menu item writes it
                ' anew.
                File.Delete(HelpFile)
                f.Abb.Show()
                f.Abb.MultiPageLoadingToolStripMenuItem.PerformClick()
                Assert.Same(f.Abb, f.web.MdiParent)
                Assert.True(f.web.Visible)
                ' The phrase is spelled exactly as the page writes it.
                Assert.Contains("How to dounload", File.ReadAllText(HelpFile))
            End Sub)
    End Sub
End Class
