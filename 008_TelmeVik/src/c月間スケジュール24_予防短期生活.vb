' A preventive short-stay schedule line that does no work of its own: the constructor takes a
' smaller argument set and passes it on to the short-stay parent, which builds the whole line.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
#Region "通所系 予防"

#Region "マスタ参照"
Public Class c月間スケジュール24_予防短期生活 : Inherits c月間スケジュール21_短期生活
    Sub New(ByVal iサービス種類_番号 As Integer,
            ByVal isErrAssertなし As Boolean,
            ByVal i更新キー As String,
            ByVal iCash事業所情報 As cCashJigyosyo,
            ByRef i公費リスト As List(Of c請求_公費情報),
            ByVal iサービス開始_日時 As DateTime,
            ByVal iサービス終了_日時 As DateTime,
            ByVal i対象日_要介護度 As String,
            ByVal i居住の種類 As String,
            ByVal i機能訓練 As String,
            ByVal i療養食 As String,
            ByVal i送迎 As String,
            ByVal i認知症行動心理症状緊急対応 As String,
            ByVal i30日超過 As String,
            ByVal i減算指定 As String,
            ByVal i夜勤勤務条件基準外 As String,
            ByVal iユニットケア体制未整備 As String,
            ByVal iサービス提供体制強化加算 As String,
            ByVal iIs若年性認知症受入加算 As Boolean, _
            ByVal i処遇改善加算 As String)

        ' Empty strings fill the parent's slots after 機能訓練, after 送迎 (three), and before 処遇改善加算
        ' (two). The arguments are matched by position, so this order must follow the parent
        ' constructor exactly.
        MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, iサービス開始_日時, iサービス終了_日時, i対象日_要介護度, i居住の種類, i機能訓練, "", i療養食, i送迎, "", "", "", i認知症行動心理症状緊急対応, i30日超過, i減算指定, i夜勤勤務条件基準外, iユニットケア体制未整備, iサービス提供体制強化加算, iIs若年性認知症受入加算, "", "", i処遇改善加算)
    End Sub

End Class

#End Region

#End Region
