''' <summary>
''' Subscribes to Timer1's Tick event through a handler declared with Handles.
''' </summary>
Public Class f施設利用管理_空床管理

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
End Class
