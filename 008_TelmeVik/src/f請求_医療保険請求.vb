''' <summary>
''' Wires four control events (entering grp対象者, clicking lbl氏名01 and Label13, editing
''' txt医療印刷用_事業者氏名) to empty handlers, so none of them changes any state.
''' </summary>
Public Class f請求_医療保険請求

    Private Sub grp対象者_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grp対象者.Enter

    End Sub

    Private Sub lbl氏名01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl氏名01.Click

    End Sub

    Private Sub Label13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.Click

    End Sub

    ''' <summary>
    ''' Runs on every keystroke or text assignment, yet nothing reads or copies the text.
    ''' </summary>
    Private Sub txt医療印刷用_事業者氏名_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt医療印刷用_事業者氏名.TextChanged

    End Sub
End Class
