''' <summary>
''' Screen base class that fixes the common list setting to showing no list for every subclass.
''' </summary>
Public MustInherit Class c画面_基本_XXリストなし
    Inherits c画面_基本
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
