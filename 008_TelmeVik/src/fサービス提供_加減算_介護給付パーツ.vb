''' <summary>
''' Defines one event-style method, GroupBox9_Enter, whose body is empty.
''' </summary>
Public Class fサービス提供_加減算_介護給付パーツ


    ''' <summary>
    ''' Calling it with any sender and arguments has no effect.
    ''' </summary>
    Private Sub GroupBox9_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
