''' <summary>
''' Dialog closed through OK_Button with DialogResult.OK, which ShowDialog hands back to the caller;
''' Cancel_Button_Click sets Cancel before closing instead.
''' </summary>
Public Class d月額利用_3_認証不可

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
