''' <summary>
''' Downloads the page at the address in TextBox2 into the file named in Form1's save dialog. A new
''' Form3 then fetches the targets of that page's links into the same folder, using this form's
''' extension ticks. CheckBox4 carries a typed extension: ticking it shows TextBox1 and Button1,
''' typing there labels and ticks the box, and Button1 hides them again.
''' </summary>
Public Class Form2

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox2.Text = "" Then MsgBox(Abb.MsGDef.msg1) : Exit Sub
        ' The name comes from Button3, which opens that shared dialog; this handler never chooses
        ' one itself.
        If Form1.SaveFileDialog1.FileName = "" Then MsgBox(Abb.MsGDef.msg5) : Exit Sub

        ' The page is saved under the name typed in the save dialog, then scanned as a file of links
        ' by Form3, with the extensions ticked here.
        Dim sPage As String = Form1.SaveFileDialog1.FileName
        If Not Form1.DownloadFile(TextBox2.Text, sPage) Then MsgBox(Abb.MsGDef.msg2) : Exit Sub
        Using f As New Form3
            For Each c As CheckBox In New CheckBox() {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5}
                ' Boxes are matched by name, so Form3 needs top-level check boxes named like
                ' these. The label is copied too, which carries a typed extension over.
                CType(f.Controls(c.Name), CheckBox).Checked = c.Checked
                f.Controls(c.Name).Text = c.Text
            Next
            ' The link targets land in the folder of the saved page.
            f.LoadAllLinksToFolder(sPage, Form1.FindJusqDSlash(sPage))
        End Using
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form1.SaveFileDialog1.ShowDialog()
    End Sub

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
