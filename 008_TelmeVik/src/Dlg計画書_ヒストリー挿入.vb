''' <summary>
''' Inserts a value entered earlier into the same field: the field's input history (M_履歴, newest
''' first, as MyHistoryCombo keeps it).
''' </summary>
Public Class Dlg計画書_ヒストリー挿入
    Inherits Dlg計画書_挿入

    Public Sub New(ByVal FieldName As String)
        MyBase.New("入力履歴（" & FieldName & "）", "履歴の挿入", MyHistoryCombo.Loadヒストリ項目ToArray(FieldName))
    End Sub
End Class
