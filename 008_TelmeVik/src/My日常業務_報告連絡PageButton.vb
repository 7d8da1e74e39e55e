''' <summary>
''' Pages 0–1 of the report/contact sheet (en.画面PageNo_日常業務_報告連絡画面: reports and
''' contacts, complaints), on whichever tab and sheet show it now.
''' </summary>
Public Class My日常業務_報告連絡PageButton
    Inherits MyPageButton_基本

    Public Sub New()
        Size = New Size(260, 38)
        ボタン作成({"報告・連絡", "苦情処理"}, 120, 10)
    End Sub

    Protected Overrides Function Majorタブ() As en.タブボタン_番号
        Return Run.MajorNo
    End Function

    Protected Overrides Function Minorタブ() As en.タブシート_番号
        Return Run.MinorNo
    End Function
End Class
