Public Class d印刷プレビュー

    Private Sub PrintPreviewControl1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrintPreviewControl1.MouseMove

        ' Focusing on hover lets mouse-wheel input reach the preview control.
        Me.PrintPreviewControl1.Focus()

    End Sub


    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Mono previews a landscape page on upright paper, and hands CUPS "landscape" on top of
        ' pages it already lays out turned; a landscape job goes out as upright paper of the turned
        ' size instead.
        With PrintDocument1.DefaultPageSettings
            If .Landscape Then
                .PaperSize = New System.Drawing.Printing.PaperSize(.PaperSize.PaperName, .PaperSize.Height, .PaperSize.Width)
                .Landscape = False
            End If
        End With
    End Sub

    Private Sub d印刷プレビュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
