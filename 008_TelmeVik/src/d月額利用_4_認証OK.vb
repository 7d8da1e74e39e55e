''' <summary>
''' Dialog whose OK_Button closes it and makes ShowDialog return DialogResult.OK;
''' Cancel_Button_Click, when invoked, closes it with DialogResult.Cancel instead.
''' </summary>
Public Class d月額利用_4_認証OK

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
