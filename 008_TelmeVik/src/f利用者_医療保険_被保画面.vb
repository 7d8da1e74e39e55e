''' <summary>
''' Holds two empty event handlers; the one for lst被保険者証 is bound to its Load event.
''' </summary>
Public Class f利用者_医療保険_被保画面


    Private Sub btn切替_被保_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lst被保険者証_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst被保険者証.Load

    End Sub
End Class
