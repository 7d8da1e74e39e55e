''' <summary>
''' Holds no members; c印刷_サービス計画_主治医意見書 creates an instance of it as its print dialog.
''' </summary>
Public Class Dlg印刷_サービス計画_主治医意見書

End Class
