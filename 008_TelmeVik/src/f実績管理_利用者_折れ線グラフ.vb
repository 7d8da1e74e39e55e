''' <summary>
''' Declares a class whose body defines no members, fields or methods.
''' </summary>
Public Class f実績管理_利用者_折れ線グラフ

End Class
