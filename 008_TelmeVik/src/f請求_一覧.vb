''' <summary>
''' Declares the class, with no members in this body.
''' </summary>
Public Class f請求_一覧

End Class
