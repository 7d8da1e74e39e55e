Public Class d印刷プレビュー

    Private Sub PrintPreviewControl1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrintPreviewControl1.MouseMove

        ' Focusing on hover lets mouse-wheel input reach the preview control.
        Me.PrintPreviewControl1.Focus()

    End Sub


    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        ' Mono's preview sizes each page from the paper alone, so a landscape page is previewed
        ' on paper of the turned size.
        If PrintDocument1.PrintController.IsPreview AndAlso e.PageSettings.Landscape Then
            e.PageSettings.PaperSize = New System.Drawing.Printing.PaperSize(e.PageSettings.PaperSize.PaperName, e.PageSettings.PaperSize.Height, e.PageSettings.PaperSize.Width)
            e.PageSettings.Landscape = False
        End If
    End Sub

    Private Sub d印刷プレビュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
