''' <summary>
''' Medical-insurance home nursing: how its service codes are told apart from care-insurance ones,
''' and the colours its schedule buttons and days are drawn in.
''' </summary>
Public Module mAdo_Welnolio

    Public ReadOnly 医療訪問看護_ボタン表面色 As Color = Color.FromArgb(230, 210, 255)
    Public ReadOnly 医療訪問看護_ボタン左上色 As Color = Color.FromArgb(245, 235, 255)
    Public ReadOnly 医療訪問看護_ボタン右下色 As Color = Color.FromArgb(172, 157, 191)

    Public Function Get医療訪問看護_ビュー背景色() As Color
        Return Color.FromArgb(240, 230, 255)
    End Function

    ''' <summary>
    ''' Medical item codes are four characters led by a letter (A111, B401…); care-insurance item
    ''' codes are digits and full care codes six characters.
    ''' </summary>
    Public Function Is医療訪問看護_サービスコード(ByVal サービスコード As String) As Boolean
        Return サービスコード IsNot Nothing AndAlso サービスコード.Length = 4 AndAlso Char.IsLetter(サービスコード(0))
    End Function

    Public Function Is医療_情報提供療養費スケジュール(ByVal サービスコード As String) As Boolean
        Return "" <> サービスコード AndAlso サービスコード = c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費
    End Function

    Public Function Is医療_ターミナルケア療養費スケジュール(ByVal サービスコード As String) As Boolean
        Return "" <> サービスコード AndAlso サービスコード = c月間スケジュール13_訪問看護.Code医療_訪問看護ターミナルケア療養費
    End Function
End Module
