' Form whose constructor builds its designer-defined controls, deriving from
' AbstractDlg印刷_サービス計画_提供サービス計画書.
Partial Public Class Dlg提供サービス計画書_印刷_訪問看護
    Inherits AbstractDlg印刷_サービス計画_提供サービス計画書
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

End Class
