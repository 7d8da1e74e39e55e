''' <summary>
''' Creates a monthly schedule entry through c月間スケジュール73_小規模多機能, passing the caller's settings
''' through while pinning three of the base constructor's arguments to fixed values.
''' </summary>
Public Class c月間スケジュール75_予防小規模多機能
    Inherits TelmeVik.c月間スケジュール73_小規模多機能

    Public Sub New( _
        ByVal iサービス種類_番号 As Integer, _
        ByVal isErrAssertなし As Boolean, _
        ByVal i更新キー As String, _
        ByVal iCash事業所情報 As cCashJigyosyo, _
        ByVal i公費リスト As System.Collections.Generic.List(Of c請求_公費情報), _
        ByVal i要介護度 As String, _
        ByVal iサービス開始_日時 As System.DateTime, _
        ByVal iサービス終了_日時 As System.DateTime, _
        ByVal i減算指定 As String, _
        ByVal iサービス種別 As String, _
        ByVal i有無_給付単位_日割り As Boolean, _
        ByVal i日割_開始日 As Integer, _
        ByVal i日割_終了日 As Integer, _
        ByRef i日割_月間リスト() As String, _
        ByVal iIs過少サービス減算 As Boolean, _
        ByVal i事業開始時支援加算 As String, _
        ByVal i事業開始日 As System.DateTime, _
        ByVal iサービス提供体制強化加算 As String, _
        ByVal i処遇改善加算 As String, _
        ByVal iIs同一建物居住減算 As Boolean, _
        Optional ByVal iIsサービス種別固定 As Boolean = False _
    )
        ' Arguments pass in order, except that the two base slots after iIs過少サービス減算 always receive
        ' "1.なし" and the slot after i事業開始日 always receives 0, so callers of this class cannot set
        ' them.
        MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, i要介護度, _
                    iサービス開始_日時, iサービス終了_日時, i減算指定, iサービス種別, i有無_給付単位_日割り, i日割_開始日, i日割_終了日, i日割_月間リスト, _
                    iIs過少サービス減算, "1.なし", "1.なし", i事業開始時支援加算, i事業開始日, 0, _
                    iサービス提供体制強化加算, i処遇改善加算, iIs同一建物居住減算, _
                    iIsサービス種別固定 _
        )

    End Sub

End Class
