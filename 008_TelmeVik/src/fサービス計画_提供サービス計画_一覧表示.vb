''' <summary>
''' Declares a class with no members here, so it adds no state or behavior.
''' </summary>
Public Class fサービス計画_提供サービス計画_一覧表示

End Class
