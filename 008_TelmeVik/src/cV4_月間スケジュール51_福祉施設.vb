' Defines billing entries for two facility service types, 51 and 52, each a subclass of the shared
' billing base. Both constructors build the base from the office cache object plus a few
' entry-level values, using the same argument layout. Their surcharge codes are Shared string
' fields, so each holds one value per class rather than per entry. Both schedule-export overrides
' return records that carry the service type and nothing else.
Option Strict On
Option Explicit On

' 51 介護福祉施設
''' <summary>
''' Facility entry for service type 51. Office data goes to the shared billing base, along with the
''' reduction category, the service-system surcharge and the young-onset dementia flag.
''' </summary>
Public Class cV4_月間スケジュール51_福祉施設
    Inherits c請求_基本

#Region " コード "
    ''' <summary>
    ''' Codes are Shared, so assigning one changes it for every type-51 entry at once; instances do
    ''' not keep their own copy.
    ''' </summary>
    Public Shared Code準ユニットケア加算 As String
    Public Shared Code個別機能訓練加算 As String
    Public Shared Code常勤医師配置加算 As String
    Public Shared Code精神科医療養指導加算 As String
    Public Shared Code障害者生活支援体制加算 As String
    Public Shared Code身体拘束廃止未実施減算 As String
    Public Shared Code外泊時費用 As String
    Public Shared Code初期加算 As String
    Public Shared Code退所前後訪問相談援助加算 As String
    Public Shared Code退所時相談援助加算 As String
    Public Shared Code退所前連携加算 As String
    Public Shared Code栄養マネジメント加算 As String
    Public Shared Code経口移行加算 As String
    Public Shared Code経口維持加算1 As String
    Public Shared Code経口維持加算2 As String
    Public Shared Code療養食加算 As String
    Public Shared Code看取り介護加算1 As String
    Public Shared Code看取り介護加算2 As String
    Public Shared Code看取り介護加算3 As String
    Public Shared Code在宅復帰支援機能加算 As String
    Public Shared Code在宅入所相互利用加算 As String
    Public Shared Code夜勤職員配置加算Ⅰ1 As String
    Public Shared Code夜勤職員配置加算Ⅰ2 As String
    Public Shared Code夜勤職員配置加算Ⅱ1 As String
    Public Shared Code夜勤職員配置加算Ⅱ2 As String
    Public Shared Code口腔機能維持管理加算 As String
    Public Shared Code日常生活継続支援加算 As String
    Public Shared Code認知症専門ケア加算1 As String
    Public Shared Code認知症専門ケア加算2 As String
    Public Shared Code看護体制加算Ⅰ1 As String
    Public Shared Code看護体制加算Ⅰ2 As String
    Public Shared Code看護体制加算Ⅱ1 As String
    Public Shared Code看護体制加算Ⅱ2 As String
    Public Shared Code若年性認知症受入加算 As String
    Public Shared Codeサービス提供体制強化加算1 As String
    Public Shared Codeサービス提供体制強化加算2 As String
    Public Shared Codeサービス提供体制強化加算3 As String

#End Region

    ''' <summary>
    ''' Every office value in the base call is read from iCash事業所情報. Passing Nothing therefore fails
    ''' with a NullReferenceException before the base is built.
    ''' </summary>
    Public Sub New( _
                    ByVal iプランまたは実績 As en.プランまたは実績, _
                    ByVal iサービス種類_番号 As Integer, _
                    ByVal isErrAssertなし As Boolean, _
                    ByVal i更新キー As String, _
                    ByVal iメインKey As String, _
                    ByVal i利用者Key As String, _
                    ByVal i対象年月 As Integer, _
                    ByVal iCash事業所情報 As cCashJigyosyo, _
                    ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス日List() As Boolean, _
                    ByVal i旧措置 As String, _
                    ByVal i対象日_要介護度 As String, _
                    ByVal i居住の種類 As String, _
                    ByVal i減算区分 As String, _
                    ByVal is夜間勤務条件 As Boolean, _
                    ByVal isユニットケア未体制 As Boolean, _
                    ByVal is外泊時費用 As Boolean, _
                    ByVal is初期加算 As Boolean, _
                    ByVal is個別機能訓練加算 As Boolean, _
                    ByVal is常勤医師配置加算 As Boolean, _
                    ByVal i看護体制加算 As String, _
                    ByVal i認知症専門ケア加算 As String, _
                    ByVal i夜勤職員配置加算 As String, _
                    ByVal is栄養マネジメント加算 As Boolean, _
                    ByVal is口腔機能維持管理加算 As Boolean, _
                    ByVal is経口移行加算 As Boolean, _
                    ByVal i経口維持加算 As String, _
                    ByVal is療養食加算 As Boolean, _
                    ByVal is在宅復帰支援機能加算 As Boolean, _
                    ByVal is在宅入所相互利用加算 As Boolean, _
                    ByVal is日常生活継続支援加算 As Boolean, _
                    ByVal is身体拘束廃止未実施減算 As Boolean, _
                    ByVal is退所前後訪問指導加算 As Boolean, _
                    ByVal is退所時相談援助加算 As Boolean, _
                    ByVal is退所前連携加算 As Boolean, _
                    ByVal is若年性認知症利用者受入加算 As Boolean, _
                    ByVal iサービス提供体制強化加算 As String, _
                    ByVal i看取り介護加算 As String, _
                    ByVal is精神科医療養指導加算 As Boolean, _
                    ByVal is障害者生活支援体制加算 As Boolean, _
                    ByVal is準ユニットケア加算 As Boolean, _
                    ByVal i摘要理由 As String _
                    )

        ' Base argument order: update key, office key, office number, region class and business
        ' class. Then come the name by service, the per-service name, the office name and the
        ' postcode. The four address parts follow, joined with no separator, then phone, fax and
        ' the per-service discount. After that: reduction category, per-service special-area
        ' surcharge, two False flags, service-system surcharge and the young-onset flag. Fixed
        ' blanks come last, then the type number as text, e.g. 51 becomes "51".
        MyBase.New(
                     i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分,
                    iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称,
                    iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
                    iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号),
                    i減算区分, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号),
                    False, False, iサービス提供体制強化加算, is若年性認知症利用者受入加算,
                    "", False, False, "", CStr(iサービス種類_番号))
    End Sub

    ''' <summary>
    ''' Only the service type is copied onto the weekly record; every other field keeps whatever a
    ''' new c週間DB_データ starts with.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim Ret As New c週間DB_データ
        Ret.対象_サービス種類 = サービス種類
        With Ret
        End With
        Return Ret
    End Function

    ''' <summary>
    ''' The result does not depend on i日付, so every day of the month produces a record with the same
    ''' content.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim Ret As New c月間DB_データ
        Ret.対象_サービス種類 = サービス種類

        With Ret
        End With
        Return Ret
    End Function

End Class

' 52 介護保健施設
Public Class cV4_月間スケジュール52_保健施設
    Inherits c請求_基本

#Region " コード "
    ''' <summary>
    ''' Same Shared pattern as type 51: one code value per class, shared by all type-52 entries.
    ''' </summary>
    Public Shared Code外泊時費用 As String
    Public Shared Code初期加算 As String
    Public Shared Code短期集中リハ加算 As String
    Public Shared Code認知症短期集中リハ加算 As String
    Public Shared Code認知症ケア加算 As String
    Public Shared Code若年性認知症受入加算 As String
    Public Shared Code認知症専門ケア加算Ⅰ As String
    Public Shared Code認知症専門ケア加算Ⅱ As String
    Public Shared Code認知症情報提供加算 As String
    Public Shared Code夜勤職員配置加算 As String
    Public Shared Code栄養マネジメント加算 As String
    Public Shared Code口腔機能維持管理加算 As String
    Public Shared Code経口移行加算 As String
    Public Shared Code経口維持加算Ⅰ As String
    Public Shared Code経口維持加算Ⅱ As String
    Public Shared Code療養食加算 As String
    Public Shared Code在宅復帰支援機能加算Ⅰ As String
    Public Shared Code在宅復帰支援機能加算Ⅱ As String
    Public Shared Code身体拘束廃止未実施減算 As String
    Public Shared Code退所前後訪問指導加算 As String
    Public Shared Code退所時指導加算 As String
    Public Shared Code老人訪問看護指示加算 As String
    Public Shared Code退所時情報提供加算 As String
    Public Shared Code退所前連携加算 As String
    Public Shared Codeターミナルケア加算１ As String
    Public Shared Codeターミナルケア加算２ As String
    Public Shared Code療養体制維持特別加算 As String
    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code緊急時治療管理 As String
#End Region

    ''' <summary>
    ''' Compared with type 51, the surcharge flags differ and there is no 旧措置 parameter. The base
    ''' call, however, is identical.
    ''' </summary>
    Public Sub New( _
                    ByVal iプランまたは実績 As en.プランまたは実績, _
                    ByVal iサービス種類_番号 As Integer, _
                    ByVal isErrAssertなし As Boolean, _
                    ByVal i更新キー As String, _
                    ByVal iメインKey As String, _
                    ByVal i利用者Key As String, _
                    ByVal i対象年月 As Integer, _
                    ByVal iCash事業所情報 As cCashJigyosyo, _
                    ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス日List() As Boolean, _
                    ByVal i対象日_要介護度 As String, _
                    ByVal i居住の種類 As String, _
                    ByVal i減算区分 As String, _
                    ByVal is夜間勤務条件 As Boolean, _
                    ByVal isユニットケア未体制 As Boolean, _
                    ByVal is外泊時費用 As Boolean, _
                    ByVal is初期加算 As Boolean, _
                    ByVal is短期集中リハ加算 As Boolean, _
                    ByVal is認知症短期集中リハ加算 As Boolean, _
                    ByVal is認知症ケア加算 As Boolean, _
                    ByVal i認知症専門ケア加算 As String, _
                    ByVal is認知症情報提供加算 As Boolean, _
                    ByVal is夜勤職員配置加算 As Boolean, _
                    ByVal is栄養マネジメント加算 As Boolean, _
                    ByVal is口腔機能維持管理加算 As Boolean, _
                    ByVal is経口移行加算 As Boolean, _
                    ByVal i経口維持加算 As String, _
                    ByVal is療養食加算 As Boolean, _
                    ByVal i在宅復帰支援機能加算 As String, _
                    ByVal is身体拘束廃止未実施減算 As Boolean, _
                    ByVal is退所前後訪問指導加算 As Boolean, _
                    ByVal is退所時指導加算 As Boolean, _
                    ByVal is老人訪問看護指示加算 As Boolean, _
                    ByVal is退所時情報提供加算 As Boolean, _
                    ByVal is退所前連携加算 As Boolean, _
                    ByVal iターミナルケア加算 As String, _
                    ByVal is療養体制維持特別加算 As Boolean, _
                    ByVal is若年性認知症利用者受入加算 As Boolean, _
                    ByVal iサービス提供体制強化加算 As String, _
                    ByVal is緊急時治療管理 As Boolean, _
                    ByVal i摘要理由 As String _
                    )

        ' Kept identical to the type-51 base call, so the reduction category, service-system
        ' surcharge and young-onset flag land in the same base positions. A change to the base
        ' signature has to be made in both classes.
        MyBase.New(
                     i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分,
                    iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称,
                    iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
                    iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号),
                    i減算区分, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号),
                    False, False, iサービス提供体制強化加算, is若年性認知症利用者受入加算,
                    "", False, False, "", CStr(iサービス種類_番号))
    End Sub

    ''' <summary>
    ''' Weekly export for type 52 sets only the service type, as for type 51.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim Ret As New c週間DB_データ
        Ret.対象_サービス種類 = サービス種類
        With Ret
        End With
        Return Ret
    End Function

    ''' <summary>
    ''' Monthly export ignores the day and copies only the service type.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim Ret As New c月間DB_データ
        Ret.対象_サービス種類 = サービス種類

        With Ret

        End With
        Return Ret
    End Function

End Class
