''' <summary>
''' Reuses the 13 nursing schedule for a second service type number by forwarding this constructor's
''' arguments to the base constructor, which does all validation, code lookup and detail-row work.
''' Positions that this variant does not take from the caller are filled with fixed values, so all
''' behaviour is inherited.
''' </summary>
Public Class c月間スケジュール63_予防訪問看護
  Inherits c月間スケジュール13_訪問看護
  '======================================================================
  ' 月間スケジュール 63 訪問看護 おそらくサブクラスで対応
  '======================================================================

#Region "コンストラクタ"
  Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
    ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, ByVal i資格者区分 As String, _
    ByVal i有無_二人訪問 As String, ByVal i有無_二人訪問_30分未満 As String, ByVal i有無_時間延長 As String, ByVal i有無_緊急時加算 As String, _
    ByVal i有無_特別管理加算 As String, ByVal i有無_緊急時夜朝加算 As String, _
    ByVal i指定済み_緊急時訪問加算_FK_事業所 As String, _
    ByVal i指定済み_特別管理加算_FK_事業所 As String, _
    ByVal i指定済み_特別管理加算_区分 As String, _
    ByVal i指定済み_退院時共同指導加算_FK_事業所_1回目 As String, ByVal i指定済み_退院時共同指導加算_サービス種類_1回目 As Integer, _
    ByVal i摘要_指導加算_指導日_1回目 As Date, _
    ByVal i指定済み_退院時共同指導加算_FK_事業所_2回目 As String, ByVal i指定済み_退院時共同指導加算_サービス種類_2回目 As Integer, _
    ByVal i摘要_指導加算_指導日_2回目 As Date, _
    ByVal iサービス提供体制強化加算 As String, ByVal iIs中山間地域事業所加算 As Boolean, ByVal iIs中山間地域利用者加算 As Boolean, _
    ByVal i有無_初回加算 As String, _
    ByVal i有無_一日で２回超 As String, _
    ByVal i有無_強制でリハビリ2超 As String, _
    ByVal iIs同一建物居住減算 As Boolean, _
    Optional ByVal i医療_訪問看護スケジュール As c医療_月間DB_データ = Nothing)
    ' Arguments are positional, so the order must match c月間スケジュール13_訪問看護's constructor: two
    ' "1.非該当" values and Nothing follow i資格者区分, "" goes before and after the strengthening and
    ' area flags, and Nothing precedes the optional medical schedule, which itself defaults to
    ' Nothing.
    MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, iサービス開始_日時, iサービス終了_日時, i資格者区分, _
               "1.非該当", "1.非該当", Nothing, i有無_二人訪問, i有無_二人訪問_30分未満, i有無_時間延長, i有無_緊急時加算, _
               i有無_特別管理加算, i有無_緊急時夜朝加算, _
               i指定済み_緊急時訪問加算_FK_事業所, _
               i指定済み_特別管理加算_FK_事業所, _
               i指定済み_特別管理加算_区分, _
               i指定済み_退院時共同指導加算_FK_事業所_1回目, i指定済み_退院時共同指導加算_サービス種類_1回目, _
               i摘要_指導加算_指導日_1回目, _
               i指定済み_退院時共同指導加算_FK_事業所_2回目, i指定済み_退院時共同指導加算_サービス種類_2回目, _
               i摘要_指導加算_指導日_2回目, _
               "", iサービス提供体制強化加算, iIs中山間地域事業所加算, iIs中山間地域利用者加算, i有無_初回加算, "", _
               i有無_一日で２回超, i有無_強制でリハビリ2超, iIs同一建物居住減算, Nothing, _
               i医療_訪問看護スケジュール)
  End Sub

#End Region


End Class
