''' <summary>
''' Passes every constructor argument unchanged, in the same order, to c月間スケジュール14_訪問リハ, so all
''' validation and billing work happens in that base class.
''' </summary>
Public Class c月間スケジュール64_予防訪問リハ
  Inherits c月間スケジュール14_訪問リハ
  '======================================================================
  ' 月間スケジュール 64 訪問リハ おそらくサブクラスで対応
  '======================================================================

#Region "コンストラクタ"

  Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
    ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, ByVal i短期集中リハビリ As String, _
    ByVal i退院日 As Date, ByVal iサービス提供体制強化加算 As String, _
    ByVal iIs中山間地域利用者加算 As Boolean, ByVal iIs訪問介護連携加算 As Boolean, _
    ByVal iIs同一建物居住減算 As Boolean)
    ' Argument order must stay aligned with the base constructor's parameter list.
    MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, iサービス開始_日時, iサービス終了_日時, _
               i短期集中リハビリ, i退院日, iサービス提供体制強化加算, iIs中山間地域利用者加算, iIs訪問介護連携加算, iIs同一建物居住減算)
  End Sub

#End Region


End Class
