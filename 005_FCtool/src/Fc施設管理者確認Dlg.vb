''' <summary>
''' Shows the password box's text in plain form while the show-password checkbox is checked, and
''' masks it with asterisks otherwise.
''' </summary>
Public Class Fc施設管理者確認Dlg
    Private Sub chkパスワード表示_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkパスワード表示.CheckedChanged
        If Me.chkパスワード表示.Checked Then
            ' A null PasswordChar turns masking off.
            Me.Txtパスワード.PasswordChar = vbNullChar
        Else
            Me.Txtパスワード.PasswordChar = "*"c
        End If
    End Sub
End Class
