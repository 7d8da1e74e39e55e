''' <summary>
''' One simple assessment of a user (T_アセスメント_簡易アセスメント): numbered per user (作成番号), dated,
''' and holding every item of the assessment screen. The print lists the entered items.
''' </summary>
Public Class cデータ_簡易アセスメント
    Inherits cデータ_基本

    ''' <summary>
    ''' FK_利用者, 作成番号 and 登録seq番号 are the only fields the constructor passes to ModifyList. None of
    ''' the assessment items below are passed.
    ''' </summary>
    Public FK_利用者 As String
    Public 作成番号 As Integer
    ''' <summary>
    ''' For a new record, 登録seq番号 and 作成番号 are passed together to Get新規_登録seq番号と作成番号. A record that
    ''' is not new keeps the numbers it already has.
    ''' </summary>
    Public 登録seq番号 As Integer
    ''' <summary>The items of f簡易アセスメント, one per bound control (its Tag names the column).</summary>
    Public 主介護者 As String
    Public 浴室_段差 As String
    Public 浴室_手すり As String
    Public 浴室 As String
    Public 寝室 As String
    Public トイレ_段差 As String
    Public トイレ_手すり As String
    Public トイレ As String
    Public 居室_段差 As String
    Public 居室_専用居室 As String
    Public 居室_専用居_テキスト As String
    Public 居室_冷暖房 As String
    Public 生活状況_入院 As String
    Public 生活状況_その他 As String
    Public 生活状況_アパート As String
    Public 生活状況_住居の状況 As String
    ''' <summary>
    ''' Check items such as this one are Boolean and start as False. The text items around them are
    ''' String and start as Nothing until loaded.
    ''' </summary>
    Public 生活状況_エレベータ As Boolean
    Public 生活状況_マンション As String
    Public 相談者_氏名 As String
    Public 氏名 As String
    Public 受付対応者 As String
    Public 主治医住所 As String
    Public 緊急_住所 As String
    Public 緊急_氏名 As String
    Public 受付方法 As String
    Public 寝たきり度 As String
    Public 痴呆度 As String
    Public 審査会の意見 As String
    Public 支給限度額 As String
    Public 要介護度2 As String
    Public 要介護度1 As String
    Public 被保険者番号 As String
    Public 保険者番号 As String
    Public 老人保険番号 As String
    Public 保険証番号 As String
    Public 被保険者名 As String
    Public 生活保護 As String
    Public 身体障害者手帳_級 As String
    Public 身体障害者手帳_種 As String
    Public 公費受給者番号 As String
    Public 公費負担者番号 As String
    Public サービスの種類 As String
    Public 孤立 As String
    Public 喪失感 As String
    Public 参加意欲 As String
    Public 社会活動参加 As String
    Public 補聴器 As String
    Public 聴力 As String
    Public 視力 As String
    Public 他者の理解 As String
    Public 意思の伝達 As String
    Public 精神状態_その他_テキスト As String
    Public 精神状態 As String
    Public 精神状態_その他 As Boolean
    Public 物取られ As Boolean
    Public 物忘れ As String
    Public 物忘れ_テキスト As String
    Public 言語理解 As String
    Public 調理 As String
    Public 交通機関 As String
    Public 掃除 As String
    Public 洗濯 As String
    Public 電話の利用 As String
    Public 買物 As String
    Public 服薬管理 As String
    Public 読書 As String
    Public 金銭管理 As String
    Public 寝返り As String
    Public 排泄 As String
    Public 食事 As String
    Public 起き上がり As String
    Public 着替え As String
    Public 座位保持 As String
    Public 整容 As String
    Public 入浴 As String
    Public 立ち上がり As String
    Public 移動手段 As String
    Public 立位保持 As String
    Public 移動 As String
    Public 歩行 As String
    Public 移乗 As String
    Public アセスメント回数 As String
    Public アセスメント理由 As String
    Public 服用中の薬 As String
    Public 現症病 As String
    Public 既往症 As String
    Public 痛み_テキスト As String
    Public 麻痺_テキスト As String
    ''' <summary>
    ''' 痛み and 麻痺 are Boolean while their _テキスト fields are String, so each is kept as a flag plus a
    ''' separate text.
    ''' </summary>
    Public 痛み As Boolean
    Public 頻尿 As Boolean
    Public 排尿困難 As Boolean
    Public めまい As Boolean
    Public 麻痺 As Boolean
    Public 吐き気 As Boolean
    Public 浮腫 As Boolean
    Public 嘔吐 As Boolean
    Public うつ状態 As Boolean
    Public 下痢 As Boolean
    Public 特別な状況 As String
    Public ターミナルケア As Boolean
    Public 寝たきり独居 As Boolean
    Public 虐待 As Boolean
    Public 老々世帯 As Boolean
    Public 成年後見人 As Boolean
    Public 介護者の不在 As Boolean
    Public 危険個所 As String
    Public 危険個所_テキスト As String
    Public 住宅改修_テキスト As String
    Public 住宅改修 As String
    Public 介護者の仕事 As String
    Public 負担 As String
    Public 介護意志 As String
    Public 介護備考 As String
    Public 介護の知識 As String
    Public 問題点等 As String
    Public 水分量 As Boolean
    Public 食事回数 As Boolean
    Public 栄養バランス As Boolean
    Public 食欲 As Boolean
    Public 食事量 As Boolean
    Public 問題行動_その他_テキスト As String
    Public 介護の抵抗 As Boolean
    Public 徘徊 As Boolean
    Public 問題行動_その他 As Boolean
    Public 不潔行為 As Boolean
    Public 異食行動 As Boolean
    Public 火の不始末 As Boolean
    Public 収集癖 As Boolean
    Public 暴言行動 As Boolean
    Public 入れ歯 As String
    Public 入れ歯_テキスト As String
    Public 湿疹 As String
    Public かゆみ As String
    Public 辱そう As String
    Public 皮膚_その他 As String
    Public 感染症 As String
    Public 疥癬 As String
    Public 湿疹_テキスト As String
    Public かゆみ_テキスト As String
    Public 辱そう_テキスト As String
    Public 便秘 As String
    Public 失禁 As String
    Public 便意 As String
    Public 尿意 As String
    Public 採尿器 As Boolean
    Public おむつ使用 As Boolean
    Public ポータブルトイレ As Boolean
    Public カテーテル As Boolean
    ''' <summary>
    ''' 作成年月日 is also passed to the print with the items. If it is never set, it keeps the Date
    ''' default.
    ''' </summary>
    Public 作成年月日 As Date
    Public 家族図 As String
    Public 相談者_続柄 As String
    Public 初回受付日 As Date
    Public 緊急_主治医住所_郵便 As String
    Public 緊急_主治医住所_市区町村 As String
    Public 緊急_主治医住所_都道府県 As String
    Public 主治医TEL As String
    Public 主治医師名 As String
    Public 主治医施設 As String
    Public 主治医FAX As String
    Public 緊急_住所_郵便 As String
    Public 緊急_住所_市区町村 As String
    Public 緊急_住所_都道府県 As String
    Public 緊急_続柄 As String
    Public 緊急_TEL As String
    Public 生活実態_その他 As String
    Public 住居の間取り As String
    Public 主訴 As String
    ''' <summary>
    ''' Each certification period is a separate from/until Date pair. A period that is never set
    ''' keeps the Date default, not an empty value.
    ''' </summary>
    Public 要介護認定期間2_から As Date
    Public 要介護認定期間2_まで As Date
    Public 要介護認定期間1_から As Date
    Public 要介護認定期間1_まで As Date
    Public 保険者名 As String
    Public 負担割合 As String
    Public 医療保険 As String
    Public 医療保険_有効期限 As Date
    Public 公費負担_有効期限まで As Date
    Public 公費負担_有効期限から As Date
    Public 公費負担_適用開始 As Date
    Public 特別な状況_AS As String
    Public 排泄_AS As String
    Public 住居環境 As String
    Public 介護力 As String
    Public 社会との関わり As String
    Public コミニュケーション As String
    Public 食事摂取 As String
    Public 認知 As String
    Public 問題行動 As String
    Public 口腔衛生 As String
    Public IADL As String
    Public ADL As String
    Public 皮膚の状態 As String
    Public 健康状態 As String

    ''' <summary>
    ''' Passes Nothing as the item list, leaving its handling to the base constructor, and fixes the
    ''' table name to the assessment table.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_アセスメント_簡易アセスメント")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' These calls follow MyBase.New, which Visual Basic requires as the first statement, so
        ' the base setup is done before the key fields go to ModifyList.
        ModifyList("FK_利用者")
        ModifyList("作成番号")
        ModifyList("登録seq番号")
    End Sub

    ''' <summary>A new assessment takes the next 登録seq番号 of the table and the next 作成番号 among the selected client's.</summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Only a new record is numbered. The client key comes from mFirstCare_共通情報.Selected利用者Key,
        ' not from this record's FK_利用者, so numbering follows the client selected at save time.
        If isNew Then
            Get新規_登録seq番号と作成番号(adoObj, SQL_TblName, mFirstCare_共通情報.Selected利用者Key, 登録seq番号, 作成番号)
        End If
        ' True is returned on both paths, so this override reports no failure of its own.
        Return True
    End Function

    Public Overrides Function GetDataClassType() As System.Type
        ' Me.GetType gives the runtime type, so a derived instance reports its own class.
        Return Me.GetType()
    End Function

    ''' <summary>Adds the assessment's pages: its entered items as a list.</summary>
    Public Sub PrintKeikakusyo(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        ' Get項目 is handed the fixed type cデータ_簡易アセスメント, not GetDataClassType, even for a derived
        ' instance. The title, FK_利用者 and 作成年月日 go with the items, laid out to the printable
        ' width.
        m項目一覧印刷.Print項目一覧("簡易アセスメント", FK_利用者, 作成年月日, m項目一覧印刷.Get項目(Me, GetType(cデータ_簡易アセスメント)), m印刷処理.PrintableSize.Width, arg印刷データ)
    End Sub
End Class
