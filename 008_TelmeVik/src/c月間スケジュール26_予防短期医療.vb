' A preventive medical short-stay schedule line that reuses the medical short-stay parent for all
' computation. The public constructor takes the caller's options and chains to a private overload
' with 緊急短期入所ネットワーク set to empty. That overload then calls the parent with its extra slots left
' blank. Because every argument is matched by position, a change to the parent's signature means
' both constructors here must be updated together.
Option Strict Off
Option Explicit On

#Region "入所系"

#Region "医療系　予防"

#End Region


#End Region


#Region "通所系 予防"
#Region "予防　短期生活"
#Region "マスタ参照"

Public Class c月間スケジュール26_予防短期医療 : Inherits c月間スケジュール23_短期医療

    ''' <summary>
    ''' Public entry point. Callers cannot supply 緊急短期入所ネットワーク; it is always fixed to empty by the
    ''' chained call below.
    ''' </summary>
    Sub New(ByVal iサービス種類_番号 As Integer,
        ByVal isErrAssertなし As Boolean,
          ByVal i更新キー As String,
         ByVal iCash事業所情報 As cCashJigyosyo,
            ByRef i公費リスト As List(Of c請求_公費情報),
            ByVal i施設区分 As String,
            ByVal iサービス開始_日時 As DateTime,
            ByVal iサービス終了_日時 As DateTime,
            ByVal i対象日_要介護度 As String,
            ByVal i居住の種類 As String,
            ByVal i認知症緊急対応 As String,
            ByVal i療養食 As String,
            ByVal i送迎 As String,
            ByVal i30日超過 As String,
            ByVal i減算指定 As String,
            ByVal i夜勤勤務条件基準外 As String,
            ByVal iユニットケア体制未整備 As String,
            ByVal iサービス提供体制強化加算 As String,
            ByVal iIs若年性認知症受入加算 As Boolean, _
            ByVal i処遇改善加算 As String)

        ' Inserts an empty string between 居住の種類 and 認知症緊急対応 to line up with the private overload's
        ' parameter list.
        Me.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, i施設区分, iサービス開始_日時, iサービス終了_日時, i対象日_要介護度, i居住の種類, "", i認知症緊急対応, i療養食, i送迎, i30日超過, i減算指定, i夜勤勤務条件基準外, iユニットケア体制未整備, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算)
    End Sub

    Private Sub New(ByVal iサービス種類_番号 As Integer,
        ByVal isErrAssertなし As Boolean,
            ByVal i更新キー As String,
            ByVal iCash事業所情報 As cCashJigyosyo,
            ByRef i公費リスト As List(Of c請求_公費情報),
            ByVal i施設区分 As String,
            ByVal iサービス開始_日時 As DateTime,
            ByVal iサービス終了_日時 As DateTime,
            ByVal i対象日_要介護度 As String,
            ByVal i居住の種類 As String,
            ByVal i緊急短期入所ネットワーク As String,
            ByVal i認知症緊急対応 As String,
            ByVal i療養食 As String,
            ByVal i送迎 As String,
            ByVal i30日超過 As String,
            ByVal i減算指定 As String,
            ByVal i夜勤勤務条件基準外 As String,
            ByVal iユニットケア体制未整備 As String,
            ByVal iサービス提供体制強化加算 As String,
            ByVal iIs若年性認知症受入加算 As Boolean, _
            ByVal i処遇改善加算 As String)

        ' The parent receives 認知症緊急対応 in its eleventh slot, followed by an empty string, and
        ' another empty string just before 処遇改善加算. The slots are positional and must follow the
        ' parent constructor's order.
        MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, i施設区分, iサービス開始_日時, iサービス終了_日時, i対象日_要介護度, i居住の種類, i認知症緊急対応, "", i療養食, i送迎, i30日超過, i減算指定, i夜勤勤務条件基準外, iユニットケア体制未整備, iサービス提供体制強化加算, iIs若年性認知症受入加算, "", i処遇改善加算)
    End Sub
End Class

#End Region
#End Region
#End Region


#Region "検索"

#End Region
