''' <summary>
''' A confirmation dialog shown after billing calculation that closes with DialogResult OK or
''' Cancel.
''' </summary>
Public Class d請求計算終了後

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 reuses the Cancel handler, so it also closes with Cancel; the handler ignores
        ' sender and e, so both are Nothing.
        Cancel_Button_Click(Nothing, Nothing)
    End Sub
End Class
