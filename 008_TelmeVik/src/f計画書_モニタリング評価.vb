''' <summary>
''' Attaches a handler to the txt本人変化 Load event that does nothing.
''' </summary>
Public Class f計画書_モニタリング評価

    ''' <summary>
    ''' The body is empty, so loading txt本人変化 runs no code here.
    ''' </summary>
    Private Sub txt本人変化_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt本人変化.Load

    End Sub
End Class
