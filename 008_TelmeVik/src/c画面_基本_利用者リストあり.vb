''' <summary>
''' Screen base class that fixes the common list setting to the 利用者情報 list for its subclasses.
''' </summary>
Public MustInherit Class c画面_基本_利用者リストあり
    Inherits c画面_基本
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
