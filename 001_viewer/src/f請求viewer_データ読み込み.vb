''' <summary>
''' Declares this class with an empty body, adding no members or handlers.
''' </summary>
Public Class f請求viewer_データ読み込み

End Class
