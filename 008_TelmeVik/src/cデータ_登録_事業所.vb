''' <summary>
''' Holds one service-provider office record of table M_登録情報_サービス事業者 as public fields, plus three
''' 100-slot arrays of per-kind flags, names and ranks, each indexed by the kind number inside a
''' column name such as 種類11_訪問介護. LoadData_Ado fills the arrays from their columns and then runs
''' the base load. After that load it snapshots 事業所番号 and 名称 for Is保存時に新規追加確認必要 and recomputes Is自社
''' from the own-company info held by mCashManager. For a new record, SaveData_Lock直後 assigns
''' PK_サービス事業者 as 事業所番号 plus an underscore and the next free numeric suffix, since SaveData_Ado does
''' not set the key itself. SaveData_Ado saves through the base, may rewrite monthly care-management
''' adjustment rows from _p居宅介護支援_体制加算_更新開始年月日 on, and refreshes the office info in mCashManager.
''' SaveData_Extra writes flags and names back, and DeleteData_Ado refreshes the same cache after a
''' delete.
''' </summary>
Public Class cデータ_登録_事業所
    Inherits cデータ_基本
#Region "メンバー"

    ' フィールド定義
    Public PK_サービス事業者 As String

    ''' <summary>
    ''' Compared with the value captured on load by Is保存時に新規追加確認必要; any change makes that check
    ''' return True with "名称".
    ''' </summary>
    Public 名称 As String
    Public 名称_ﾌﾘｶﾞﾅ As String
    ''' <summary>
    ''' ClearData sets this to True after the base clear, so a blank record starts out valid.
    ''' </summary>
    Public 有効フラグ As Boolean
    Public 無効理由 As String
    Public 正式名称 As String
    Public 略称_表示_ｽｹｼﾞｭｰﾙ As String

    Public eメール As String
    Public HomePage As String
    Public TEL As String
    Public FAX As String
    Public FAX送信対象フラグ As Boolean
    ''' <summary>
    ''' Gives the prefix of PK_サービス事業者 for new records and is part of the change check against the
    ''' load snapshot; its single quotes are doubled before it goes into the LIKE filter.
    ''' </summary>
    Public 事業所番号 As String
    Public 地域区分 As String
    Public 事業区分 As String
    Public 詳細_生活保護法指定 As String
    Public 住所_郵便番号 As String
    Public 住所_都道府県 As String
    Public 住所_市区町村 As String
    Public 住所_その他 As String
    Public 住所_その他2 As String

    Public 担当_1_肩書き As String
    Public 担当_1_氏名 As String
    Public 担当_1_TEL As String
    Public 担当_1_FAX As String
    Public 担当_1_携帯 As String
    Public 担当_2_肩書き As String
    Public 担当_2_氏名 As String
    Public 担当_2_TEL As String
    Public 担当_2_携帯 As String
    Public 担当_2_FAX As String
    Public 備考 As String

    Public サービス提供地域1 As String
    Public サービス提供地域2 As String
    Public サービス提供地域3 As String
    Public サービス提供地域4 As String

    Public 詳細_H15_訪問介護_身体介護 As Boolean
    Public 詳細_H15_訪問介護_生活援助 As Boolean
    Public 詳細_H15_訪問介護_通院等乗降介助 As Boolean
    Public 詳細_訪問介護_特別地域 As String
    Public 詳細_訪問介護_事業所加算 As String
    Public 種類11_割引_訪問介護 As String
    Public 種類11_コメント_訪問介護 As String
    Public 詳細_訪問介護_中山間地域加算_地域 As String
    Public 詳細_訪問介護_中山間地域加算_規模 As String
    
    Public 詳細_介護予防訪問介護_特別地域 As String
    Public 種類61_割引_介護予防訪問介護 As String
    Public 種類61_コメント_介護予防訪問介護 As String
    Public 詳細_介護予防訪問介護_中山間地域加算_地域 As String
    Public 詳細_介護予防訪問介護_中山間地域加算_規模 As String

    Public 詳細_訪問入浴_特別地域 As String
    Public 種類12_割引_訪問入浴 As String
    Public 種類12_コメント_訪問入浴 As String
    Public 詳細_訪問入浴_中山間地域加算_地域 As String
    Public 詳細_訪問入浴_中山間地域加算_規模 As String
    Public 詳細_訪問入浴_サービス提供体制強化加算 As String

    Public 詳細_介護予防訪問入浴_特別地域 As String
    Public 種類62_割引_介護予防訪問入浴 As String
    Public 種類62_コメント_介護予防訪問入浴 As String
    Public 詳細_介護予防訪問入浴_中山間地域加算_地域 As String
    Public 詳細_介護予防訪問入浴_中山間地域加算_規模 As String
    Public 詳細_介護予防訪問入浴_サービス提供体制強化加算 As String

    Public 詳細_訪問看護_施設区分 As String
    Public 詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携 As Boolean
    Public 詳細_訪問看護_特別地域 As String
    Public 詳細_訪問看護_緊急時訪問看護加算 As String
    Public 詳細_訪問看護_特別管理体制 As String
    Public 詳細_訪問看護_ターミナルケア体制 As String
    Public 詳細_訪問看護_中山間地域加算_地域 As String
    Public 詳細_訪問看護_中山間地域加算_規模 As String
    Public 詳細_訪問看護_サービス提供体制強化加算 As String

    Public 詳細_介護予防訪問看護_施設区分 As String
    Public 詳細_介護予防訪問看護_特別地域 As String
    Public 詳細_介護予防訪問看護_緊急時訪問看護加算 As String
    Public 詳細_介護予防訪問看護_特別管理 As String
    Public 詳細_介護予防訪問看護_中山間地域加算_地域 As String
    Public 詳細_介護予防訪問看護_中山間地域加算_規模 As String
    Public 詳細_介護予防訪問看護_サービス提供体制強化加算 As String

    Public 詳細_定期巡回随時訪問介護看護_施設区分 As String
    Public 詳細_定期巡回随時訪問介護看護_特別地域 As String
    Public 詳細_定期巡回随時訪問介護看護_中山間地域加算_地域 As String
    Public 詳細_定期巡回随時訪問介護看護_中山間地域加算_規模 As String
    Public 詳細_定期巡回随時訪問介護看護_緊急時訪問看護加算 As String
    Public 詳細_定期巡回随時訪問介護看護_特別管理体制 As String
    Public 詳細_定期巡回随時訪問介護看護_ターミナルケア体制 As String
    Public 詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算 As String
    Public 詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算 As String
    Public 詳細_定期巡回随時訪問介護看護_市町村独自加算 As String
    Public 種類76_割引_定期巡回随時訪問介護看護 As String
    Public 種類76_コメント_定期巡回随時訪問介護看護 As String


    Public 詳細_複合型サービス_職員欠員 As String
    Public 詳細_複合型サービス_事業開始日 As Date
    Public 詳細_複合型サービス_緊急時訪問看護加算 As String
    Public 詳細_複合型サービス_特別管理体制 As String
    Public 詳細_複合型サービス_ターミナルケア体制 As String
    Public 詳細_複合型サービス_サービス提供体制強化加算 As String
    Public 詳細_複合型サービス_介護職員処遇改善加算 As String
    Public 詳細_複合型サービス_市町村独自加算 As String
    Public 種類77_割引_複合型サービス As String
    Public 種類77_コメント_複合型サービス As String


    Public 詳細_H15_訪問リハ_施設区分 As String
    Public 詳細_訪問リハ_サービス提供体制強化加算 As String

    Public 詳細_介護予防訪問リハ_施設区分 As String
    Public 詳細_介護予防訪問リハ_サービス提供体制強化加算 As String

    Public 詳細_通所介護_施設区分_優先_療養型通所介護 As Boolean
    Public 種類15_割引_通所介護 As String
    Public 種類15_コメント_通所介護 As String
    Public 詳細_H15_通所介護_職員欠員 As String
    Public 詳細_H15_通所介護_時間延長 As String
    Public 詳細_通所介護_機能訓練体制 As String
    Public 詳細_通所介護_入浴介助 As String
    Public 詳細_通所介護_若年性認知症利用者受入加算 As String
    Public 詳細_通所介護_栄養マネジメント体制 As String
    Public 詳細_通所介護_口腔機能 As String
    Public 詳細_通所介護_サービス提供体制強化加算 As String
    Public 詳細_通所介護_開始時間 As Date
    Public 詳細_通所介護_終了時間 As Date
    Public 詳細_通所リハ_開始時間 As Date
    Public 詳細_通所リハ_終了時間 As Date
    Public 詳細_通所介護_単位1_開始時間 As Date
    Public 詳細_通所介護_単位1_終了時間 As Date
    Public 詳細_通所介護_単位2_開始時間 As Date
    Public 詳細_通所介護_単位2_終了時間 As Date
    Public 詳細_通所介護_単位3_開始時間 As Date
    Public 詳細_通所介護_単位3_終了時間 As Date
    Public 詳細_介護予防通所介護_単位1_開始時間 As Date
    Public 詳細_介護予防通所介護_単位1_終了時間 As Date
    Public 詳細_介護予防通所介護_単位2_開始時間 As Date
    Public 詳細_介護予防通所介護_単位2_終了時間 As Date
    Public 詳細_介護予防通所介護_単位3_開始時間 As Date
    Public 詳細_介護予防通所介護_単位3_終了時間 As Date

    Public 詳細_通所リハ_単位1_開始時間 As Date
    Public 詳細_通所リハ_単位1_終了時間 As Date
    Public 詳細_通所リハ_単位2_開始時間 As Date
    Public 詳細_通所リハ_単位2_終了時間 As Date
    Public 詳細_通所リハ_単位3_開始時間 As Date
    Public 詳細_通所リハ_単位3_終了時間 As Date

    Public 詳細_介護予防通所リハ_単位1_開始時間 As Date
    Public 詳細_介護予防通所リハ_単位1_終了時間 As Date
    Public 詳細_介護予防通所リハ_単位2_開始時間 As Date
    Public 詳細_介護予防通所リハ_単位2_終了時間 As Date
    Public 詳細_介護予防通所リハ_単位3_開始時間 As Date
    Public 詳細_介護予防通所リハ_単位3_終了時間 As Date

    Public 種類65_割引_介護予防通所介護 As String
    Public 種類65_コメント_介護予防通所介護 As String
    Public 詳細_介護予防通所介護_職員欠員 As String
    Public 詳細_介護予防通所介護_運動器機能 As String
    Public 詳細_介護予防通所介護_栄養改善体制 As String
    Public 詳細_介護予防通所介護_口腔機能 As String
    Public 詳細_介護予防通所介護_事業所評価 As String
    Public 詳細_介護予防通所介護_若年性認知症利用者受入加算 As String
    Public 詳細_介護予防通所介護_サービス提供体制強化加算 As String
    Public 詳細_介護予防通所介護_開始時間 As Date
    Public 詳細_介護予防通所介護_終了時間 As Date

    Public 詳細_H15_通所リハ_職員欠員 As String
    Public 詳細_通所リハ_時間延長 As String
    Public 詳細_通所リハ_入浴介助 As String
    Public 詳細_通所リハ_栄養マネジメント体制 As String
    Public 詳細_通所リハ_口腔機能 As String
    Public 詳細_通所リハ_認知症短期集中リハビリテーション加算 As String
    Public 詳細_通所リハ_若年性認知症利用者受入加算 As String
    Public 詳細_通所リハ_サービス提供体制強化加算 As String
    Public 詳細_介護予防通所リハ_開始時間 As Date
    Public 詳細_介護予防通所リハ_終了時間 As Date

    Public 詳細_介護予防通所リハ_職員欠員 As String
    Public 詳細_介護予防通所リハ_運動器機能 As String
    Public 詳細_介護予防通所リハ_栄養改善体制 As String
    Public 詳細_介護予防通所リハ_口腔機能 As String
    Public 詳細_介護予防通所リハ_事業所評価 As String
    Public 詳細_介護予防通所リハ_若年性認知症利用者受入加算 As String
    Public 詳細_介護予防通所リハ_サービス提供体制強化加算 As String

    Public 詳細_夜間対応型訪問介護_施設区分 As String
    Public 詳細_夜間対応型訪問介護_２４時間通報対応加算 As String
    Public 詳細_夜間対応型訪問介護_市町村独自加算 As String
    Public 詳細_夜間対応型訪問介護_サービス提供体制強化加算 As String
    Public 種類71_割引_夜間対応型訪問介護 As String
    Public 種類71_コメント_夜間対応型訪問介護 As String

    Public 詳細_地域密着通所介護_施設区分 As String
    Public 種類72_割引_地域密着通所介護 As String
    Public 種類72_コメント_地域密着通所介護 As String
    Public 詳細_地域密着通所介護_職員欠員 As String
    Public 詳細_地域密着通所介護_時間延長 As String
    Public 詳細_地域密着通所介護_機能訓練体制 As String
    Public 詳細_地域密着通所介護_入浴介助 As String
    Public 詳細_地域密着通所介護_栄養改善体制 As String
    Public 詳細_地域密着通所介護_口腔機能 As String
    Public 詳細_地域密着通所介護_若年性認知症利用者受入加算 As String
    Public 詳細_地域密着通所介護_サービス提供体制強化加算 As String
    Public 詳細_地域密着通所介護_開始時間 As Date
    Public 詳細_地域密着通所介護_終了時間 As Date


    Public 詳細_介護予防地域密着通所介護_施設区分 As String
    Public 種類74_割引_介護予防地域密着通所介護 As String
    Public 種類74_コメント_介護予防地域密着通所介護 As String
    Public 詳細_介護予防地域密着通所介護_職員欠員 As String
    Public 詳細_介護予防地域密着通所介護_時間延長 As String
    Public 詳細_介護予防地域密着通所介護_機能訓練体制 As String
    Public 詳細_介護予防地域密着通所介護_入浴介助 As String
    Public 詳細_介護予防地域密着通所介護_栄養改善体制 As String
    Public 詳細_介護予防地域密着通所介護_口腔機能 As String
    Public 詳細_介護予防地域密着通所介護_開始時間 As Date
    Public 詳細_介護予防地域密着通所介護_終了時間 As Date
    Public 詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算 As String
    Public 詳細_介護予防地域密着通所介護_サービス提供体制強化加算 As String

    Public 種類73_割引_小規模多機能 As String
    Public 種類73_コメント_小規模多機能 As String
    Public 詳細_小規模多機能_職員欠員 As String
    Public 詳細_小規模多機能_独自報酬基準 As String
    Public 詳細_小規模多機能_看護職員配置加算 As String
    Public 詳細_小規模多機能_市町村独自加算 As String
    Public 詳細_小規模多機能_サービス提供体制強化加算 As String
    Public 詳細_小規模多機能_事業開始日 As Date

    Public 種類75_割引_介護予防小規模多機能 As String
    Public 種類75_コメント_介護予防小規模多機能 As String
    Public 詳細_介護予防小規模多機能_職員欠員 As String
    Public 詳細_介護予防小規模多機能_サービス提供体制強化加算 As String
    Public 詳細_介護予防小規模多機能_事業開始日 As Date

    Public 詳細_福祉用具_特別地域 As String
    Public 詳細_福祉用具_中山間地域加算_地域 As String
    Public 詳細_福祉用具_中山間地域加算_規模 As String

    Public 詳細_介護予防福祉用具_特別地域 As String
    Public 詳細_介護予防福祉用具_中山間地域加算_地域 As String
    Public 詳細_介護予防福祉用具_中山間地域加算_規模 As String

    Public 詳細_短期生活_施設区分 As String
    Public 種類21_割引_短期生活 As String
    Public 種類21_コメント_短期生活 As String
    Public 詳細_短期生活_夜間勤務条件 As String
    Public 詳細_H15_短期生活_職員欠員 As String
    Public 詳細_短期生活_機能訓練体制 As String
    Public 詳細_短期生活_ユニットケア体制 As String
    Public 詳細_短期生活_緊急受入体制 As String
    Public 詳細_短期生活_看護体制加算 As String
    Public 詳細_短期生活_看護体制加算_デフォルト値_加算1 As Boolean
    Public 詳細_短期生活_看護体制加算_デフォルト値_加算2 As Boolean
    Public 詳細_短期生活_夜勤職員配置加算 As String
    Public 詳細_短期生活_送迎体制 As String
    Public 詳細_短期生活_療養食加算 As String
    Public 詳細_短期生活_若年性認知症利用者受入加算 As String
    Public 詳細_短期生活_サービス提供体制強化加算 As String

    Public 詳細_介護予防短期生活_施設区分 As String
    Public 種類24_割引_介護予防短期生活 As String
    Public 種類24_コメント_介護予防短期生活 As String
    Public 詳細_介護予防短期生活_夜間勤務条件 As String
    Public 詳細_介護予防短期生活_職員欠員 As String
    Public 詳細_介護予防短期生活_ユニットケア体制 As String
    Public 詳細_介護予防短期生活_機能訓練体制 As String
    Public 詳細_介護予防短期生活_送迎体制 As String
    Public 詳細_介護予防短期生活_療養食加算 As String
    Public 詳細_介護予防短期生活_若年性認知症利用者受入加算 As String
    Public 詳細_介護予防短期生活_サービス提供体制強化加算 As String

    Public 詳細_短期老健_施設区分 As String
    Public 詳細_短期老健_夜間勤務条件 As String
    Public 詳細_H15_短期老健_職員欠員 As String
    Public 詳細_短期老健_ユニットケア体制 As String
    Public 詳細_H15_短期老健_リハ強化 As String
    Public 詳細_短期老健_送迎体制 As String
    Public 詳細_短期老健_認知症ケア加算 As String
    Public 詳細_短期老健_緊急受入体制 As String
    Public 詳細_短期老健_特別療養費加算項目 As String
    Public 詳細_短期老健_リハビリ提供体制 As String
    Public 詳細_短期老健_療養体制維持特別加算 As String
    Public 詳細_短期老健_夜勤職員配置加算 As String
    Public 詳細_短期老健_療養食加算 As String
    Public 詳細_短期老健_若年性認知症利用者受入加算 As String
    Public 詳細_短期老健_サービス提供体制強化加算 As String

    Public 詳細_介護予防短期老健_施設区分 As String
    Public 詳細_介護予防短期老健_夜間勤務条件 As String
    Public 詳細_介護予防短期老健_職員欠員 As String
    Public 詳細_介護予防短期老健_ユニットケア体制 As String
    Public 詳細_介護予防短期老健_リハビリ強化 As String
    Public 詳細_介護予防短期老健_送迎体制 As String
    Public 詳細_介護予防短期老健_特別療養費加算項目 As String
    Public 詳細_介護予防短期老健_リハビリ提供体制 As String
    Public 詳細_介護予防短期老健_療養体制維持特別加算 As String
    Public 詳細_介護予防短期老健_夜勤職員配置加算 As String
    Public 詳細_介護予防短期老健_療養食加算 As String
    Public 詳細_介護予防短期老健_若年性認知症利用者受入加算 As String
    Public 詳細_介護予防短期老健_サービス提供体制強化加算 As String

    '短期医療
    Public 詳細_短期医療_施設区分 As String
    Public 詳細_短期医療_人員区分 As String
    Public 詳細_短期医療_夜間勤務条件 As String
    Public 詳細_H15_短期医療_職員欠員 As String
    Public 詳細_短期医療_ユニットケア体制 As String
    Public 詳細_短期医療_療養環境 As String
    Public 詳細_短期医療_医師の配置 As String
    Public 詳細_短期医療_送迎体制 As String
    Public 詳細_短期医療_緊急受入体制 As String
    Public 詳細_H15_短期医療_特定診療 As String
    Public 詳細_H15_短期医療_リハ提供 As String
    Public 詳細_短期医療_療養食加算 As String
    Public 詳細_短期医療_若年性認知症利用者受入加算 As String
    Public 詳細_短期医療_サービス提供体制強化加算 As String

    Public 詳細_介護予防短期医療_施設区分 As String
    Public 詳細_介護予防短期医療_人員区分 As String
    Public 詳細_介護予防短期医療_夜間勤務条件 As String
    Public 詳細_介護予防短期医療_職員欠員 As String
    Public 詳細_介護予防短期医療_ユニットケア体制 As String
    Public 詳細_介護予防短期医療_療養環境 As String
    Public 詳細_介護予防短期医療_医師の配置 As String
    Public 詳細_介護予防短期医療_送迎体制 As String
    Public 詳細_介護予防短期医療_特定診療費項目 As String
    Public 詳細_介護予防短期医療_リハビリ体制 As String
    Public 詳細_介護予防短期医療_療養食加算 As String
    Public 詳細_介護予防短期医療_若年性認知症利用者受入加算 As String
    Public 詳細_介護予防短期医療_サービス提供体制強化加算 As String

    Public 詳細_ｻｰﾋﾞｽ計画_特別地域 As String
    ''' <summary>
    ''' f_dbUpdate実績事象 copies this unchanged into 種類43_サービス計画_特定事業所加算 of every matching monthly
    ''' adjustment row.
    ''' </summary>
    Public 詳細_ｻｰﾋﾞｽ計画_特定事業所加算 As String
    ''' <summary>
    ''' Together with the 規模 field below, this decides the 中山間地域加算 written to adjustment rows:
    ''' "2.該当" only when both read as 2, otherwise "1.非該当".
    ''' </summary>
    Public 詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域 As String
    Public 詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模 As String
    Public 詳細_介護予防居宅介護支援_委託先 As Boolean

    Public 詳細_短期痴呆共同_職員欠員 As String
    Public 詳細_短期痴呆共同_夜間勤務条件 As String
    Public 詳細_短期痴呆共同_医療連携体制 As String
    Public 種類38_コメント_短期痴呆共同 As String
    Public 種類38_割引_短期痴呆共同 As String
    Public 詳細_短期痴呆共同_夜間ケア加算 As String
    Public 詳細_短期痴呆共同_若年性認知症利用者受入加算 As String
    Public 詳細_短期痴呆共同_認知症専門ケア加算 As String
    Public 詳細_短期痴呆共同_サービス提供体制強化加算 As String

    Public 詳細_介護予防短期痴呆共同_職員欠員 As String
    Public 詳細_介護予防短期痴呆共同_夜間勤務条件 As String
    Public 種類39_割引_介護予防短期痴呆共同 As String
    Public 種類39_コメント_介護予防短期痴呆共同 As String
    Public 詳細_介護予防短期痴呆共同_夜間ケア加算 As String
    Public 詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算 As String
    Public 詳細_介護予防短期痴呆共同_認知症専門ケア加算 As String
    Public 詳細_介護予防短期痴呆共同_サービス提供体制強化加算 As String


    Public 種類99_割引_保険外サービス As String
    Public 種類99_コメント_保険外サービス As String


    Public 詳細_通所介護_平成24年度_施設区分 As String
    Public 詳細_通所介護_平成25年度_施設区分 As String
    Public 詳細_通所介護_平成26年度_施設区分 As String
    Public 詳細_通所リハ_平成24年度_施設区分 As String
    Public 詳細_通所リハ_平成25年度_施設区分 As String
    Public 詳細_通所リハ_平成26年度_施設区分 As String

    Public 旧地域区分 As String
    Public 種類27_短期特定施設 As String

    Public 詳細_訪問介護_日中の身体介護20分未満体制 As String
    Public 詳細_訪問介護_サービス提供責任者体制 As String
    Public 詳細_訪問介護_同一建物に居住する利用者の減算 As String
    Public 詳細_訪問介護_介護職員処遇改善加算 As String

    Public 詳細_訪問入浴_同一建物に居住する利用者の減算 As String
    Public 詳細_訪問入浴_介護職員処遇改善加算 As String

    Public 詳細_訪問看護_同一建物に居住する利用者の減算 As String

    Public 詳細_訪問リハ_同一建物に居住する利用者の減算 As String

    Public 詳細_通所介護_介護職員処遇改善加算 As String
    Public 詳細_通所リハ_施設区分_病院または老健 As String
    Public 詳細_通所リハ_介護職員処遇改善加算 As String

    Public 詳細_短期生活_緊急短期入所体制確保加算 As String
    Public 詳細_短期生活_介護職員処遇改善加算 As String

    Public 詳細_短期老健_人員区分 As String
    Public 詳細_短期老健_介護職員処遇改善加算 As String

    Public 詳細_短期医療_介護職員処遇改善加算 As String

    Public 詳細_短期痴呆共同_施設区分 As String
    Public 詳細_短期痴呆共同_介護職員処遇改善加算 As String

    Public 詳細_介護予防短期痴呆共同_施設区分 As String
    Public 詳細_介護予防短期痴呆共同_介護職員処遇改善加算 As String


    Public 詳細_短期特定施設_施設区分 As String
    Public 詳細_短期特定施設_職員欠員 As String
    Public 詳細_短期特定施設_夜間看護体制 As String
    Public 詳細_短期特定施設_介護職員処遇改善加算 As String
    Public 種類28_短期地域密着型特定施設 As String
    Public 詳細_短期地域密着型特定施設_施設区分 As String
    Public 詳細_短期地域密着型特定施設_職員欠員 As String
    Public 詳細_短期地域密着型特定施設_夜間看護体制 As String
    Public 詳細_短期地域密着型特定施設_介護職員処遇改善加算 As String
    Public 種類28_割引_短期地域密着型特定施設 As String
    Public 種類28_コメント_短期地域密着型特定施設 As String

    Public 詳細_介護予防訪問介護_サービス提供責任者体制 As String
    Public 詳細_介護予防訪問介護_同一建物に居住する利用者の減算 As String
    Public 詳細_介護予防訪問介護_介護職員処遇改善加算 As String

    Public 詳細_介護予防訪問入浴_サービス提供責任者体制 As String
    Public 詳細_介護予防訪問入浴_同一建物に居住する利用者の減算 As String
    Public 詳細_介護予防訪問入浴_介護職員処遇改善加算 As String

    Public 詳細_介護予防訪問看護_同一建物に居住する利用者の減算 As String

    Public 詳細_介護予防訪問リハ_同一建物に居住する利用者の減算 As String

    Public 詳細_介護予防通所介護_生活機能向上グループ活動加算 As String
    Public 詳細_介護予防通所介護_介護職員処遇改善加算 As String

    Public 詳細_介護予防通所リハ_施設区分_病院または老健 As String
    Public 詳細_介護予防通所リハ_介護職員処遇改善加算 As String

    Public 詳細_介護予防短期生活_介護職員処遇改善加算 As String
    Public 詳細_介護予防短期老健_人員区分 As String
    Public 詳細_介護予防短期老健_介護職員処遇改善加算 As String
    Public 詳細_介護予防短期医療_介護職員処遇改善加算 As String

    Public 詳細_夜間対応型訪問介護_同一建物に居住する利用者の減算 As String
    Public 詳細_夜間対応型訪問介護_介護職員処遇改善加算 As String

    Public 詳細_地域密着通所介護_介護職員処遇改善加算 As String
    Public 詳細_介護予防地域密着通所介護_介護職員処遇改善加算 As String

    Public 詳細_小規模多機能_施設区分 As String
    Public 詳細_小規模多機能_同一建物に居住する利用者の減算 As String
    Public 詳細_小規模多機能_介護職員処遇改善加算 As String
    Public 詳細_介護予防小規模多機能_施設区分 As String
    Public 詳細_介護予防小規模多機能_同一建物に居住する利用者の減算 As String
    Public 詳細_介護予防小規模多機能_介護職員処遇改善加算 As String

    Public 種類27_名称 As String
    Public 種類27_割引_短期特定施設 As String
    Public 種類27_コメント_短期特定施設 As String
    Public 詳細_訪問看護_医療_都道府県番号 As String
    Public 詳細_訪問看護_医療_ステーションコード As String
    Public 詳細_訪問看護_医療_事業者名 As String
    Public 詳細_訪問看護_医療_管理者氏名 As String
    Public 詳細_訪問看護_医療_特別地域 As String
    Public 詳細_訪問看護_医療_緊急時訪問看護加算 As String
    Public 詳細_訪問看護_医療_24時間_対応連絡_体制加算 As String
    Public 詳細_訪問看護_医療_特別管理加算 As String
    Public 詳細_訪問看護_医療_機能強化型_区分 As String
    Public 詳細_訪問看護_医療_精神科重症患者早期集中支援管理連携加算 As String

#End Region


    ''' <summary>
    ''' Returns the runtime type, so a subclass instance reports its own type rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Declared with upper bound 99, so each array has 100 slots, 0 to 99. The slot is the kind
    ''' code from the column name, e.g. slot 15 for 種類15_通所介護. Slots with no column stay False or
    ''' Nothing.
    ''' </summary>
    Private mサービス種類nn_種類(99) As Boolean
    Private mサービス種類nn_名称(99) As String
    Private mサービス種類nn_ランク(99) As String
    ''' <summary>
    ''' Default indexed property, so obj(43) reads the flag for kind 43; an index outside 0 to 99
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Default Public Property [サービス種類](ByVal idx As Integer) As Boolean
        Get
            Return mサービス種類nn_種類(idx)
        End Get
        Set(ByVal Value As Boolean)
            mサービス種類nn_種類(idx) = Value
        End Set
    End Property
    ''' <summary>A care-management office: it handles kind 43.</summary>
    Public ReadOnly Property 居宅介護支援事業所である As Boolean
        Get
            Return サービス種類(EnumサービスKind.居宅介護支援)
        End Get
    End Property
    ''' <summary>A community support centre: it handles preventive care management, kind 46.</summary>
    Public ReadOnly Property 包括支援センターである As Boolean
        Get
            Return サービス種類(EnumサービスKind.予防居宅介護支援)
        End Get
    End Property
    ''' <summary>
    ''' The getter maps Nothing to "", so a kind that has no name column, or was never loaded, reads
    ''' as an empty string.
    ''' </summary>
    Public Property [サービス種類nn_名称](ByVal idx As Integer) As String
        Get
            If mサービス種類nn_名称(idx) Is Nothing Then Return ""
            Return mサービス種類nn_名称(idx)
        End Get
        Set(ByVal Value As String)
            mサービス種類nn_名称(idx) = Value
        End Set
    End Property
    ''' <summary>
    ''' Same Nothing-to-"" mapping for ranks; LoadData_Ado fills them, but SaveData_Extra does not
    ''' write them back.
    ''' </summary>
    Public Property [サービス種類nn_ランク](ByVal idx As Integer) As String
        Get
            If mサービス種類nn_ランク(idx) Is Nothing Then Return ""
            Return mサービス種類nn_ランク(idx)
        End Get
        Set(ByVal Value As String)
            mサービス種類nn_ランク(idx) = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and is recomputed only when the base load inside LoadData_Ado succeeds; the
    ''' setter lets callers override it.
    ''' </summary>
    Private mIs自社 As Boolean = False
    Public Property Is自社() As Boolean
        Get
            Return mIs自社
        End Get
        Set(ByVal Value As Boolean)
            mIs自社 = Value
        End Set
    End Property

    ''' <summary>
    ''' Passes Nothing as the item list and M_登録情報_サービス事業者 as the table name.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "M_登録情報_サービス事業者")
    End Sub
    ''' <summary>
    ''' ModifyList is called for the key and for the two 短期医療 人員区分 fields only after MyBase.New has
    ''' received the item list and table name.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("PK_サービス事業者")
        ModifyList("詳細_短期医療_人員区分")
        ModifyList("詳細_介護予防短期医療_人員区分")
    End Sub

    ''' <summary>
    ''' The base clear runs first and 有効フラグ is forced to True afterwards, so a cleared record always
    ''' ends up valid, whatever the base clear did to it.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        Me.有効フラグ = True
    End Sub

    ''' <summary>
    ''' Flag columns, one per kind. Their order does not matter, because LoadData_Ado and
    ''' SaveData_Extra index by the number after 種類, not by position. Kind 51 has a flag here but no
    ''' name column in the next list, and several kinds have no rank column. Every entry must begin
    ''' with 種類 followed by its digits, since the index is cut from the third character on.
    ''' </summary>
    Private Function getサービス種類_DBフィールド名リスト() As String()
        Dim ss() As String = {"種類11_訪問介護", "種類12_訪問入浴", "種類13_訪問看護", "種類14_訪問リハ", "種類15_通所介護" _
                            , "種類16_通所リハ", "種類17_用具貸与", "種類21_短期生活", "種類22_短期老健", "種類23_短期医療", "種類27_短期特定施設", "種類28_短期地域密着型特定施設" _
                            , "種類31_療養指導", "種類32_痴呆共同", "種類33_特定施設", "種類38_短期痴呆共同", "種類43_サービス計画", "種類51_老人福祉施設" _
                            , "種類71_夜間対応型訪問介護", "種類72_地域密着通所介護", "種類73_小規模多機能" _
                            , "種類61_介護予防訪問介護", "種類62_介護予防訪問入浴", "種類63_介護予防訪問看護" _
                            , "種類64_介護予防訪問リハ", "種類65_介護予防通所介護", "種類66_介護予防通所リハ" _
                            , "種類67_介護予防用具貸与", "種類24_介護予防短期生活", "種類25_介護予防短期老健", "種類26_介護予防短期医療" _
                            , "種類34_介護予防療養指導", "種類37_介護予防痴呆共同", "種類35_介護予防特定施設" _
                            , "種類39_介護予防短期痴呆共同", "種類46_介護予防支援", "種類74_地域密着通所介護", "種類75_介護予防小規模多機能", "種類76_定期巡回随時訪問介護看護", "種類77_複合型サービス", "種類99_保険外サービス" _
                            }
        Return ss
    End Function

    ''' <summary>
    ''' Name columns. Their suffixes vary (種類11_名称 versus 種類71_夜間対応型訪問介護_名称), but only the number
    ''' right after 種類 decides the slot.
    ''' </summary>
    Private Function getサービス種類別個別事業所名称_DBフィールド名リスト() As String()
        Dim ss() As String = {"種類11_名称", "種類12_名称", "種類13_名称", "種類14_名称", "種類15_名称" _
                            , "種類16_名称", "種類17_名称", "種類21_名称", "種類22_名称", "種類23_名称", "種類27_名称", "種類28_名称" _
                            , "種類31_名称", "種類32_名称", "種類33_名称", "種類38_名称", "種類43_名称" _
                            , "種類71_夜間対応型訪問介護_名称", "種類72_地域密着通所介護_名称", "種類73_小規模多機能_名称" _
                            , "種類61_介護予防訪問介護_名称", "種類62_介護予防訪問入浴_名称", "種類63_介護予防訪問看護_名称" _
                            , "種類64_介護予防訪問リハ_名称", "種類65_介護予防通所介護_名称", "種類66_介護予防通所リハ_名称" _
                            , "種類67_介護予防用具貸与_名称", "種類24_介護予防短期生活_名称", "種類25_介護予防短期老健_名称", "種類26_介護予防短期医療_名称" _
                            , "種類34_名称", "種類37_介護予防痴呆共同_名称", "種類35_介護予防特定施設_名称" _
                            , "種類39_介護予防短期痴呆共同_名称", "種類46_介護予防支援_名称", "種類74_介護予防地域密着通所介護_名称", "種類75_介護予防小規模多機能_名称" _
                            , "種類76_名称", "種類77_名称" _
                            , "種類99_保険外サービス_名称" _
                            }
        Return ss
    End Function

    ''' <summary>
    ''' Rank columns, read by LoadData_Ado only.
    ''' </summary>
    Private Function getランク_DBフィールド名リスト() As String()
        Dim ss() As String = {"種類11_ランク", "種類12_ランク", "種類13_ランク", "種類14_ランク", "種類15_ランク" _
                            , "種類16_ランク", "種類17_ランク", "種類21_ランク", "種類22_ランク", "種類23_ランク" _
                            , "種類31_ランク", "種類38_ランク", "種類71_夜間対応型訪問介護_ランク", "種類72_地域密着通所介護_ランク" _
                            , "種類73_小規模多機能_ランク", "種類61_介護予防訪問介護_ランク", "種類62_介護予防訪問入浴_ランク" _
                            , "種類63_介護予防訪問看護_ランク", "種類64_介護予防訪問リハ_ランク", "種類65_介護予防通所介護_ランク" _
                            , "種類66_介護予防通所リハ_ランク", "種類67_介護予防用具貸与_ランク", "種類24_介護予防短期生活_ランク" _
                            , "種類25_介護予防短期老健_ランク", "種類26_介護予防短期医療_ランク", "種類34_介護予防療養指導_ランク" _
                            , "種類39_介護予防短期痴呆共同_ランク", "種類74_地域密着通所介護_ランク", "種類75_介護予防小規模多機能_ランク" _
                            , "種類99_保険外サービス_ランク" _
                            }
        Return ss
    End Function

    ''' <summary>
    ''' Snapshots taken by LoadData_Ado. On a record that was never loaded they stay Nothing, and VB
    ''' string comparison treats Nothing as "", so a new blank record shows no change.
    ''' </summary>
    Private m更新チェック用_事業所番号 As String
    Private m更新チェック用_名称 As String

    ''' <summary>
    ''' Reads the array columns before MyBase.LoadData_Ado. When the base load fails it returns
    ''' False (r's default); the snapshots are then left "" and Is自社 keeps its previous value.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim r As Boolean
        Dim idx As Integer = 0

        Dim ss() As String = getサービス種類_DBフィールド名リスト()
        For i As Integer = 0 To ss.Length - 1
            ' Mid from position 3 drops the two characters 種類, so 種類65_介護予防通所介護 hands 65_介護予防通所介護
            ' to fc.ToInt; the loop relies on getting 65 back to choose slot 65.
            idx = fc.ToInt(Mid(ss(i), 3), False)
            Me.サービス種類(idx) = adoObj.GetBoolean(ss(i))
        Next
        ss = getサービス種類別個別事業所名称_DBフィールド名リスト()
        For i As Integer = 0 To ss.Length - 1
            idx = fc.ToInt(Mid(ss(i), 3), False)
            Me.サービス種類nn_名称(idx) = adoObj.GetString(ss(i))
        Next

        ss = getランク_DBフィールド名リスト()
        For i As Integer = 0 To ss.Length - 1
            idx = fc.ToInt(Mid(ss(i), 3), False)
            Me.サービス種類nn_ランク(idx) = adoObj.GetString(ss(i))
        Next

        ' Cleared before the base load so that a failed load leaves no snapshot from an earlier
        ' record.
        Me.m更新チェック用_事業所番号 = ""
        Me.m更新チェック用_名称 = ""
        If MyBase.LoadData_Ado(adoObj) Then
            r = True
            ' Taken right after a successful load, these are the baseline that Is保存時に新規追加確認必要
            ' compares against.
            Me.m更新チェック用_事業所番号 = Me.事業所番号
            Me.m更新チェック用_名称 = Me.名称

            ' 自社判定
            Me.Is自社 = False
            ' The own-company info comes from the mCashManager cache rather than from a query
            ' through adoObj.
            Dim jc As cデータ_登録_自社情報 = mCashManager.Get自社情報
            Dim s事業所番号 As String = ""
            Dim s事業所名称 As String = ""
            ' Kind codes 11 to 99 are tried in turn, and Get_New_JikoJigyosyoNo fills the two
            ' strings for each. The record is own-company when PK_サービス事業者 equals a non-empty 事業所名称
            ' value. One match is enough, because later iterations never set the flag back to
            ' False.
            For i As Integer = 11 To 99
                Call jc.Get_New_JikoJigyosyoNo(i, s事業所番号, s事業所名称)
                If "" <> s事業所名称 Then
                    If Me.PK_サービス事業者 = s事業所名称 Then Me.Is自社 = True
                End If
            Next
        End If

        Return r
    End Function

    ''' <summary>
    ''' Returns True with oMsgInf set to "名称" when either 事業所番号 or 名称 differs from the load
    ''' snapshot, e.g. loaded as 1234567890 and saved as 1234567891. Otherwise it returns False and
    ''' leaves oMsgInf as passed. Or evaluates both comparisons, which has no side effect here.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Dim r As Boolean
        If Me.m更新チェック用_事業所番号 <> Me.事業所番号 _
        Or Me.m更新チェック用_名称 <> Me.名称 Then
            oMsgInf = "名称"
            r = True
        Else
        End If
        Return r
    End Function
    ''' <summary>
    ''' For new records only, picks the key 事業所番号_N, where N is one higher than the largest numeric
    ''' suffix already stored, so several services with the same office number get distinct keys.
    ''' Always returns True.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            Dim maxPK As Integer = 0
            ' In LIKE, _ matches any single character, so the filter returns every key that starts
            ' with 事業所番号 and has at least one more character; the loop below splits each key at
            ' its last underscore.
            adoObj.GetRs_SelectAll(SQL_TblName, String.Format("[PK_サービス事業者] Like '{0}_%'", Replace(Me.事業所番号, "'", "''")), "")
            Do While Not adoObj.EOF
                Dim nowPK As Integer = 0
                Dim pk As String = adoObj.GetString("PK_サービス事業者")
                If InStr(pk, "_") > 0 Then
                    ' Takes the text after the last underscore. For example, existing keys
                    ' 1234567890_0 and 1234567890_2 move maxPK to 1 and then 3, so the new key is
                    ' 1234567890_3. With no matching rows the key ends in _0, and keys without an
                    ' underscore are skipped.
                    nowPK = fc.ToInt(Mid(pk, InStrRev(pk, "_") + 1), False)
                    If nowPK >= maxPK Then maxPK = nowPK + 1
                End If
                Call adoObj.MoveNext()
            Loop
            ' String.Format joins the office number and the suffix with an underscore; CStr gives
            ' the suffix as plain digits.
            Me.PK_サービス事業者 = String.Format("{0}_{1}", Me.事業所番号, CStr(maxPK))
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            '2011_12_28 PK_サービス事業者=事業所番号　としていたが、SaveData_Lock直後で実施
            '           複数サービスが同一PK=事業所番号により、1事業所しか登録できない不具合修正

        End If

        ' The base save must succeed before any adjustment-row or cache update runs; when it
        ' fails, nothing further happens.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        Dim mode介護報酬改定 As Boolean = False

        ' Runs only when the start date is not a null date. The rewrite goes through LockありのDB更新
        ' with f_dbUpdate実績事象 as the callback, and the 実績事象 cache is refreshed afterwards.
        If Not mAdo.isNullDate(Me._p居宅介護支援_体制加算_更新開始年月日) Then
            adoObj.LockありのDB更新(AddressOf f_dbUpdate実績事象)
            '前段の更新を上書きするため、ロックなしからロックありに移動 2012_12_1
            mCashManager.Update管理情報_実績事象(adoObj)
        End If

        ' Runs after every successful save, so the cached office info reflects this record.
        mCashManager.Update管理情報_事業所情報(adoObj)
        Return True
    End Function

    ''' <summary>
    ''' Start date for rewriting care-management adjustment rows. Callers set it before saving to
    ''' trigger f_dbUpdate実績事象, which compares it with 対象日.
    ''' </summary>
    Public Property _p居宅介護支援_体制加算_更新開始年月日 As Date

    Private Function f_dbUpdate実績事象(ByVal adoObj As cAdo) As Boolean
        Dim sql As String = ""
        ' The filter keeps rows whose 対象日 is on or after the start date in 西暦YMD form and whose 事象
        ' begins with the character '3'.
        sql = "[対象日] >= '" & fc.d日付関係.西暦YMD(_p居宅介護支援_体制加算_更新開始年月日) & "'"
        sql &= " And SubString([事象], 1, 1) = '3'"
        Dim adoPlus2 As cAdo
        Dim sKasan3, sKasan43 As String

        For Each adoPlus2 In New SelectUpdate("T_実績管理_月単位_加減算情報", sql, adoObj)
            '項目3：居宅介護支援（包括支援事業）；*
            '43_サービス計画
            sKasan43 = Me.詳細_ｻｰﾋﾞｽ計画_特定事業所加算
            ' Both inputs go through fc.ToInt, and only 2 for 規模 together with 2 for 地域 gives
            ' "2.該当"; 規模 2 with 地域 1 gives "1.非該当". The inputs do not change between rows, so
            ' every matched row receives the same two values.
            sKasan3 = IIf(2 = fc.ToInt(Me.詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模, False) AndAlso 2 = fc.ToInt(Me.詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域, False), "2.該当", "1.非該当")
            adoPlus2.SetString("種類43_サービス計画_特定事業所加算", sKasan43)
            adoPlus2.SetString("種類43_サービス計画_中山間地域加算", sKasan3)
            ' Each row is written as it is visited. The function returns True however many rows
            ' matched, including none.
            adoPlus2.Update()
        Next

        Return True
    End Function

    ''' <summary>
    ''' Writes the flags and per-kind names back, using the same column lists and index rule as
    ''' LoadData_Ado; ranks are not written. Sets isUpdate to True and always returns True.
    ''' </summary>
    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        Dim idx As Integer = 0

        Dim ss() As String = getサービス種類_DBフィールド名リスト()
        For i As Integer = 0 To ss.Length - 1
            idx = fc.ToInt(Mid(ss(i), 3), False)
            adoObj.SetBoolean(ss(i), Me.サービス種類(idx))
        Next

        ss = getサービス種類別個別事業所名称_DBフィールド名リスト()
        For i As Integer = 0 To ss.Length - 1
            idx = fc.ToInt(Mid(ss(i), 3), False)
            ' Goes through the property getter, so an unset name is written as "" rather than
            ' Nothing.
            adoObj.SetString(ss(i), Me.サービス種類nn_名称(idx))
        Next

        isUpdate = True
        Return True
    End Function

    ''' <summary>
    ''' The cache refresh runs only after a successful base delete; a failed delete returns False
    ''' with nothing else done.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_事業所情報(adoObj)
        Return True
    End Function
End Class
