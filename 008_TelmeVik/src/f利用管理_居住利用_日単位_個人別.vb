''' <summary>
''' The day-unit residence page's form (its controls are built in the designer partials); no code opens it.
''' </summary>
Partial Class f利用管理_居住利用_日単位_個人別

    Private Sub My一覧SelectList_日常業務_付帯1_Load(sender As System.Object, e As System.EventArgs) Handles My一覧SelectList_日常業務_付帯1.Load

    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
