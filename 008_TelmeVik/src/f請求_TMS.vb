''' <summary>
''' Empty class declaration with no fields, methods or event handlers.
''' </summary>
Public Class f請求_TMS

End Class
