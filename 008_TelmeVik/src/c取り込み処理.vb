''' <summary>
''' Import step of the V5 add-on settings screen (c実績管理_サービス提供_V5_加算設定と表示 holds one).
''' </summary>
Public Class c取り込み処理
End Class
