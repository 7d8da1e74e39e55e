''' <summary>
''' Declares a billing schedule type that adds no members of its own: its constructor passes all
''' seventeen arguments, unchanged and in the same order, to the c月間スケジュール17_福祉用具 constructor, so
''' validation, service-code lookup and row building all happen in that base class.
''' </summary>
Public Class c月間スケジュール67_予防福祉用具
    Inherits c月間スケジュール17_福祉用具


    ''' <summary>
    ''' Takes exactly the base constructor's parameter list. Any change there must be made here too,
    ''' or this call no longer compiles.
    ''' </summary>
    Public Sub New(ByVal iサービス種類_番号 As Integer _
                    , ByVal isErrAssertなし As Boolean _
                    , ByVal i更新キー As String _
                    , ByVal iCash事業所情報 As cCashJigyosyo _
                    , ByVal i公費リスト As List(Of c請求_公費情報) _
                    , ByVal iサービス開始_日時 As DateTime _
                    , ByVal iサービス終了_日時 As DateTime _
                    , ByVal i開始日_要介護度 As String _
                    , ByVal iサービスコード As String _
                    , ByVal i貸与品の種類 As String _
                    , ByVal i貸与品の価格 As Integer _
                    , ByVal i運搬費 As Integer _
                    , ByVal i商品コード As String _
                    , ByVal i連番 As Integer _
                    , ByVal iIs中山間地域事業所 As Boolean _
                    , ByVal iIs中山間地域利用者 As Boolean _
                    , ByVal i用具貸与_登録コード As String)
        MyBase.New(iサービス種類_番号 _
                    , isErrAssertなし _
                    , i更新キー _
                    , iCash事業所情報 _
                    , i公費リスト _
                    , iサービス開始_日時 _
                    , iサービス終了_日時 _
                    , i開始日_要介護度 _
                    , iサービスコード _
                    , i貸与品の種類 _
                    , i貸与品の価格 _
                    , i運搬費 _
                    , i商品コード _
                    , i連番 _
                    , iIs中山間地域事業所 _
                    , iIs中山間地域利用者 _
                    , i用具貸与_登録コード)

    End Sub


End Class
