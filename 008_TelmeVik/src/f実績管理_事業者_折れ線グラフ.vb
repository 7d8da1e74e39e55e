''' <summary>
''' Declares a class whose body holds no fields, methods or handlers.
''' </summary>
Public Class f実績管理_事業者_折れ線グラフ

End Class
