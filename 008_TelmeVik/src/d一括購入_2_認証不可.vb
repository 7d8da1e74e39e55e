''' <summary>Bought licence: the period has ended, so the functions are restricted.</summary>
Public Class d一括購入_2_認証不可
    Inherits d利用期限のお知らせ
    Public Sub New()
        MyBase.New("認証", "ご利用期限を過ぎましたので、認証できません。", "利用機能は制限されます。")
    End Sub
End Class
