''' <summary>
''' Declares a dialog class whose body holds no members.
''' </summary>
Public Class Dlg印刷_日常業務_報告連絡管理

End Class
