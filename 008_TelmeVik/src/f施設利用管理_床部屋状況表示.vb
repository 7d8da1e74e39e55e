''' <summary>
''' Class holding a handler wired to Timer1's Tick event through Handles.
''' </summary>
Public Class f施設利用管理_床部屋状況表示

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

End Class
