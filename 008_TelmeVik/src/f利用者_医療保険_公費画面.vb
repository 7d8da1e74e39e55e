''' <summary>
''' Handles the lst公費 list's Load event with an empty handler, so loading does nothing here.
''' </summary>
Public Class f利用者_医療保険_公費画面

    Private Sub MyGradSelectList1_Load(sender As Object, e As EventArgs) Handles lst公費.Load

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
