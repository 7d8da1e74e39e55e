''' <summary>
''' Subscribes to Timer1's Tick event through a Handles clause; each tick runs no statements.
''' </summary>
Public Class fV4_日常業務_外出外泊

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub
End Class
