''' <summary>
''' Creates a monthly schedule entry entirely through c月間スケジュール72_認知症通所介護; it adds no members, so
''' all behaviour comes from that base.
''' </summary>
Public Class c月間スケジュール74_予防認知症通所介護
    Inherits TelmeVik.c月間スケジュール72_認知症通所介護

    Public Sub New( _
        ByVal iサービス種類_番号 As Integer, _
        ByVal isErrAssertなし As Boolean, _
        ByVal i更新キー As String, _
        ByVal iCash事業所情報 As cCashJigyosyo, _
        ByVal i公費リスト As System.Collections.Generic.List(Of c請求_公費情報), _
        ByVal i要介護度 As String, _
        ByVal i有無_日常生活上の世話 As String, _
        ByVal iサービス開始_日時 As System.DateTime, _
        ByVal iサービス終了_日時 As System.DateTime, _
        ByVal i減算指定 As String, _
        ByVal i入浴介助 As String, _
        ByVal i個別機能訓練 As String, _
        ByVal i栄養改善サービス As String, _
        ByVal i口腔機能向上 As String, _
        ByVal iサービス提供体制強化加算 As String, _
        ByVal iIs若年性認知症受入加算 As Boolean, _
        ByVal i送迎減算 As String, _
        ByVal i処遇改善加算 As String _
    )
        ' All eighteen arguments pass through unchanged and in the same order, so a parameter
        ' added or reordered on either side shifts every later value.
        MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, i要介護度, i有無_日常生活上の世話, iサービス開始_日時, iサービス終了_日時, i減算指定, i入浴介助, i個別機能訓練, i栄養改善サービス, i口腔機能向上, iサービス提供体制強化加算, iIs若年性認知症受入加算, i送迎減算, i処遇改善加算)

    End Sub

End Class
