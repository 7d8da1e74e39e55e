''' <summary>
''' Defines a class whose only member is a text-changed handler with an empty body.
''' </summary>
Public Class fOrg_V4_日常業務_予定表_事業所と自己行動

    Private Sub txt相談者フリガナ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
