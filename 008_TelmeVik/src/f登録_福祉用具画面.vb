' Windows Forms screen class where clicking PictureBox1 runs a handler that has no effect.
Imports System.Windows.Forms

Public Class f登録_福祉用具画面

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
