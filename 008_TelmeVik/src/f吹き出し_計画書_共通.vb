Partial Public Class f吹き出し_計画書_共通

End Class
