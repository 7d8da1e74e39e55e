''' <summary>
''' Dialog type that c印刷_アセスメント_簡易アセスメント creates and exposes as its print dialog.
''' </summary>
Public Class Dlg印刷_アセスメント_簡易アセスメント

End Class
