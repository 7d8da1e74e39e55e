''' <summary>
''' The office-wide initial values (M_初期値情報, one row): default times and add-ons per service
''' kind, charge lists, print offsets, sentence templates, vital ranges, meal times. The val対象_*
''' values are the add-on defaults the screens start from: the stored choice, cleared where the own
''' office of that kind does not have the set-up the add-on needs (Set事業所情報から初期値情報の再設定).
''' </summary>
Public Class cデータ_登録_初期値情報
    Inherits cデータ_基本

    ''' <summary>
    ''' Table that the parameterless constructor hands to the base class, and the table whose single
    ''' row is loaded and saved.
    ''' </summary>
    Private Const TBL As String = "M_初期値情報"

    ''' <summary>
    ''' The constructor's ModifyList calls name some of these fields by string, so renaming one of
    ''' the listed fields means changing its string there too.
    ''' </summary>
    Public ケア記録_印刷_帳票タイトル As String
    Public ケア記録_印刷_記録日時列タイトル As String
    Public バイタル_初期値_体温_適正上限値 As String
    Public バイタル_初期値_体温_適正下限値 As String
    Public バイタル_初期値_呼吸_適正上限値 As String
    Public バイタル_初期値_呼吸_適正下限値 As String
    Public バイタル_初期値_脈拍_適正上限値 As String
    Public バイタル_初期値_脈拍_適正下限値 As String
    Public バイタル_初期値_血圧_適正上限値 As String
    Public バイタル_初期値_血圧_適正下限値 As String
    Public バイタル_初期値_血圧低_適正上限値 As String
    Public バイタル_初期値_血圧低_適正下限値 As String
    Public バイタル_初期値_酸素_適正上限値 As String
    Public バイタル_初期値_酸素_適正下限値 As String
    Public バイタル画面_経過記録へ反映しない As Boolean
    Public 予定_初期値_確定ロック As Boolean
    Public 予防サービス計画_支援計画表_利用者同意欄文章 As String
    Public 介護_11_課金情報 As String
    Public 介護_61_課金情報 As String
    Public 介護経過記録読込み件数 As Integer
    Public 入浴_12_課金情報 As String
    Public 入浴_62_課金情報 As String
    Public 利用者状況提供サービスフラグ As Boolean
    Public 医療看護_公費_山梨ルール_様式二 As Boolean
    Public 医療看護_様式四_訪問日_表示開始位置固定 As Boolean
    Public 医療看護_訪問日記号_ルール As String
    Public 医療看護_訪問日記号_一 As String
    Public 医療看護_訪問日記号_三 As String
    Public 医療看護_訪問日記号_二 As String
    Public 医療看護_訪問日記号_五 As String
    Public 医療看護_訪問日記号_六 As String
    Public 医療看護_訪問日記号_四 As String
    Public 医療看護_訪問開始年月日 As String
    Public 医療看護_請求先_様式三 As String
    Public 医療看護_請求先_様式二 As String
    Public 印刷_A3たて_上位置 As Integer
    Public 印刷_A3たて_左位置 As Integer
    Public 印刷_A3よこ_上位置 As Integer
    Public 印刷_A3よこ_左位置 As Integer
    Public 印刷_A4たて_上位置 As Integer
    Public 印刷_A4たて_左位置 As Integer
    Public 印刷_A4よこ_上位置 As Integer
    Public 印刷_A4よこ_左位置 As Integer
    Public 各種登録情報_部屋情報の家賃を使う As Boolean
    Public 地域_71_課金情報 As String
    Public 地域_73_課金情報 As String
    Public 地域_73_課金情報_訪問 As String
    Public 地域_73_課金情報_通い As String
    Public 地域_75_課金情報 As String
    Public 地域_75_課金情報_訪問 As String
    Public 地域_75_課金情報_通い As String
    Public 地域_76_課金情報 As String
    Public 地域_77_課金情報_看護 As String
    Public 外出外泊画面_経過記録へ反映しない As Boolean
    Public 夜間訪問_71_デフォルト分数 As Integer
    Public 定期巡回_76_デフォルト分数 As Integer
    Public 定期巡回_76_訪問介護看護費区分 As String
    Public 実績_初期値_加算を初期化しない As Boolean
    Public 実績_初期値_暫定 As Boolean
    Public 実績_初期値_申請中も含む As Boolean
    Public 実績_初期値_請求対象外 As Boolean
    Public 小規模_73_デフォルト分数 As Integer
    Public 小規模_73_訪問_デフォルト時間 As Integer
    Public 小規模_73_通所_デフォルト時間 As Integer
    Public 小規模_73_過少サービス減算 As Boolean
    Public 小規模_75_訪問_デフォルト時間 As Integer
    Public 小規模_75_通所_デフォルト時間 As Integer
    Public 小規模_75_過少サービス減算 As Boolean
    Public 居宅介護支援_係数_全要支援 As Integer
    Public 居宅介護支援_係数_暫定_要介護 As Integer
    Public 居宅介護支援_週当たりの常勤換算時間数 As Integer
    Public 居宅療養_31_デフォルト分数 As Integer
    Public 居宅療養管理指導計画書_利用者同意欄文章 As String
    Public 排泄管理画面_経過記録へ反映しない As Boolean
    Public 排泄記録_排泄用具_項目名 As String
    Public 時間区切り_11_未満_以上 As String
    Public 時間区切り_13_未満_以上 As String
    Public 時間区切り_15_未満_以上 As String
    Public 時間区切り_16_未満_以上 As String
    Public 時間区切り_72_未満_以上 As String
    Public 機能訓練計画書_交付欄文章 As String
    Public 機能訓練計画書_利用者同意欄文章 As String
    Public 用具_17_課金情報 As String
    Public 用具_67_課金情報 As String
    Public 療養_31_課金情報 As String
    Public 療養_34_課金情報 As String
    Public 療養_34_資格者区分 As String
    Public 療養_資格者区分 As String
    Public 看護_13_課金情報 As String
    Public 看護_63_課金情報 As String
    Public 短期生活_21_デフォルト日数 As Integer
    Public 福祉用具計画書_利用者同意欄文章_24 As String
    Public 福祉用具計画書_利用者同意欄文章_26 As String
    Public 薬学的管理指導計画書_利用者同意欄文章 As String
    Public 複合型_77_看護_デフォルト時間 As Integer
    Public 計画書2_利用者同意欄文章 As String
    Public 訪問_14_課金情報 As String
    Public 訪問_64_課金情報 As String
    Public 訪問リハ_14_デフォルト分数 As Integer
    Public 訪問介護_11_デフォルト分数 As Integer
    Public 訪問入浴_12_デフォルト分数 As Integer
    Public 訪問看護_13_デフォルト分数 As Integer
    Public 訪問看護計画書_利用者同意欄文章 As String
    Public 訪問介護計画書_利用者同意欄文章 As String
    Public 認知通所_72_デフォルト分数 As Integer
    Public 通所_16_課金情報 As String
    Public 通所_65_グループ活動加算 As Boolean
    Public 通所_65_口腔機能向上 As Boolean
    Public 通所_65_栄養改善 As Boolean
    Public 通所_65_課金情報 As String
    Public 通所_65_運動器機能向上 As Boolean
    Public 通所_66_課金情報 As String
    Public 通所_72_課金情報 As String
    Public 通所_74_課金情報 As String
    Public 通所_課金情報 As String
    Public 通所リハビリ計画書_交付欄文章 As String
    Public 通所リハビリ計画書_作成者欄1 As String
    Public 通所リハビリ計画書_作成者欄2 As String
    Public 通所リハビリ計画書_作成者欄3 As String
    Public 通所リハビリ計画書_作成者欄4 As String
    Public 通所リハビリ計画書_作成者欄5 As String
    Public 通所リハビリ計画書_利用者同意欄文章 As String
    Public 通所介護_15_デフォルト分数 As Integer
    Public 通所介護_16_デフォルト分数 As Integer
    Public 通所介護計画書_交付欄文章 As String
    Public 通所介護計画書_利用者同意欄文章 As String
    Public 通所日付別設定_表示有無_バイタル記録_SpO2 As Boolean
    Public 通所日付別設定_表示有無_バイタル記録_体温 As Boolean
    Public 通所日付別設定_表示有無_バイタル記録_脈拍 As Boolean
    Public 通所日付別設定_表示有無_バイタル記録_血圧 As Boolean
    Public 通所日付別設定_表示有無_入浴記録 As Boolean
    Public 通所日付別設定_表示有無_機能訓練記録 As Boolean
    Public 通所日付別設定_表示有無_食事摂取記録_amおやつ As Boolean
    Public 通所日付別設定_表示有無_食事摂取記録_pmおやつ As Boolean
    Public 通所日付別設定_表示有無_食事摂取記録_夕食 As Boolean
    Public 通所日付別設定_表示有無_食事摂取記録_昼食 As Boolean
    Public 通所日付別設定_表示有無_食事摂取記録_朝食 As Boolean
    Public 通所日付別設定_表示有無_食事摂取記録_水分 As Boolean
    Public 食事_おやつ As String
    Public 食事_目安などコメント As String
    Public 食事時間_amおやつ As Date
    Public 食事時間_pmおやつ As Date
    Public 食事時間_夕食 As Date
    Public 食事時間_昼食 As Date
    Public 食事時間_朝食 As Date
    ''' <summary>
    ''' The stored add-on choices from here down feed Set事業所情報から初期値情報の再設定, which turns the Boolean
    ''' ones into "1.なし"/"2.あり" text and passes the String ones (such as 訪問_11_介護内容区分 or 通所_15_機能訓練)
    ''' on as they stand.
    ''' </summary>
    Public 訪問_12_介護職員３人 As Boolean
    Public 訪問_12_清拭又は部分浴 As Boolean
    Public 訪問_62_介護職員２人 As Boolean
    Public 訪問_62_清拭又は部分浴 As Boolean
    ''' <summary>
    ''' Used as the kind-15 bathing choice, although unlike 通所_16_入浴, 通所_72_入浴 and 通所_74_入浴 it
    ''' carries no kind number in its name.
    ''' </summary>
    Public 通所_入浴 As Boolean
    Public 通所_15_口腔機能向上 As Boolean
    Public 通所_15_栄養改善 As Boolean
    Public 通所_15_若年性認知症利用者受入加算 As Boolean
    Public 通所_16_リハビリ管理 As Boolean
    Public 通所_16_個別リハビリ実施加算 As Boolean
    Public 通所_16_入浴 As Boolean
    Public 通所_16_口腔機能向上 As Boolean
    Public 通所_16_栄養改善 As Boolean
    Public 通所_16_若年性認知症利用者受入加算 As Boolean
    Public 通所_16_認知症短期集中リハビリ加算 As Boolean
    Public 通所_65_事業所評価 As Boolean
    Public 通所_65_若年性認知症利用者受入加算 As Boolean
    Public 通所_66_事業所評価 As Boolean
    Public 通所_66_口腔機能向上 As Boolean
    Public 通所_66_栄養改善 As Boolean
    Public 通所_66_若年性認知症利用者受入加算 As Boolean
    Public 通所_66_運動器機能向上 As Boolean
    Public 通所_72_入浴 As Boolean
    Public 通所_72_口腔機能向上 As Boolean
    Public 通所_72_栄養改善 As Boolean
    Public 通所_72_機能訓練 As Boolean
    Public 通所_72_若年性認知症利用者受入加算 As Boolean
    Public 通所_74_入浴 As Boolean
    Public 通所_74_口腔機能向上 As Boolean
    Public 通所_74_栄養改善 As Boolean
    Public 通所_74_機能訓練 As Boolean
    Public 通所_74_若年性認知症利用者受入加算 As Boolean
    Public 訪問_11_介護内容区分 As String
    Public 訪問_13_資格者区分 As String
    Public 訪問_61_訪問介護費区分 As String
    Public 訪問_63_資格者区分 As String
    Public 通所_15_機能訓練 As String
    Public 小規模_73_事業開始時支援加算 As String
    Public 小規模_75_事業開始時支援加算 As String

    'add-on defaults after the office check (no column)
    Public val対象_11_介護内容区分 As String
    ''' <summary>
    ''' Within this class only Set事業所情報から初期値情報の再設定 assigns these, so it has to run after the stored
    ''' values are loaded and again whenever they or the office set-up change.
    ''' </summary>
    Public val対象_12_介護職員３人 As String
    Public val対象_12_清拭又は部分浴 As String
    Public val対象_13_資格者区分 As String
    Public val対象_15_個別機能訓練加算 As String
    Public val対象_15_入浴介助加算 As String
    Public val対象_15_口腔機能向上 As String
    Public val対象_15_栄養改善加算 As String
    ''' <summary>
    ''' The 若年性 add-ons are Boolean, not text: each is the stored choice AndAlso 可, with no
    ''' conversion to "1.なし"/"2.あり".
    ''' </summary>
    Public val対象_15_若年性認知症利用者受入加算 As Boolean
    Public val対象_16_リハビリ管理 As String
    Public val対象_16_個別リハビリ実施加算 As String
    Public val対象_16_入浴介助加算 As String
    Public val対象_16_口腔機能向上 As String
    Public val対象_16_栄養改善加算 As String
    Public val対象_16_若年性認知症利用者受入加算 As Boolean
    Public val対象_16_認知症短期集中リハビリ加算 As String
    Public val対象_61_予防訪問介護費区分 As String
    Public val対象_62_介護職員２人 As String
    Public val対象_62_清拭又は部分浴 As String
    Public val対象_63_資格者区分 As String
    Public val対象_65_グループ活動加算 As String
    Public val対象_65_事業所評価 As String
    Public val対象_65_口腔機能向上 As String
    Public val対象_65_栄養改善加算 As String
    Public val対象_65_若年性認知症利用者受入加算 As Boolean
    Public val対象_65_運動器機能向上 As String
    Public val対象_66_事業所評価 As String
    Public val対象_66_口腔機能向上 As String
    Public val対象_66_栄養改善加算 As String
    Public val対象_66_若年性認知症利用者受入加算 As Boolean
    Public val対象_66_運動器機能向上 As String
    Public val対象_72_入浴 As String
    Public val対象_72_口腔機能向上 As String
    Public val対象_72_栄養改善加算 As String
    Public val対象_72_機能訓練 As String
    Public val対象_72_若年性認知症利用者受入加算 As Boolean
    Public val対象_73_事業開始時支援加算 As String
    Public val対象_73_過少サービス減算 As String
    Public val対象_74_入浴 As String
    Public val対象_74_口腔機能向上 As String
    Public val対象_74_栄養改善加算 As String
    Public val対象_74_機能訓練 As String
    Public val対象_74_若年性認知症利用者受入加算 As Boolean
    Public val対象_75_事業開始時支援加算 As String
    Public val対象_75_過少サービス減算 As String

    ''' <summary>
    ''' Builds with no item list and the fixed table name, then runs the same ModifyList calls as
    ''' the other constructor.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, TBL)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' The screen's record-count and print-offset boxes carry no Tag; the screen copies them in
        ' after the bound values, so they are listed here to be loaded and saved.
        Me.ModifyList("介護経過記録読込み件数")
        Me.ModifyList("印刷_A4よこ_左位置")
        Me.ModifyList("印刷_A4よこ_上位置")
        Me.ModifyList("印刷_A4たて_左位置")
        Me.ModifyList("印刷_A4たて_上位置")
        ' The 通所日付別 settings have no box either: the screen's tree is built from these fields
        ' and writes its ticks back into them.
        Me.ModifyList("通所日付別設定_表示有無_バイタル記録_SpO2")
        Me.ModifyList("通所日付別設定_表示有無_バイタル記録_体温")
        Me.ModifyList("通所日付別設定_表示有無_バイタル記録_脈拍")
        Me.ModifyList("通所日付別設定_表示有無_バイタル記録_血圧")
        Me.ModifyList("通所日付別設定_表示有無_入浴記録")
        Me.ModifyList("通所日付別設定_表示有無_機能訓練記録")
        Me.ModifyList("通所日付別設定_表示有無_食事摂取記録_amおやつ")
        Me.ModifyList("通所日付別設定_表示有無_食事摂取記録_pmおやつ")
        Me.ModifyList("通所日付別設定_表示有無_食事摂取記録_夕食")
        Me.ModifyList("通所日付別設定_表示有無_食事摂取記録_昼食")
        Me.ModifyList("通所日付別設定_表示有無_食事摂取記録_朝食")
        Me.ModifyList("通所日付別設定_表示有無_食事摂取記録_水分")
    End Sub

    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived class reports itself rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' When the base save fails, False goes back at once and the update stamp is not written,
        ' so readers of the cache keep the values they had.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        ' Stamps 初期値情報_更新日, so the cache that the other screens read reloads the saved values.
        mCashManager.Update管理情報_初期値情報(adoObj)
        Return True
    End Function

    ''' <summary>
    ''' Sets every val対象_* from its stored choice. Check-box add-ons become "1.なし"/"2.あり"; those the
    ''' own office of the kind has no set-up for (its detail setting is not 2, or below 2 for
    ''' functional training) become "1.なし". A kind without an own office keeps the stored choice.
    ''' </summary>
    Public Sub Set事業所情報から初期値情報の再設定()
        ' Kinds 11, 12, 13, 61, 62 and 63 get no office check: the string choices are copied as
        ' they stand and the Boolean ones are only converted to text.
        val対象_11_介護内容区分 = 訪問_11_介護内容区分
        val対象_12_介護職員３人 = cVal.To_1なし_or_2あり(訪問_12_介護職員３人)
        val対象_12_清拭又は部分浴 = cVal.To_1なし_or_2あり(訪問_12_清拭又は部分浴)
        val対象_13_資格者区分 = 訪問_13_資格者区分
        val対象_61_予防訪問介護費区分 = 訪問_61_訪問介護費区分
        val対象_62_介護職員２人 = cVal.To_1なし_or_2あり(訪問_62_介護職員２人)
        val対象_62_清拭又は部分浴 = cVal.To_1なし_or_2あり(訪問_62_清拭又は部分浴)
        val対象_63_資格者区分 = 訪問_63_資格者区分

        ' Example: 通所_入浴 True and the own kind-15 office's 詳細_通所介護_入浴介助 = "2" gives "2.あり"; with
        ' "1" it gives "1.なし"; with 通所_入浴 False the office is not looked up at all and the result
        ' is "1.なし".
        val対象_15_入浴介助加算 = あり(通所_入浴, 15, Function(j) j.詳細_通所介護_入浴介助)
        ' Same test as あり but kept as Boolean; AndAlso skips the office lookup when the stored
        ' choice is False.
        val対象_15_若年性認知症利用者受入加算 = 通所_15_若年性認知症利用者受入加算 AndAlso 可(15, Function(j) j.詳細_通所介護_若年性認知症利用者受入加算)
        val対象_15_栄養改善加算 = あり(通所_15_栄養改善, 15, Function(j) j.詳細_通所介護_栄養マネジメント体制)
        val対象_15_口腔機能向上 = あり(通所_15_口腔機能向上, 15, Function(j) j.詳細_通所介護_口腔機能)
        ' The only check with is以上: a set-up value of 2 or above keeps the stored 通所_15_機能訓練
        ' string unchanged, so "3" passes where the other checks need exactly "2"; below 2 gives
        ' cVal._1なし(). No own office of kind 15 also keeps the stored string.
        val対象_15_個別機能訓練加算 = If(可(15, Function(j) j.詳細_通所介護_機能訓練体制, True), 通所_15_機能訓練, cVal._1なし())

        ' Every kind-65 check-box add-on goes through あり against its own set-up field; none is
        ' passed on unchecked.
        val対象_65_グループ活動加算 = あり(通所_65_グループ活動加算, 65, Function(j) j.詳細_介護予防通所介護_生活機能向上グループ活動加算)
        val対象_65_運動器機能向上 = あり(通所_65_運動器機能向上, 65, Function(j) j.詳細_介護予防通所介護_運動器機能)
        val対象_65_口腔機能向上 = あり(通所_65_口腔機能向上, 65, Function(j) j.詳細_介護予防通所介護_口腔機能)
        val対象_65_栄養改善加算 = あり(通所_65_栄養改善, 65, Function(j) j.詳細_介護予防通所介護_栄養改善体制)
        val対象_65_若年性認知症利用者受入加算 = 通所_65_若年性認知症利用者受入加算 AndAlso 可(65, Function(j) j.詳細_介護予防通所介護_若年性認知症利用者受入加算)
        val対象_65_事業所評価 = あり(通所_65_事業所評価, 65, Function(j) j.詳細_介護予防通所介護_事業所評価)

        ' These two kind-16 add-ons are converted without an office check, unlike the other
        ' kind-16 add-ons below.
        val対象_16_リハビリ管理 = cVal.To_1なし_or_2あり(通所_16_リハビリ管理)
        val対象_16_個別リハビリ実施加算 = cVal.To_1なし_or_2あり(通所_16_個別リハビリ実施加算)
        val対象_16_入浴介助加算 = あり(通所_16_入浴, 16, Function(j) j.詳細_通所リハ_入浴介助)
        val対象_16_若年性認知症利用者受入加算 = 通所_16_若年性認知症利用者受入加算 AndAlso 可(16, Function(j) j.詳細_通所リハ_若年性認知症利用者受入加算)
        val対象_16_栄養改善加算 = あり(通所_16_栄養改善, 16, Function(j) j.詳細_通所リハ_栄養マネジメント体制)
        val対象_16_認知症短期集中リハビリ加算 = あり(通所_16_認知症短期集中リハビリ加算, 16, Function(j) j.詳細_通所リハ_認知症短期集中リハビリテーション加算)
        val対象_16_口腔機能向上 = あり(通所_16_口腔機能向上, 16, Function(j) j.詳細_通所リハ_口腔機能)

        ' Kind 66 has no bathing add-on; each of its other add-ons is checked against its own
        ' kind-66 set-up field.
        val対象_66_運動器機能向上 = あり(通所_66_運動器機能向上, 66, Function(j) j.詳細_介護予防通所リハ_運動器機能)
        val対象_66_口腔機能向上 = あり(通所_66_口腔機能向上, 66, Function(j) j.詳細_介護予防通所リハ_口腔機能)
        val対象_66_若年性認知症利用者受入加算 = 通所_66_若年性認知症利用者受入加算 AndAlso 可(66, Function(j) j.詳細_介護予防通所リハ_若年性認知症利用者受入加算)
        val対象_66_栄養改善加算 = あり(通所_66_栄養改善, 66, Function(j) j.詳細_介護予防通所リハ_栄養改善体制)
        val対象_66_事業所評価 = あり(通所_66_事業所評価, 66, Function(j) j.詳細_介護予防通所リハ_事業所評価)

        ' Kinds 72 and 74 take the same five add-ons, each checked against the set-up of the own
        ' office of that kind.
        val対象_72_入浴 = あり(通所_72_入浴, 72, Function(j) j.詳細_地域密着通所介護_入浴介助)
        val対象_72_若年性認知症利用者受入加算 = 通所_72_若年性認知症利用者受入加算 AndAlso 可(72, Function(j) j.詳細_地域密着通所介護_若年性認知症利用者受入加算)
        val対象_72_栄養改善加算 = あり(通所_72_栄養改善, 72, Function(j) j.詳細_地域密着通所介護_栄養マネジメント体制)
        val対象_72_機能訓練 = あり(通所_72_機能訓練, 72, Function(j) j.詳細_地域密着通所介護_機能訓練体制)
        val対象_72_口腔機能向上 = あり(通所_72_口腔機能向上, 72, Function(j) j.詳細_地域密着通所介護_口腔機能)

        val対象_74_入浴 = あり(通所_74_入浴, 74, Function(j) j.詳細_介護予防地域密着通所介護_入浴介助)
        val対象_74_若年性認知症利用者受入加算 = 通所_74_若年性認知症利用者受入加算 AndAlso 可(74, Function(j) j.詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算)
        val対象_74_栄養改善加算 = あり(通所_74_栄養改善, 74, Function(j) j.詳細_介護予防地域密着通所介護_栄養マネジメント体制)
        val対象_74_機能訓練 = あり(通所_74_機能訓練, 74, Function(j) j.詳細_介護予防地域密着通所介護_機能訓練体制)
        val対象_74_口腔機能向上 = あり(通所_74_口腔機能向上, 74, Function(j) j.詳細_介護予防地域密着通所介護_口腔機能)

        ' Kinds 73 and 75 get no office check: the start-up support string is copied and the
        ' under-service reduction only converted to text.
        val対象_73_事業開始時支援加算 = 小規模_73_事業開始時支援加算
        val対象_73_過少サービス減算 = cVal.To_1なし_or_2あり(小規模_73_過少サービス減算)
        val対象_75_事業開始時支援加算 = 小規模_75_事業開始時支援加算
        val対象_75_過少サービス減算 = cVal.To_1なし_or_2あり(小規模_75_過少サービス減算)
    End Sub

    ''' <summary>
    ''' Shared, so the result depends only on the arguments and the office cache in mCashManager,
    ''' not on this instance; 可 runs only when is選択 is True, and the text comes from
    ''' cVal.To_1なし_or_2あり.
    ''' </summary>
    Private Shared Function あり(ByVal is選択 As Boolean, ByVal iサービス種類 As Integer, ByVal i体制 As Func(Of cCashJigyosyo, String)) As String
        Return cVal.To_1なし_or_2あり(is選択 AndAlso 可(iサービス種類, i体制))
    End Function

    ''' <summary>True when the kind has no own office, or its set-up value is 2 (2 or more with is以上).</summary>
    Private Shared Function 可(ByVal iサービス種類 As Integer, ByVal i体制 As Func(Of cCashJigyosyo, String), Optional ByVal is以上 As Boolean = False) As Boolean
        ' Takes the kind's own-office key from mCashManager's list after its authentication filter
        ' is applied, then fetches that office's cached information; the result can therefore
        ' differ between logins.
        Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス種類))
        ' With no own office of the kind, or one whose key is empty, the check passes and the
        ' stored choice stands unchanged.
        If j Is Nothing OrElse "" = j.PK_サービス事業者 Then Return True
        ' The set-up text comes from the accessor the caller passes, so each add-on checks its own
        ' detail field of the same office.
        Dim n As Integer = fc.ToInt(i体制(j), False)
        ' Example: a set-up value of "2" passes in both modes, "3" passes only with is以上, and "1"
        ' passes in neither.
        Return If(is以上, 2 <= n, 2 = n)
    End Function
End Class
