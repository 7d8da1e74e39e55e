''' <summary>
''' Holds one service-provider office record read from a row-reader object, along with lookups by
''' kind of service. LoadData_Ado copies columns into the plain fields, sometimes from a column with
''' a different name. It then fills the TantoService, KobetuMeisyo and KobetuWaribiki arrays, each
''' indexed by the two-digit kind code cut out of a column name, and finally passes itself and the
''' reader to 同名の列Attribute.読む for the attribute-marked fields. The Get functions only read those
''' arrays and fields, so they give only default results until LoadData_Ado has run. Each Get
''' function that takes a kind code treats code 1 as code 11.
''' </summary>
Public Class cCashJigyosyo
    ''' <summary>
    ''' Backing field of PK_サービス事業者, so setting either one changes the same value; LoadData_Ado
    ''' writes it directly from the PK_サービス事業者 column.
    ''' </summary>
    Public key As String
    Public 更新キー As String
    ''' <summary>
    ''' Read with GetBoolean, unlike the older settings near it, which are kept as strings.
    ''' </summary>
    Public 詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携 As Boolean
    ''' <summary>008's name for key.</summary>
    Public Property PK_サービス事業者() As String
        Get
            Return key
        End Get
        Set(ByVal value As String)
            key = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as the raw column string; nothing in this class interprets it.
    ''' </summary>
    Public 有効フラグ As String

    Public 地域区分 As String
    Public 事業区分 As String

    Public 名称_フリガナ As String
    Public 名称 As String
    Public 正式名称 As String
    Public 略称_表示_スケジュール As String
    Public FAX As String
    Public TEL As String
    Public 事業所番号 As String

    Public 住所_郵便番号 As String
    Public 住所_その他 As String
    Public 住所_その他2 As String
    Public 住所_市区町村 As String
    Public 住所_都道府県 As String

    ' 事業所加算関連
    Public 詳細_訪問介護_事業所加算 As String
    Public 詳細_訪問介護_特別地域 As String
    Public 詳細_訪問入浴_特別地域 As String
    Public 詳細_訪問看護_施設区分 As String
    Public 詳細_訪問看護_緊急時訪問看護加算 As String
    Public 詳細_訪問看護_特別管理体制 As String
    Public 詳細_訪問看護_特別地域 As String

    Public 詳細_訪問リハ_施設区分 As String

    Public 詳細_通所介護_施設区分 As String
    Public 詳細_通所介護_大規模事業所 As String
    Public 詳細_通所介護_時間延長 As String
    ''' <summary>
    ''' Filled by GetDate from the same column that LoadData_Ado also copies into 詳細_介護予防通所介護_開始時間,
    ''' so the two fields hold one value after a load.
    ''' </summary>
    Public 詳細_通所介護_開始時間 As DateTime
    Public 詳細_通所介護_終了時間 As DateTime

    Public 詳細_通所リハ_施設区分 As String
    Public 詳細_通所リハ_大規模事業所 As String
    Public 詳細_通所リハ_時間延長 As String
    Public 詳細_通所リハ_開始時間 As DateTime
    Public 詳細_通所リハ_終了時間 As DateTime

    Public 詳細_福祉用具_特別地域 As String

    Public 詳細_短期生活_職員欠員 As String
    Public 詳細_短期生活_ユニットケア体制 As String
    Public 詳細_短期生活_栄養管理の評価 As String
    Public 詳細_短期生活_機能訓練体制 As String
    Public 詳細_短期生活_施設区分 As String
    Public 詳細_短期生活_夜間看護体制 As String
    Public 詳細_短期生活_夜間勤務条件 As String

    Public 詳細_短期老健_ユニットケア体制 As String
    Public 詳細_短期老健_栄養管理の評価 As String
    Public 詳細_短期老健_施設区分 As String
    Public 詳細_短期老健_夜間勤務条件 As String
    Public 詳細_短期老健_職員欠員 As String

    Public 詳細_短期医療_ユニットケア体制 As String
    Public 詳細_短期医療_医師の配置 As String
    Public 詳細_短期医療_栄養管理の評価 As String
    Public 詳細_短期医療_施設区分 As String
    Public 詳細_短期医療_人員区分 As String
    Public 詳細_短期医療_夜間勤務条件 As String
    Public 詳細_短期医療_療養環境 As String
    Public 詳細_短期医療_職員欠員 As String

    Public 詳細_認知共同_医療連携体制 As String
    Public 詳細_認知共同_夜間勤務条件 As String
    Public 詳細_認知共同_職員欠員 As String

    Public 詳細_特定施設_夜間看護体制 As String
    Public 詳細_特定施設_機能訓練体制 As String
    Public 詳細_特定施設_職員欠員 As String

    Public 詳細_サービス計画_特定事業所加算 As String
    Public 詳細_サービス計画_特別地域 As String

    ' 20040413
    Public 詳細_介護予防訪問介護_特別地域 As String
    Public 詳細_介護予防訪問入浴_特別地域 As String

    ' 20040420
    Public 詳細_介護予防訪問看護_施設区分 As String
    Public 詳細_介護予防訪問看護_特別管理 As String
    Public 詳細_介護予防訪問看護_緊急時訪問看護加算 As String
    Public 詳細_介護予防訪問看護_特別地域 As String

    Public 詳細_介護予防訪問リハ_施設区分 As String

    ''' <summary>
    ''' These four are loaded from the non-予防 通所介護 and 通所リハ time columns, not from separate 介護予防
    ''' columns. After the direct assignments they therefore equal 詳細_通所介護_開始時間 and its siblings.
    ''' </summary>
    Public 詳細_介護予防通所介護_開始時間 As DateTime
    Public 詳細_介護予防通所介護_終了時間 As DateTime
    Public 詳細_介護予防通所リハ_開始時間 As DateTime
    Public 詳細_介護予防通所リハ_終了時間 As DateTime

    Public 詳細_介護予防福祉用具_特別地域 As String

    ' 20040519
    Public 詳細_介護予防短期生活_施設区分 As String
    Public 詳細_介護予防短期生活_ユニットケア体制 As String
    Public 詳細_介護予防短期生活_栄養管理の評価 As String
    Public 詳細_介護予防短期生活_職員欠員 As String
    Public 詳細_介護予防短期生活_夜間勤務条件 As String

    Public 詳細_介護予防短期老健_ユニットケア体制 As String
    Public 詳細_介護予防短期老健_栄養管理の評価 As String
    Public 詳細_介護予防短期老健_施設区分 As String
    Public 詳細_介護予防短期老健_職員欠員 As String
    Public 詳細_介護予防短期老健_夜間勤務条件 As String

    Public 詳細_介護予防短期医療_ユニットケア体制 As String
    Public 詳細_介護予防短期医療_栄養管理の評価 As String
    Public 詳細_介護予防短期医療_施設区分 As String
    Public 詳細_介護予防短期医療_職員欠員 As String
    Public 詳細_介護予防短期医療_人員区分 As String
    Public 詳細_介護予防短期医療_夜間勤務条件 As String
    Public 詳細_介護予防短期医療_療養環境 As String

    Public 詳細_介護予防地域密着通所介護_施設区分 As String
    Public 詳細_介護予防地域密着通所介護_時間延長 As String
    Public 詳細_介護予防地域密着通所介護_職員欠員 As String

    Public 詳細_介護予防認知共同_職員欠員 As String
    Public 詳細_介護予防認知共同_夜間勤務条件 As String

    Public 詳細_介護予防特定施設_機能訓練体制 As String
    Public 詳細_介護予防特定施設_職員欠員 As String

    Public 詳細_地域密着通所介護_施設区分 As String
    Public 詳細_地域密着通所介護_時間延長 As String
    Public 詳細_地域密着通所介護_職員欠員 As String
    Public 詳細_夜間対応型訪問介護_施設区分 As String
    Public 詳細_小規模多機能_職員欠員 As String
    Public 詳細_介護予防小規模多機能_職員欠員 As String

    ' 008's office settings, each named as its M_登録情報_サービス事業者 column (read by LoadData_Ado).
    <同名の列> Public 詳細_H15_短期老健_リハ強化, 詳細_H15_訪問介護_生活援助, 詳細_H15_訪問介護_身体介護, 詳細_H15_訪問介護_通院等乗降介助, 詳細_H15_通所リハ_職員欠員 As String
    <同名の列> Public 詳細_H15_通所介護_時間延長, 詳細_H15_通所介護_職員欠員, 詳細_介護予防地域密着通所介護_サービス提供体制強化加算, 詳細_介護予防地域密着通所介護_入浴介助 As String
    <同名の列> Public 詳細_介護予防地域密着通所介護_口腔機能, 詳細_介護予防地域密着通所介護_機能訓練体制, 詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算, 詳細_介護予防小規模多機能_サービス提供体制強化加算 As String
    <同名の列> Public 詳細_介護予防居宅介護支援_委託先 As Boolean
    <同名の列> Public 詳細_介護予防短期医療_医師の配置, 詳細_介護予防短期生活_機能訓練体制, 詳細_介護予防短期生活_送迎体制, 詳細_介護予防短期痴呆共同_夜間ケア加算 As String
    <同名の列> Public 詳細_介護予防短期痴呆共同_施設区分, 詳細_介護予防短期痴呆共同_認知症専門ケア加算, 詳細_介護予防短期老健_リハビリ強化, 詳細_介護予防短期老健_人員区分 As String
    <同名の列> Public 詳細_介護予防短期老健_療養体制維持特別加算, 詳細_介護予防訪問リハ_サービス提供体制強化加算, 詳細_介護予防訪問介護_サービス提供責任者体制, 詳細_介護予防訪問入浴_サービス提供体制強化加算 As String
    <同名の列> Public 詳細_介護予防訪問看護_サービス提供体制強化加算, 詳細_介護予防通所リハ_サービス提供体制強化加算, 詳細_介護予防通所リハ_事業所評価, 詳細_介護予防通所リハ_口腔機能 As String
    <同名の列> Public 詳細_介護予防通所リハ_施設区分_病院または老健, 詳細_介護予防通所リハ_栄養改善体制, 詳細_介護予防通所リハ_職員欠員, 詳細_介護予防通所リハ_若年性認知症利用者受入加算 As String
    <同名の列> Public 詳細_介護予防通所リハ_運動器機能, 詳細_介護予防通所介護_サービス提供体制強化加算, 詳細_介護予防通所介護_事業所評価, 詳細_介護予防通所介護_口腔機能, 詳細_介護予防通所介護_栄養改善体制 As String
    <同名の列> Public 詳細_介護予防通所介護_生活機能向上グループ活動加算, 詳細_介護予防通所介護_職員欠員, 詳細_介護予防通所介護_若年性認知症利用者受入加算, 詳細_介護予防通所介護_運動器機能 As String
    <同名の列> Public 詳細_地域密着通所介護_サービス提供体制強化加算, 詳細_地域密着通所介護_入浴介助, 詳細_地域密着通所介護_口腔機能, 詳細_地域密着通所介護_機能訓練体制, 詳細_地域密着通所介護_若年性認知症利用者受入加算 As String
    <同名の列> Public 詳細_夜間対応型訪問介護_市町村独自加算, 詳細_夜間対応型訪問介護_２４時間通報対応加算, 詳細_夜間対応型訪問介護_３級ヘルパー体制, 詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算 As String
    <同名の列> Public 詳細_小規模多機能_サービス提供体制強化加算, 詳細_小規模多機能_市町村独自加算, 詳細_小規模多機能_独自報酬基準, 詳細_小規模多機能_看護職員配置加算, 詳細_短期地域密着型特定施設_夜間看護体制 As String
    <同名の列> Public 詳細_短期特定施設_夜間看護体制, 詳細_短期生活_看護体制加算 As String
    <同名の列> Public 詳細_短期生活_看護体制加算_デフォルト値_加算1, 詳細_短期生活_看護体制加算_デフォルト値_加算2 As Boolean
    <同名の列> Public 詳細_短期生活_緊急短期入所体制確保加算, 詳細_短期痴呆共同_医療連携体制, 詳細_短期痴呆共同_夜間ケア加算, 詳細_短期痴呆共同_施設区分, 詳細_短期痴呆共同_認知症専門ケア加算 As String
    <同名の列> Public 詳細_短期老健_人員区分, 詳細_短期老健_療養体制維持特別加算, 詳細_短期老健_認知症ケア加算, 詳細_複合型サービス_ターミナルケア体制, 詳細_複合型サービス_市町村独自加算 As String
    <同名の列> Public 詳細_複合型サービス_職員欠員, 詳細_訪問リハ_サービス提供体制強化加算, 詳細_訪問介護_サービス提供責任者体制, 詳細_訪問介護_日中の身体介護20分未満体制 As String
    <同名の列> Public 詳細_訪問入浴_サービス提供体制強化加算, 詳細_訪問看護_サービス提供体制強化加算, 詳細_訪問看護_医療_24時間_対応連絡_体制加算, 詳細_訪問看護_医療_ステーションコード As String
    <同名の列> Public 詳細_訪問看護_医療_事業者名, 詳細_訪問看護_医療_機能強化型_区分, 詳細_訪問看護_医療_特別地域, 詳細_訪問看護_医療_特別管理加算, 詳細_訪問看護_医療_精神科重症患者早期集中支援管理連携加算 As String
    <同名の列> Public 詳細_訪問看護_医療_緊急時訪問看護加算, 詳細_訪問看護_医療_都道府県番号, 詳細_通所リハ_サービス提供体制強化加算, 詳細_通所リハ_入浴介助, 詳細_通所リハ_口腔機能 As String
    <同名の列> Public 詳細_通所リハ_施設区分_病院または老健, 詳細_通所リハ_栄養マネジメント体制, 詳細_通所リハ_若年性認知症利用者受入加算, 詳細_通所リハ_認知症短期集中リハビリテーション加算 As String
    <同名の列> Public 詳細_通所介護_サービス提供体制強化加算, 詳細_通所介護_入浴介助, 詳細_通所介護_口腔機能, 詳細_通所介護_栄養マネジメント体制 As String
    <同名の列> Public 詳細_通所介護_施設区分_優先_療養型通所介護 As Boolean
    <同名の列> Public 詳細_通所介護_機能訓練体制, 詳細_通所介護_若年性認知症利用者受入加算 As String
    ''' <summary>
    ''' These unit 1 to 3 start and end times, and the 事業開始日 dates, have no explicit line in
    ''' LoadData_Ado. Only the attribute pass at its end sets them.
    ''' </summary>
    <同名の列> Public 詳細_介護予防地域密着通所介護_終了時間, 詳細_介護予防地域密着通所介護_開始時間, 詳細_介護予防小規模多機能_事業開始日, 詳細_介護予防通所リハ_単位1_終了時間 As Date
    <同名の列> Public 詳細_介護予防通所リハ_単位1_開始時間, 詳細_介護予防通所リハ_単位2_終了時間, 詳細_介護予防通所リハ_単位2_開始時間, 詳細_介護予防通所リハ_単位3_終了時間 As Date
    <同名の列> Public 詳細_介護予防通所リハ_単位3_開始時間, 詳細_介護予防通所介護_単位1_終了時間, 詳細_介護予防通所介護_単位1_開始時間, 詳細_介護予防通所介護_単位2_終了時間 As Date
    <同名の列> Public 詳細_介護予防通所介護_単位2_開始時間, 詳細_介護予防通所介護_単位3_終了時間, 詳細_介護予防通所介護_単位3_開始時間, 詳細_地域密着通所介護_終了時間 As Date
    <同名の列> Public 詳細_地域密着通所介護_開始時間, 詳細_小規模多機能_事業開始日, 詳細_通所リハ_単位1_終了時間, 詳細_通所リハ_単位1_開始時間, 詳細_通所リハ_単位2_終了時間 As Date
    <同名の列> Public 詳細_通所リハ_単位2_開始時間, 詳細_通所リハ_単位3_終了時間, 詳細_通所リハ_単位3_開始時間, 詳細_通所介護_単位1_終了時間, 詳細_通所介護_単位1_開始時間 As Date
    <同名の列> Public 詳細_通所介護_単位2_終了時間, 詳細_通所介護_単位2_開始時間, 詳細_通所介護_単位3_終了時間, 詳細_通所介護_単位3_開始時間 As Date
    <同名の列> Public 担当_1_氏名, 担当_1_肩書き, 担当_1_TEL, 担当_1_FAX, 担当_2_氏名, 備考 As String
    <同名の列> Public FAX送信対象フラグ As Boolean
    ''' <summary>
    ''' Only the attribute pass fills this field. GetKobetuTokutiKasan reads it for kind 76, so that
    ''' result is False until the pass has run.
    ''' </summary>
    <同名の列> Public 詳細_定期巡回随時訪問介護看護_特別地域 As String
    ''' <summary>The kana row (よみ) 008's office list puts the entry under.</summary>
    Public YomiIndex As Integer


    ''' <summary>
    ''' adoObj is typed Object, so every Get call on it is late bound and resolved at run time,
    ''' which requires Option Strict Off. The ii counter is shared by the three array loops below.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As Object)
        Dim ii As Integer
        With Me

            ' Assigns the backing field directly rather than going through PK_サービス事業者; both paths
            ' store the same value.
            .key = adoObj.GetString("PK_サービス事業者")
            .更新キー = adoObj.GetString("更新キー")
            .詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携 = adoObj.GetBoolean("詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携")
            .事業所番号 = adoObj.GetString("事業所番号")
            .地域区分 = adoObj.GetString("地域区分")
            .事業区分 = adoObj.GetString("事業区分")

            ' The column name is written with half-width ﾌﾘｶﾞﾅ while the field uses full-width
            ' katakana. The strings must keep the table's spelling, as in the ｽｹｼﾞｭｰﾙ and ｻｰﾋﾞｽ
            ' columns below.
            .名称_フリガナ = adoObj.GetString("名称_ﾌﾘｶﾞﾅ")
            .名称 = adoObj.GetString("名称")
            .正式名称 = adoObj.GetString("正式名称")
            .有効フラグ = adoObj.GetString("有効フラグ")
            .略称_表示_スケジュール = adoObj.GetString("略称_表示_ｽｹｼﾞｭｰﾙ")
            .TEL = adoObj.GetString("TEL")
            .FAX = adoObj.GetString("FAX")

            .住所_郵便番号 = adoObj.GetString("住所_郵便番号")
            .住所_その他 = adoObj.GetString("住所_その他")
            .住所_その他2 = adoObj.GetString("住所_その他2")
            .住所_市区町村 = adoObj.GetString("住所_市区町村")
            .住所_都道府県 = adoObj.GetString("住所_都道府県")

            .詳細_訪問介護_事業所加算 = adoObj.GetString("詳細_訪問介護_事業所加算")
            .詳細_訪問介護_特別地域 = adoObj.GetString("詳細_訪問介護_特別地域")
            .詳細_訪問入浴_特別地域 = adoObj.GetString("詳細_訪問入浴_特別地域")
            .詳細_訪問看護_施設区分 = adoObj.GetString("詳細_訪問看護_施設区分")
            .詳細_訪問看護_緊急時訪問看護加算 = adoObj.GetString("詳細_訪問看護_緊急時訪問看護加算")
            .詳細_訪問看護_特別管理体制 = adoObj.GetString("詳細_訪問看護_特別管理体制")
            .詳細_訪問看護_特別地域 = adoObj.GetString("詳細_訪問看護_特別地域")

            ' From here on several fields read a 詳細_H15_ column instead of one named like the
            ' field. The 時間延長 value read next also lands in the attribute-marked field
            ' 詳細_H15_通所介護_時間延長, so two fields carry that one column.
            .詳細_訪問リハ_施設区分 = adoObj.GetString("詳細_H15_訪問リハ_施設区分")

            .詳細_通所介護_時間延長 = adoObj.GetString("詳細_H15_通所介護_時間延長")
            .詳細_通所介護_施設区分 = adoObj.GetString("詳細_通所介護_施設区分")
            .詳細_通所介護_大規模事業所 = adoObj.GetString("詳細_通所介護_大規模事業所")
            .詳細_通所介護_開始時間 = adoObj.GetDate("詳細_通所介護_開始時間")
            .詳細_通所介護_終了時間 = adoObj.GetDate("詳細_通所介護_終了時間")

            .詳細_通所リハ_時間延長 = adoObj.GetString("詳細_H15_通所リハ_時間延長")
            .詳細_通所リハ_施設区分 = adoObj.GetString("詳細_通所リハ_施設区分")
            .詳細_通所リハ_大規模事業所 = adoObj.GetString("詳細_通所リハ_大規模事業所")
            .詳細_通所リハ_開始時間 = adoObj.GetDate("詳細_通所リハ_開始時間")
            .詳細_通所リハ_終了時間 = adoObj.GetDate("詳細_通所リハ_終了時間")

            .詳細_福祉用具_特別地域 = adoObj.GetString("詳細_福祉用具_特別地域")

            .詳細_短期生活_施設区分 = adoObj.GetString("詳細_短期生活_施設区分")
            .詳細_短期生活_職員欠員 = adoObj.GetString("詳細_H15_短期生活_職員欠員")
            .詳細_短期生活_ユニットケア体制 = adoObj.GetString("詳細_短期生活_ユニットケア体制")
            .詳細_短期生活_栄養管理の評価 = adoObj.GetString("詳細_短期生活_栄養管理の評価")
            .詳細_短期生活_機能訓練体制 = adoObj.GetString("詳細_短期生活_機能訓練体制")
            .詳細_短期生活_夜間看護体制 = adoObj.GetString("詳細_短期生活_夜間看護体制")
            .詳細_短期生活_夜間勤務条件 = adoObj.GetString("詳細_短期生活_夜間勤務条件")

            .詳細_短期老健_施設区分 = adoObj.GetString("詳細_短期老健_施設区分")
            .詳細_短期老健_職員欠員 = adoObj.GetString("詳細_H15_短期老健_職員欠員")
            .詳細_短期老健_ユニットケア体制 = adoObj.GetString("詳細_短期老健_ユニットケア体制")
            .詳細_短期老健_栄養管理の評価 = adoObj.GetString("詳細_短期老健_栄養管理の評価")
            .詳細_短期老健_夜間勤務条件 = adoObj.GetString("詳細_短期老健_夜間勤務条件")

            .詳細_短期医療_施設区分 = adoObj.GetString("詳細_短期医療_施設区分")
            .詳細_短期医療_人員区分 = adoObj.GetString("詳細_短期医療_人員区分")
            .詳細_短期医療_職員欠員 = adoObj.GetString("詳細_H15_短期医療_職員欠員")
            .詳細_短期医療_ユニットケア体制 = adoObj.GetString("詳細_短期医療_ユニットケア体制")
            .詳細_短期医療_医師の配置 = adoObj.GetString("詳細_短期医療_医師の配置")
            .詳細_短期医療_栄養管理の評価 = adoObj.GetString("詳細_短期医療_栄養管理の評価")
            .詳細_短期医療_夜間勤務条件 = adoObj.GetString("詳細_短期医療_夜間勤務条件")
            .詳細_短期医療_療養環境 = adoObj.GetString("詳細_短期医療_療養環境")

            ' The 認知共同 fields are filled from columns spelled 痴呆共同. The field names and the column
            ' strings differ here, so each side has to be changed on its own.
            .詳細_認知共同_職員欠員 = adoObj.GetString("詳細_H15_痴呆共同_職員欠員")
            .詳細_認知共同_医療連携体制 = adoObj.GetString("詳細_痴呆共同_医療連携体制")
            .詳細_認知共同_夜間勤務条件 = adoObj.GetString("詳細_痴呆共同_夜間勤務条件")

            .詳細_特定施設_職員欠員 = adoObj.GetString("詳細_H15_特定施設_職員欠員")
            .詳細_特定施設_機能訓練体制 = adoObj.GetString("詳細_特定施設_機能訓練体制")
            .詳細_特定施設_夜間看護体制 = adoObj.GetString("詳細_特定施設_夜間看護体制")

            .詳細_サービス計画_特定事業所加算 = adoObj.GetString("詳細_ｻｰﾋﾞｽ計画_特定事業所加算")
            .詳細_サービス計画_特別地域 = adoObj.GetString("詳細_ｻｰﾋﾞｽ計画_特別地域")

            .詳細_介護予防訪問介護_特別地域 = adoObj.GetString("詳細_介護予防訪問介護_特別地域")
            .詳細_介護予防訪問入浴_特別地域 = adoObj.GetString("詳細_介護予防訪問入浴_特別地域")

            .詳細_介護予防訪問看護_施設区分 = adoObj.GetString("詳細_介護予防訪問看護_施設区分")
            .詳細_介護予防訪問看護_特別管理 = adoObj.GetString("詳細_介護予防訪問看護_特別管理")
            .詳細_介護予防訪問看護_緊急時訪問看護加算 = adoObj.GetString("詳細_介護予防訪問看護_緊急時訪問看護加算")
            .詳細_介護予防訪問看護_特別地域 = adoObj.GetString("詳細_介護予防訪問看護_特別地域")

            .詳細_介護予防訪問リハ_施設区分 = adoObj.GetString("詳細_介護予防訪問リハ_施設区分")

            .詳細_介護予防通所介護_開始時間 = adoObj.GetDate("詳細_通所介護_開始時間")
            .詳細_介護予防通所介護_終了時間 = adoObj.GetDate("詳細_通所介護_終了時間")
            .詳細_介護予防通所リハ_開始時間 = adoObj.GetDate("詳細_通所リハ_開始時間")
            .詳細_介護予防通所リハ_終了時間 = adoObj.GetDate("詳細_通所リハ_終了時間")

            .詳細_介護予防福祉用具_特別地域 = adoObj.GetString("詳細_介護予防福祉用具_特別地域")

            .詳細_介護予防短期生活_施設区分 = adoObj.GetString("詳細_介護予防短期生活_施設区分")
            .詳細_介護予防短期生活_ユニットケア体制 = adoObj.GetString("詳細_介護予防短期生活_ユニットケア体制")
            .詳細_介護予防短期生活_栄養管理の評価 = adoObj.GetString("詳細_介護予防短期生活_栄養管理の評価")
            .詳細_介護予防短期生活_職員欠員 = adoObj.GetString("詳細_介護予防短期生活_職員欠員")
            .詳細_介護予防短期生活_夜間勤務条件 = adoObj.GetString("詳細_介護予防短期生活_夜間勤務条件")

            .詳細_介護予防短期老健_施設区分 = adoObj.GetString("詳細_介護予防短期老健_施設区分")
            .詳細_介護予防短期老健_職員欠員 = adoObj.GetString("詳細_介護予防短期老健_職員欠員")
            .詳細_介護予防短期老健_ユニットケア体制 = adoObj.GetString("詳細_介護予防短期老健_ユニットケア体制")
            .詳細_介護予防短期老健_栄養管理の評価 = adoObj.GetString("詳細_介護予防短期老健_栄養管理の評価")
            .詳細_介護予防短期老健_夜間勤務条件 = adoObj.GetString("詳細_介護予防短期老健_夜間勤務条件")

            .詳細_介護予防短期医療_施設区分 = adoObj.GetString("詳細_介護予防短期医療_施設区分")
            .詳細_介護予防短期医療_人員区分 = adoObj.GetString("詳細_介護予防短期医療_人員区分")
            .詳細_介護予防短期医療_職員欠員 = adoObj.GetString("詳細_介護予防短期医療_職員欠員")
            .詳細_介護予防短期医療_ユニットケア体制 = adoObj.GetString("詳細_介護予防短期医療_ユニットケア体制")
            .詳細_介護予防短期医療_栄養管理の評価 = adoObj.GetString("詳細_介護予防短期医療_栄養管理の評価")
            .詳細_介護予防短期医療_夜間勤務条件 = adoObj.GetString("詳細_介護予防短期医療_夜間勤務条件")
            .詳細_介護予防短期医療_療養環境 = adoObj.GetString("詳細_介護予防短期医療_療養環境")

            .詳細_介護予防地域密着通所介護_施設区分 = adoObj.GetString("詳細_介護予防地域密着通所介護_施設区分")
            .詳細_介護予防地域密着通所介護_時間延長 = adoObj.GetString("詳細_介護予防地域密着通所介護_時間延長")
            .詳細_介護予防地域密着通所介護_職員欠員 = adoObj.GetString("詳細_介護予防地域密着通所介護_職員欠員")

            .詳細_介護予防認知共同_職員欠員 = adoObj.GetString("詳細_介護予防痴呆共同_職員欠員")
            .詳細_介護予防認知共同_夜間勤務条件 = adoObj.GetString("詳細_介護予防痴呆共同_夜間勤務条件")

            .詳細_介護予防特定施設_職員欠員 = adoObj.GetString("詳細_介護予防特定施設_職員欠員")
            .詳細_介護予防特定施設_機能訓練体制 = adoObj.GetString("詳細_介護予防特定施設_機能訓練体制")

            .詳細_地域密着通所介護_施設区分 = adoObj.GetString("詳細_地域密着通所介護_施設区分")
            .詳細_地域密着通所介護_時間延長 = adoObj.GetString("詳細_地域密着通所介護_時間延長")
            .詳細_地域密着通所介護_職員欠員 = adoObj.GetString("詳細_地域密着通所介護_職員欠員")
            .詳細_夜間対応型訪問介護_施設区分 = adoObj.GetString("詳細_夜間対応型訪問介護_施設区分")

            .詳細_小規模多機能_職員欠員 = adoObj.GetString("詳細_小規模多機能_職員欠員")

            .詳細_介護予防小規模多機能_職員欠員 = adoObj.GetString("詳細_介護予防小規模多機能_職員欠員")


            ' Index 0 is an empty placeholder so the loop can start at 1. Each entry is 種類, then a
            ' two-digit kind code, then a label, and that code doubles as the TantoService index.
            Dim sTantoService() As String = {"", _
            "種類11_訪問介護", _
            "種類12_訪問入浴", _
            "種類13_訪問看護", _
            "種類14_訪問リハ", _
            "種類15_通所介護", _
            "種類16_通所リハ", _
            "種類17_用具貸与", _
            "種類21_短期生活", _
            "種類22_短期老健", _
            "種類23_短期医療", _
            "種類31_療養指導", _
            "種類32_痴呆共同", _
            "種類33_特定施設", _
            "種類43_サービス計画", _
            "種類51_老人福祉施設", _
            "種類46_介護予防支援", _
            "種類61_介護予防訪問介護", _
            "種類62_介護予防訪問入浴", _
            "種類63_介護予防訪問看護", _
            "種類64_介護予防訪問リハ", _
            "種類65_介護予防通所介護", _
            "種類66_介護予防通所リハ", _
            "種類67_介護予防用具貸与", _
            "種類24_介護予防短期生活", _
            "種類25_介護予防短期老健", _
            "種類26_介護予防短期医療", _
            "種類34_介護予防療養指導", _
            "種類37_介護予防痴呆共同", _
            "種類35_介護予防特定施設", _
            "種類71_夜間対応型訪問介護", _
            "種類72_地域密着通所介護", _
            "種類73_小規模多機能", _
            "種類74_地域密着通所介護", _
            "種類75_介護予防小規模多機能", _
            "種類76_定期巡回随時訪問介護看護", _
            "種類77_複合型サービス", _
            "種類27_短期特定施設", _
            "種類28_短期地域密着型特定施設", _
            "種類38_短期痴呆共同", _
            "種類39_介護予防短期痴呆共同"}

            ' A non-empty column value sets the flag for its code. For example, 種類16_通所リハ holding
            ' any text gives Mid(…, 3, 2) = "16", because 種類 fills positions 1 and 2, then Val
            ' gives 16 and TantoService(16) becomes True. Flags are only set here, never cleared,
            ' so loading a second row into the same object keeps earlier True flags.
            For ii = 1 To UBound(sTantoService)
                If adoObj.GetString(sTantoService(ii)) <> "" Then
                    .TantoService(CInt(Val(Mid(sTantoService(ii), 3, 2)))) = True
                End If
            Next


            ' Uses the same layout as above. From code 46 on the label sits inside the column
            ' name, but characters 3 to 4 still give the code.
            Dim sKobetuMeisyo() As String = {"", _
            "種類11_名称", _
            "種類12_名称", _
            "種類13_名称", _
            "種類14_名称", _
            "種類15_名称", _
            "種類16_名称", _
            "種類17_名称", _
            "種類21_名称", _
            "種類22_名称", _
            "種類23_名称", _
            "種類31_名称", _
            "種類32_名称", _
            "種類33_名称", _
            "種類43_名称", _
            "種類46_介護予防支援_名称", _
            "種類61_介護予防訪問介護_名称", _
            "種類62_介護予防訪問入浴_名称", _
            "種類63_介護予防訪問看護_名称", _
            "種類64_介護予防訪問リハ_名称", _
            "種類65_介護予防通所介護_名称", _
            "種類66_介護予防通所リハ_名称", _
            "種類67_介護予防用具貸与_名称", _
            "種類24_介護予防短期生活_名称", _
            "種類25_介護予防短期老健_名称", _
            "種類26_介護予防短期医療_名称", _
            "種類34_介護予防療養指導_名称", _
            "種類37_介護予防痴呆共同_名称", _
            "種類35_介護予防特定施設_名称", _
            "種類71_夜間対応型訪問介護_名称", _
            "種類72_地域密着通所介護_名称", _
            "種類73_小規模多機能_名称", _
            "種類74_介護予防地域密着通所介護_名称", _
            "種類75_介護予防小規模多機能_名称", _
            "種類76_名称", _
            "種類77_名称", _
            "種類28_名称"}

            ' Each listed code is overwritten, even with an empty string. Codes absent from the
            ' list, such as 51, keep Nothing, which in VB compares equal to "" and so counts as
            ' unset in GetKobetuMeisyo and GetMeisyoByService.
            For ii = 1 To UBound(sKobetuMeisyo)
                .KobetuMeisyo(CInt(Val(Mid(sKobetuMeisyo(ii), 3, 2)))) = adoObj.GetString(sKobetuMeisyo(ii))
            Next


            ' Only kinds with a discount column are listed; every other index stays 0.
            Dim sKobetuWaribiki() As String = {"", _
                "種類11_割引_訪問介護", _
                "種類12_割引_訪問入浴", _
                "種類15_割引_通所介護", _
                "種類21_割引_短期生活", _
                "種類32_割引_痴呆共同", _
                "種類33_割引_特定施設", _
                "種類51_割引_老人福祉施設", _
                "種類46_割引_介護予防支援", _
                "種類61_割引_介護予防訪問介護", _
                "種類62_割引_介護予防訪問入浴", _
                "種類65_割引_介護予防通所介護", _
                "種類24_割引_介護予防短期生活", _
                "種類71_割引_夜間対応型訪問介護", _
                "種類72_割引_地域密着通所介護", _
                "種類73_割引_小規模多機能", _
                "種類74_割引_介護予防地域密着通所介護", _
                "種類75_割引_介護予防小規模多機能", _
                "種類37_割引_介護予防痴呆共同", _
                "種類35_割引_介護予防特定施設"} ' 20040408
            For ii = 1 To UBound(sKobetuWaribiki)
                ' Each value passes through mAdo.Null2Long before it is stored. For example,
                ' 種類21_割引_短期生活 lands in KobetuWaribiki(21).
                .KobetuWaribiki(CInt(Val(Mid(sKobetuWaribiki(ii), 3, 2)))) = mAdo.Null2Long(adoObj.GetLong(sKobetuWaribiki(ii)))
            Next
            同名の列Attribute.読む(Me, adoObj)



        End With

    End Sub

    ''' <summary>
    ''' The array spans indices 0 to 99, so every two-digit kind code is a valid index, and the next
    ''' two arrays take the same bounds through UBound. Field initialisers run at construction, so
    ''' these arrays exist before LoadData_Ado uses them even though they are declared after it.
    ''' </summary>
    Public TantoService(99) As Boolean
    Public KobetuMeisyo(UBound(TantoService)) As String
    ''' <summary>
    ''' Private, so callers read discounts only through GetKobetuWaribiki.
    ''' </summary>
    Private KobetuWaribiki(UBound(TantoService)) As Long

    ''' <summary>
    ''' Returns the flag that LoadData_Ado set for the kind. Codes of 10 and below, other than 1,
    ''' fall into the empty Else branch and return the Boolean default, False. Codes above 99 lie
    ''' outside the array and throw IndexOutOfRangeException.
    ''' </summary>
    Public Function GetTantoService(ByVal iSyurui As Integer) As Boolean
        ' 訪問介護/訪問入浴統合
        If iSyurui = 1 Then iSyurui = 11

        If iSyurui > 10 Then
            Return TantoService(iSyurui)
        Else

        End If

    End Function

    ''' <summary>
    ''' Returns the stored discount for the kind. It gives the Long default 0 for codes of 10 and
    ''' below other than 1, and for kinds that have no discount column. Codes above 99 throw as in
    ''' GetTantoService.
    ''' </summary>
    Public Function GetKobetuWaribiki(ByVal iSyurui As Integer) As Long

        ' 訪問介護/訪問入浴統合
        If iSyurui = 1 Then iSyurui = 11

        If iSyurui > 10 Then
            Return KobetuWaribiki(iSyurui)
        Else

        End If

    End Function

    ''' <summary>
    ''' Returns the per-kind name if it is set, otherwise the provider's 名称. Codes 10 and below,
    ''' other than 1, return "".
    ''' </summary>
    ''' <summary>
    ''' Whether the office takes the special-area add-on (特別地域加算) for the kind: its 詳細_*_特別地域
    ''' setting converts to 2 (2.あり). Kinds without that setting give False; code 1 is kind 11.
    ''' </summary>
    Public Function GetKobetuTokutiKasan(ByVal iSyurui As Integer) As Boolean
        If iSyurui = 1 Then iSyurui = 11
        Dim s As String
        Select Case iSyurui
            Case 11 : s = 詳細_訪問介護_特別地域
            Case 12 : s = 詳細_訪問入浴_特別地域
            Case 13 : s = 詳細_訪問看護_特別地域
            Case 17 : s = 詳細_福祉用具_特別地域
            Case 43 : s = 詳細_サービス計画_特別地域
            Case 61 : s = 詳細_介護予防訪問介護_特別地域
            Case 62 : s = 詳細_介護予防訪問入浴_特別地域
            Case 63 : s = 詳細_介護予防訪問看護_特別地域
            Case 67 : s = 詳細_介護予防福祉用具_特別地域
            Case 76 : s = 詳細_定期巡回随時訪問介護看護_特別地域
            Case Else : Return False
        End Select
        ' Val reads only the leading number, so an empty or missing setting yields 0 and "3"
        ' yields 3, and both give False.
        Return Val(s) = 2
    End Function

    Public Function GetKobetuMeisyo(ByVal iSyurui As Integer) As String

        ' 訪問介護/訪問入浴統合
        If iSyurui = 1 Then iSyurui = 11

        If iSyurui > 10 Then
            ' For example, with 名称 = "X" and 種類15_名称 empty or never read, kind 15 gives "X". Once
            ' that column holds "Y", kind 15 gives "Y".
            If KobetuMeisyo(iSyurui) = "" Then
                Return Me.名称
            Else
                Return KobetuMeisyo(iSyurui)
            End If
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Returns one display name across all kinds: the kind's own name if exactly one code from 11
    ''' to 98 has one, otherwise 名称. TantoService is not consulted, so a name stored for a kind the
    ''' office does not handle still counts. Index 99 is outside the scan.
    ''' </summary>
    Public Function GetMeisyoByService() As String
        Dim ii As Integer

        Dim rtn As String = ""

        For ii = 11 To 98
            If KobetuMeisyo(ii) <> "" Then
                If rtn = "" Then
                    rtn = KobetuMeisyo(ii)
                Else
                    ' A second named code was found. For example, 15 = "A" and 16 = "B" reaches
                    ' this branch at 16 and returns 名称 without scanning further.
                    rtn = Me.名称
                    Exit For
                End If
            End If
        Next
        ' No code from 11 to 98 had its own name.
        If rtn = "" Then rtn = Me.名称

        Return rtn
    End Function
End Class
