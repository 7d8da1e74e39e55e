''' <summary>
''' Pages 0–4 of the 居住利用 sheet (en.画面PageNo_利用管理_居住利用), under whichever tab
''' (利用管理 or 実績管理) shows the sheet now.
''' </summary>
Public Class My利用管理_居住利用PageButton
    Inherits MyPageButton_基本

    Public Sub New()
        Size = New Size(737, 28)
        ボタン作成({"月単位設定", "全利用者", "個人別", "日毎一覧", "月毎一覧"}, 140, 4)
    End Sub

    Protected Overrides Function Majorタブ() As en.タブボタン_番号
        Return Run.MajorNo
    End Function

    Protected Overrides Function Minorタブ() As en.タブシート_番号
        Return en.タブシート_番号.利用管理_居住利用
    End Function
End Class
