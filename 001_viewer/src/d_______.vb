Public Class d印刷プレビュー

    Private Sub PrintPreviewControl1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrintPreviewControl1.MouseMove

        ' Focusing on hover lets mouse-wheel input reach the preview control.
        Me.PrintPreviewControl1.Focus()

    End Sub


    Private Sub d印刷プレビュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
