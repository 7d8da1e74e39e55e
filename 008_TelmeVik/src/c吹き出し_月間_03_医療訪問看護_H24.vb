''' <summary>
''' Medical home-nursing balloon variant that passes every constructor argument unchanged to the
''' base and builds the plain base form; its four extract overrides are empty, so the
''' category-change, initial-display, save and value-changed hooks add nothing beyond the base class
''' behaviour.
''' </summary>
Public Class c吹き出し_月間_03_医療訪問看護_H24
    Inherits c吹き出し_月間_03_医療訪問看護

#Region "初期化"
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール13_訪問看護, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean, ByVal i中山間地域事業所リスト As List(Of String), _
            ByVal i中山間地域利用者リスト As List(Of String), _
            ByVal i初回加算事業所リスト As List(Of String), _
            ByVal iスケジュール内全事業所リスト As List(Of String), _
            Optional ByVal i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing, _
            Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, _
            Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing)
        MyBase.new(iスケジュールデータ, riyosyaInf, i提供票_日付リスト, i中山間地域事業所リスト, i中山間地域利用者リスト, i初回加算事業所リスト, iスケジュール内全事業所リスト, i医療_請求_利用者情報, i月間スケジュール_リスト, i週間スケジュール_リスト)
    End Sub

    ''' <summary>
    ''' Returns the plain base form, so none of the H26-only controls exist in this variant.
    ''' </summary>
    Protected Overrides Function createFormInstance() As f吹き出し_03_医療訪問看護
        Return New f吹き出し_03_医療訪問看護
    End Function

#End Region

    '「療養費区分が変更された」時の処理
    Protected Overrides Sub extractChanged療養費区分ComboBox()
    End Sub

    Protected Overrides Sub extract初期表示処理(ByVal arg事業所情報 As cCashJigyosyo)
    End Sub

    Protected Overrides Sub extractInvokeScreen2Data()
    End Sub

    Protected Overrides Sub extractクライアントForm_Value_Changed_医療(sender As Object, e As EventArgs)
    End Sub

End Class
