''' <summary>
''' Two-button dialog that closes by setting DialogResult: btn個別 gives OK and btn一覧 gives No, so
''' whoever shows it can branch on the result.
''' </summary>
Public Class Dlg利用者請求csv

    Private Sub btn個別_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn個別.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn一覧_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn一覧.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.No
    End Sub

End Class
