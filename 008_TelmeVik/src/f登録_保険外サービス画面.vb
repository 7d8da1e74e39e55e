''' <summary>
''' Controls come from the designer partial.
''' </summary>
Public Class f登録_保険外サービス画面

End Class
