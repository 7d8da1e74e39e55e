''' <summary>
''' Declares the print dialog that c印刷_経過記録_提供サービス creates and reads its settings from.
''' </summary>
Public Class Dlg印刷_経過記録_提供サービス

End Class
