''' <summary>
''' Empty class with no members or base type; it supplies only a type name.
''' </summary>
Public Class AbstractDlg印刷_計画書関連_基本
End Class
