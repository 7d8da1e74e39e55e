''' <summary>Monthly licence: the activation site could not be reached; the period has ended but the 7-day grace runs.</summary>
Public Class d月額利用_1_接続失敗
    Inherits d利用期限のお知らせ
    Public Sub New()
        MyBase.New("月額利用型アクティベーション", "認証サイトへの接続に失敗しました。アクティベーション出来ません。",
                   "ご利用期限を過ぎています。7日を過ぎると利用機能は制限されます。")
    End Sub
End Class
