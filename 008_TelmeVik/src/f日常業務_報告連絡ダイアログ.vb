''' <summary>
''' Holds two event handlers with empty bodies; the one wired to MyBase.Load runs but does nothing.
''' </summary>
Public Class f日常業務_報告連絡ダイアログ

    Private Sub Label26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ケアプラン_吹き出しフォーム11_61_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
