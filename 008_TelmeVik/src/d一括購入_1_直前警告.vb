''' <summary>
''' Dialog form whose OK button records an OK result and closes it, so the code that opened it can
''' read the result.
''' </summary>
Public Class d一括購入_1_直前警告

#Region "ボタン"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Set before closing, so ShowDialog would return OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

    Private Sub d一括購入_1_直前警告_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
