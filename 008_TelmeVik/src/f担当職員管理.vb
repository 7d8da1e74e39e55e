' Contributes to this partial class one event handler whose body does nothing when called.
Partial Public Class f担当職員管理

    Private Sub My一覧SelectList1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
