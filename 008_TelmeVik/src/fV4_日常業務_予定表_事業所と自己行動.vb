''' <summary>
''' Declares a class whose one member is a text-change handler with an empty body.
''' </summary>
Public Class fV4_日常業務_予定表_事業所と自己行動

    ''' <summary>
    ''' Has no Handles clause, so nothing here connects it to an event.
    ''' </summary>
    Private Sub txt相談者フリガナ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class
