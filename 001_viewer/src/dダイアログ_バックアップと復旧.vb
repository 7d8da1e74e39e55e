''' <summary>
''' Form for the backup/restore dialog, driven by its controller. Its two handlers set DialogResult
''' to OK or Cancel and then close.
''' </summary>
Public Class dダイアログ_バックアップと復旧

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


End Class
