''' <summary>
''' Two-button modal dialog: each button sets DialogResult to Yes or No and closes, so the caller
''' branches on the returned result.
''' </summary>
Public Class dFCC利用規約に同意

    Private Sub btn製品版登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn製品版登録.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btn終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn終了.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub
End Class
