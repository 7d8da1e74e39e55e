''' <summary>
''' Wires a handler to the Tick event raised by Timer1.
''' </summary>
Public Class f日常業務_デイスケジュール


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
End Class
