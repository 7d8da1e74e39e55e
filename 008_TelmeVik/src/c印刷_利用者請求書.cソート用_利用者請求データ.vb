' Nests a private cCashRiyosya subclass carrying one c請求_利用者情報 field.
Partial Public Class c印刷_利用者請求書
    Private Class cソート用_利用者請求データ_利用者キャッシュを継承
        Inherits cCashRiyosya
        Public 利用者請求データ As c請求_利用者情報
    End Class
End Class
