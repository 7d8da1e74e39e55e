''' <summary>
''' Declares the dialog class with an empty body and no members.
''' </summary>
Public Class Dlg印刷_サービス計画_居宅サービス計画_4_5_6

End Class
