''' <summary>
''' Empty class that adds no members or behavior of its own.
''' </summary>
Public Class Dlg印刷_日常業務_業務日誌

End Class
