Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title and author line of the current language table.
        Label1.Text = Abb.LngDef.Line1
    End Sub
End Class
