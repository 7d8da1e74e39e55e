''' <summary>
''' Builds a schedule entry for this service by reusing the parent short-stay class and adds no
''' members of its own. The public constructor chains to a private overload, and that overload
''' forwards its arguments to the parent constructor. Everything else is inherited from the parent,
''' so any difference in behaviour from the parent has to come from the arguments passed here.
''' </summary>
Public Class cNew月間スケジュール25_予防短期老健
    Inherits cNew月間スケジュール22_短期老健

#Region " コンストラクタ "
    Public Sub New( _
    ByVal iサービス種類_番号 As Integer, _
    ByVal isErrAssertなし As Boolean, _
    ByVal i更新キー As String, _
    ByVal iCash事業所情報 As cCashJigyosyo, _
    ByRef i公費リスト As List(Of c請求_公費情報), _
    ByVal iサービス開始_日時 As Date, _
    ByVal iサービス終了_日時 As Date, _
    ByVal i対象日_要介護度 As String, _
    ByVal i居住の種類 As String, _
    ByVal iリハビリ強化 As String, _
    ByVal i個別リハ As String, _
    ByVal i個別リハ_日付リスト As String, _
    ByVal i療養食 As String, _
    ByVal i送迎 As String, _
    ByVal i夜勤職員配置加算 As String, _
    ByVal i認知症行動心理症状緊急対応 As String, _
    ByVal i30日超過 As String, _
    ByVal i減算指定 As String, _
    ByVal i夜勤勤務条件基準外 As String, _
    ByVal iユニットケア体制未整備 As String, _
    ByVal i体制維持 As String, _
    ByVal iサービス提供体制強化加算 As String, _
    ByVal iIs若年性認知症受入加算 As Boolean, _
    ByVal i処遇改善加算 As String _
    )
        ' Passing 0 for the extra integer makes this call resolve to the private overload instead
        ' of to itself. Without that parameter, the two signatures would be identical and could
        ' not both exist.
        Me.New(iサービス種類_番号, _
    isErrAssertなし, _
    i更新キー, _
    iCash事業所情報, _
    i公費リスト, _
    iサービス開始_日時, _
    iサービス終了_日時, _
    i対象日_要介護度, _
    i居住の種類, _
    iリハビリ強化, _
    i個別リハ, _
    i個別リハ_日付リスト, _
    i療養食, _
    i送迎, _
    i夜勤職員配置加算, _
    i認知症行動心理症状緊急対応, _
    i30日超過, _
    i減算指定, _
    i夜勤勤務条件基準外, _
    iユニットケア体制未整備, _
    i体制維持, _
    0, _
    iサービス提供体制強化加算, _
    iIs若年性認知症受入加算, _
    i処遇改善加算)
    End Sub

    Private Sub New( _
      ByVal iサービス種類_番号 As Integer, _
      ByVal isErrAssertなし As Boolean, _
      ByVal i更新キー As String, _
      ByVal iCash事業所情報 As cCashJigyosyo, _
      ByRef i公費リスト As List(Of c請求_公費情報), _
      ByVal iサービス開始_日時 As Date, _
      ByVal iサービス終了_日時 As Date, _
      ByVal i対象日_要介護度 As String, _
      ByVal i居住の種類 As String, _
      ByVal iリハビリ強化 As String, _
      ByVal i個別リハ As String, _
      ByVal i個別リハ_日付リスト As String, _
      ByVal i療養食 As String, _
      ByVal i送迎 As String, _
      ByVal i夜勤職員配置加算 As String, _
      ByVal i認知症行動心理症状緊急対応 As String, _
      ByVal i30日超過 As String, _
      ByVal i減算指定 As String, _
      ByVal i夜勤勤務条件基準外 As String, _
      ByVal iユニットケア体制未整備 As String, _
    ByVal i体制維持 As String, _
      ByVal ダミーInt As Integer, _
      ByVal iサービス提供体制強化加算 As String, _
      ByVal iIs若年性認知症受入加算 As Boolean, _
      ByVal i処遇改善加算 As String _
      )
        ' The parent's parameter list is longer than this one. Two empty strings are slotted in
        ' right after the individual-rehab date list, and two more right before the
        ' treatment-improvement surcharge. A parameter added here must be placed to match its
        ' position in the parent's list, or values will shift into the wrong slots.
        MyBase.New(iサービス種類_番号, _
    isErrAssertなし, _
    i更新キー, _
    iCash事業所情報, _
    i公費リスト, _
    iサービス開始_日時, _
    iサービス終了_日時, _
    i対象日_要介護度, _
    i居住の種類, _
    iリハビリ強化, _
    i個別リハ, _
    i個別リハ_日付リスト, _
    "", _
      "", _
    i療養食, _
    i送迎, _
    i夜勤職員配置加算, _
    i認知症行動心理症状緊急対応, _
    i30日超過, _
    i減算指定, _
    i夜勤勤務条件基準外, _
    iユニットケア体制未整備, _
    i体制維持, _
    iサービス提供体制強化加算, _
    iIs若年性認知症受入加算, _
    "", _
    "", _
    i処遇改善加算)
    End Sub
#End Region


End Class
