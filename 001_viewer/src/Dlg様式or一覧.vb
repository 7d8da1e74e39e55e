''' <summary>
''' A two-button dialog that closes on either button; IsClick一覧 turns True only through btn一覧印刷, so
''' after closing it shows which button was pressed.
''' </summary>
Public Class Dlg様式or一覧
    Public IsClick一覧 As Boolean = False
    Private Sub btn様式印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn様式印刷.Click
        Me.Close()
    End Sub

    Private Sub btn一覧印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn一覧印刷.Click
        Me.IsClick一覧 = True
        Me.Close()
    End Sub
End Class
