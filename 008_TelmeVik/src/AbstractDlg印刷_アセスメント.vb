''' <summary>
''' Assessment-print dialog: the document list of the plan-print dialog, listing the client's
''' assessments by creation date.
''' </summary>
Public Class AbstractDlg印刷_アセスメント
    Inherits AbstractDlg印刷_計画書関連_作成リストあり
End Class
