''' <summary>
''' Dialog whose OK_Button sets DialogResult.OK and closes it, so a caller's ShowDialog returns OK;
''' Cancel_Button_Click would instead return Cancel.
''' </summary>
Public Class d月額利用_2_期限切れ

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
