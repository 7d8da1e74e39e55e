''' <summary>
''' Pages of the guideline assessment sheet, in two rows: the face sheet to health (0–4) and the
''' summary (14), then the N06 items (5–9) and the day's schedule (15); pages 10–13 have no screen.
''' Each button's TabIndex is its page; leaving a page asks the screen shown first.
''' </summary>
Public Class Myガイドラインボタン
    Inherits MyPageButton_基本

    Public Sub New()
        Size = New Size(522, 61)
        ボタン作成({"フェースシート", "家族状況", "サービス利用", "住居の状況", "健康状態", "全体のまとめ", _
                    "基本動作", "生活機能", "認知・精神", "社会生活力", "医療・健康", "一日の予定"}, 82, 6)
        For i As Integer = 0 To 11
            mButtons(i).TabIndex = {0, 1, 2, 3, 4, 14, 5, 6, 7, 8, 9, 15}(i)
            If i >= 6 Then mButtons(i).Location = New Point(mButtons(i - 6).Left, 31)
            AddHandler mButtons(i)._MyClicking, AddressOf 画面遷移_確認
        Next
    End Sub

    ' As the care-plan page bar does: the page shown may save its edits first, or keep the user on it.
    Private Sub 画面遷移_確認(ByVal sender As MyButton, ByRef isCancel As Boolean)
        If Not isCancel AndAlso Run.クライアントClass IsNot Nothing Then Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    Protected Overrides Function Majorタブ() As en.タブボタン_番号
        Return en.タブボタン_番号.アセスメント
    End Function

    Protected Overrides Function Minorタブ() As en.タブシート_番号
        Return en.タブシート_番号.アセスメント_ガイドライン
    End Function
End Class
