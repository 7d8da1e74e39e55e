''' <summary>
''' Empty class with no members or base type; it supplies only a type name.
''' </summary>
Public Class AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系

End Class
