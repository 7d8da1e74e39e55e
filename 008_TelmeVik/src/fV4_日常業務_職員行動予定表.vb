''' <summary>
''' 日常業務 - 職員行動予定表
''' </summary>
Public Class fV4_日常業務_職員行動予定表

    Private Sub txt相談者フリガナ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs when lst行動予定 raises its Load event; the body is empty, so loading that control does no
    ''' extra setup here.
    ''' </summary>
    Private Sub lst行動予定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst行動予定.Load

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
