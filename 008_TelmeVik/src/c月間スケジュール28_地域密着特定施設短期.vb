' A community-based specified-facility short stay whose constructor passes every argument
' unchanged to the specified-facility parent. In the parent, any type number other than 27 selects
' the 28 code lookup and the community night-nursing code.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Public Class c月間スケジュール28_地域密着特定施設短期 : Inherits c月間スケジュール27_特定施設短期

#Region "オーバーライド"

    Public Sub New(ByVal iサービス種類_番号 As Integer,
    ByVal isErrAssertなし As Boolean,
        ByVal i更新キー As String,
               ByVal iCash事業所情報 As cCashJigyosyo,
            ByRef i公費リスト As List(Of c請求_公費情報),
            ByVal iサービス開始_日時 As DateTime,
            ByVal iサービス終了_日時 As DateTime,
        ByVal i対象日_要介護度 As String,
        ByVal i夜間看護体制加算 As String,
        ByVal i30日超過 As String,
        ByVal i減算指定 As String,
        ByVal i処遇改善加算 As String)
        MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, iサービス開始_日時, iサービス終了_日時, i対象日_要介護度, i夜間看護体制加算, i30日超過, i減算指定, i処遇改善加算)
    End Sub


#End Region

End Class
