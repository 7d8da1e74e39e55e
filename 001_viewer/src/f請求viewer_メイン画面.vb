''' <summary>
''' Declares the f請求viewer_メイン画面 class; the body defines no members at all.
''' </summary>
Public Class f請求viewer_メイン画面

End Class
