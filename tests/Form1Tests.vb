Imports System.IO
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub SeriesDownloadsEveryAddressSlowestCounterOutermost()
        Using s As New Server("r1_1_5.pdf", "r2_1_5.pdf", "r1_2_5.pdf", "r2_2_5.pdf", "r1_1_6.pdf", "r2_1_6.pdf", "r1_2_6.pdf", "r2_2_6.pdf")
            ' Three counters of two values each give eight addresses, and every one of them exists
            ' on the server.
            Run(Sub(f) f.Form1.DownloadSeries(s.Url & "r(1:2)_[1:2]_{5:6}.pdf", s.Out))
            Assert.Equal(New String() {"r1_1_5.pdf", "r1_1_6.pdf", "r1_2_5.pdf", "r1_2_6.pdf", "r2_1_5.pdf", "r2_1_6.pdf", "r2_2_5.pdf", "r2_2_6.pdf"}, s.Arrived())
            ' The () value changes on every request, but {} changes only after all four () and []
            ' pairs, so every ..._5 address comes before any ..._6.
            Assert.Equal(New String() {"r1_1_5.pdf", "r2_1_5.pdf", "r1_2_5.pdf", "r2_2_5.pdf", "r1_1_6.pdf", "r2_1_6.pdf", "r1_2_6.pdf", "r2_2_6.pdf"}, s.Requests)
            Assert.Equal("r2_2_6.pdf", File.ReadAllText(s.Out & "r2_2_6.pdf"))
        End Using
    End Sub

    <Fact>
    Public Sub RepeatedCounterTakesOneValueAndFailingAddressesAreSkipped()
        Using s As New Server("9/n9_1.txt", "11/n11_1.txt", "plain.txt")
            File.WriteAllText(s.Out & "plain.txt", "old")
            Run(Sub(f)
                    ' Both (9:11) counters take the same value, giving 9/n9_1, 10/n10_1 and
                    ' 11/n11_1. The 10 address gets a 404 and is passed over.
                    f.Form1.DownloadSeries(s.Url & "(9:11)/n(9:11)_[1:1].txt", s.Out)
                    ' With no counters, each bound pair is 0 to 0, so the address is fetched once,
                    ' unchanged, and replaces the old file.
                    f.Form1.DownloadSeries(s.Url & "plain.txt", s.Out)
                End Sub)
            Assert.Equal(New String() {"9/n9_1.txt", "10/n10_1.txt", "11/n11_1.txt", "plain.txt"}, s.Requests)
            Assert.Equal(New String() {"n11_1.txt", "n9_1.txt", "plain.txt"}, s.Arrived())
            Assert.Equal("plain.txt", File.ReadAllText(s.Out & "plain.txt"))
        End Using
    End Sub
End Class
