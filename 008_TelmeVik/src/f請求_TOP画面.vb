''' <summary>
''' Empty form class that c請求_TOP画面 creates and returns as its client form.
''' </summary>
Public Class f請求_TOP画面

End Class
