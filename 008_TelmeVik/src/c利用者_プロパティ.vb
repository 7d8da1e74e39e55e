Public Class c利用者_プロパティ

    '加算減算名称 by 制度 が入ります。
    Public Enum enum加減算名称

        送迎加算 = 0
        '送迎加算以外は１ずつ増やす。　必ず送迎加算を0にする
        初期加算 = 1
        緊急短期入所受入加算 = 2
    End Enum

    ''' <summary>
    ''' An unset or default value is 0, which reads as 不明, not なし.
    ''' </summary>
    Public Enum enum送迎加算

        不明 = 0
        なし = 1
        送迎 = 2
        迎えのみ = 3
        送りのみ = 4

    End Enum
End Class
