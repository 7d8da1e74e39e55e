''' <summary>Pages 0–5 of the 療養管理 sheet, the pharmacist's documents.</summary>
Public Class My居宅療養管理指導_計画書PageButton
    Inherits MyPageButton_基本

    ''' <summary>The sheet the designer placed it on; pages always go to the 療養管理 sheet.</summary>
    Public Property _タブシート_番号() As en.タブシート_番号

    Public Sub New()
        Size = New Size(767, 42)
        ボタン作成({"基本情報", "診療情報提供書", "指導記録簿", "薬学的管理計画書", "訪問記録簿", "薬学的管理報告書"}, 121, 14)
    End Sub

    Protected Overrides Function Majorタブ() As en.タブボタン_番号
        Return en.タブボタン_番号.居宅サービス計画
    End Function

    Protected Overrides Function Minorタブ() As en.タブシート_番号
        Return en.タブシート_番号.提供サービス計画書_療養指導
    End Function
End Class
