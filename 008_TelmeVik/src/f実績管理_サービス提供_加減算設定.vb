''' <summary>
''' Attaches handlers to PictureBox1's Click event and zBase実績事象_項目無し's Paint event; both handler
''' bodies are empty.
''' </summary>
Public Class f実績管理_サービス提供_加減算設定

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles zBase実績事象_項目無し.Paint

    End Sub
End Class
