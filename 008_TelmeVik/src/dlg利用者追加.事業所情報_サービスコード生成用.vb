' Builds a fixed set of sample service-provider records for service code generation, then fills in
' per-service detail settings on them. The main function derives each provider key from a running
' number and reuses a stored row when one matches that key. Otherwise it fills a new object with
' generated name, contact and region values and appends it to M_登録情報_サービス事業者. Each set… sub marks
' one service type on such an object, writes that service's detail fields, and saves the whole
' object back to the row whose 更新キー matches. Several set… subs may run in turn on one object, and
' each save carries everything set on it so far.
Option Explicit On
Option Strict On


Imports JigyoId = System.Int32

Imports YMD = System.Int32
Imports JUT = System.Int32

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form



    '========================================================================================
    ''' <summary>
    ''' サービスコード生成関連　処理
    ''' </summary>
    ''' <remarks></remarks>


    ''' <summary>
    ''' サービスコード生成用 事業所情報を作成する　　メイン
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所数"></param>
    ''' <remarks>
    ''' </remarks>
    Private Function s_createサービス事業所_Forサービスコード生成用(adoObj As cAdo, ByVal i事業所数 As Integer) As cデータ_登録_事業所()

        ' VB array bounds give i事業所数 + 1 slots (0 to i事業所数). The loop below fills slots 0 to i事業所数
        ' - 1, one per ID, so the last slot stays Nothing. With i事業所数 = 0 the loop does not run
        ' and a one-slot array holding Nothing is returned.
        Dim lt_事業所(i事業所数) As cデータ_登録_事業所

        '事業所情報を取得
        For i事業所ID As Integer = 1 To i事業所数
            ' The key is "14", then the ID padded to two digits, then a fixed suffix; ID 3 gives
            ' "1403000000_0". IDs of 100 or more format to three digits, which makes the key one
            ' character longer.
            Dim pk_サービス事業者 As String = "14" & Format(i事業所ID, "00") & "000000_0"

            Dim objSave事業所 As cデータ_登録_事業所 = Nothing
            ' Each matching row replaces objSave事業所, so if several rows share the key the last one
            ' read is kept. With no match the variable stays Nothing and the branch below creates
            ' the record.
            For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_任意のキー("PK_サービス事業者", pk_サービス事業者, False), adoObj)
                objSave事業所 = New cデータ_登録_事業所
                objSave事業所.LoadData_Ado(objAdo)
            Next objAdo
            ' Only a provider not yet stored gets generated values, so running again with the same
            ' count reuses the existing rows instead of appending new ones.
            If objSave事業所 Is Nothing Then
                objSave事業所 = New cデータ_登録_事業所
                With objSave事業所
                    ' A fresh GUID becomes the 更新キー. Every set… sub later finds this provider's
                    ' row through this key, so it must be set before the row is appended.
                    .更新キー = System.Guid.NewGuid.ToString
                    '事業所情報を取得
                    .PK_サービス事業者 = pk_サービス事業者
                    ' 事業所番号 is derived from the key assigned just above, which is why PK_サービス事業者
                    ' must be set first.
                    .事業所番号 = fc.s文字関係.Mid_指定文字直前まで(.PK_サービス事業者, "_")

                    ' The name embeds the two-digit ID as full-width characters through StrConv
                    ' vbWide; ID 7 gives 事業所０７センター. The kana reading on the next line keeps the
                    ' half-width "07".
                    .名称 = "事業所" & StrConv(Format(i事業所ID, "00"), vbWide) & "センター"
                    .名称_ﾌﾘｶﾞﾅ = "ｼﾞｷﾞｮｳｼｮ" & Format(i事業所ID, "00") & "ｾﾝﾀｰ"
                    .有効フラグ = True
                    .住所_郵便番号 = "215-0001"
                    .住所_都道府県 = "神奈川県"
                    .住所_市区町村 = "川崎市麻生区"
                    ' Joins ID, ID+1 and ID+2 as full-width digits with full-width dashes; ID 3
                    ' yields ３－４－５ after the area name. Format "0" adds no padding, so ID 10 gives
                    ' １０.
                    .住所_その他 = "細山" & StrConv(Format(i事業所ID, "0"), vbWide) & "－" & StrConv(Format(i事業所ID + 1, "0"), vbWide) & "－" & StrConv(Format(i事業所ID + 2, "0"), vbWide)
                    ' The phone number ends with the ID padded to four digits; ID 12 gives 0012.
                    .TEL = "044-000-" & Format(i事業所ID, "0000")

                    Dim a地域区分() As String = {"1.１級地", "2.４級地", "3.５級地", "4.６級地", "5.その他", "6.２級地", "7.３級地", "8.５級地の２", "9.６級地の２"}
                    ' (ID - 1) Mod 9 cycles through all nine regional grades: ID 1 and ID 10 both
                    ' take index 0, and ID 9 takes index 8. The trailing comment names only the
                    ' first entry.
                    .地域区分 = a地域区分(((i事業所ID - 1) Mod 9)) ' "1.１級地"
                    .事業区分 = "1.指定"
                End With

                Dim bln作成中 As Boolean
                ' New rows go through SelectAppend. Append starts a row, SaveData_Extra writes
                ' extra data with bln作成中 set to False just before the call, and Save_1レコード stores
                ' the object. Each set… sub repeats the last two steps on an existing row.
                For Each objAdo As cAdo In New SelectAppend("M_登録情報_サービス事業者", adoObj)
                    objAdo.Append()

                    'カスタマイズデータ読込

                    bln作成中 = False
                    objSave事業所.SaveData_Extra(objAdo, bln作成中)

                    objAdo.Save_1レコード(objSave事業所, Nothing)
                Next
            End If

            ' The slot index is ID - 1, so ID 1 lands in slot 0; found and newly created providers
            ' are stored alike.
            lt_事業所(i事業所ID - 1) = objSave事業所

        Next

        ' Every returned object carries a 更新キー matching a stored row, which the set… subs need for
        ' their write-back.
        Return lt_事業所
    End Function

    '========================================================================================
    ''' <summary>
    ''' 認知症通所介護：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set72認知症通所介護_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String)
        ' Marks the given service type and names it as the type's short name followed by i事業所名. It
        ' then sets the community-based day-care details: the facility class comes from the
        ' caller, extended hours is 対応可, staff pay improvement is 加算Ⅰ, and the other add-ons are
        ' なし.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_地域密着通所介護_施設区分 = i施設区分
            .詳細_地域密着通所介護_職員欠員 = cVal._1なし
            .詳細_地域密着通所介護_時間延長 = cVal._2対応可
            .詳細_地域密着通所介護_栄養改善体制 = cVal._1なし
            .詳細_地域密着通所介護_入浴介助 = cVal._1なし
            .詳細_地域密着通所介護_機能訓練体制 = cVal._1なし
            .詳細_地域密着通所介護_口腔機能 = cVal._1なし
            .詳細_地域密着通所介護_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_地域密着通所介護_サービス提供体制強化加算 = cVal._1なし
            .詳細_地域密着通所介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        ' The row is located by 更新キー, not by provider key. If no row carries that key, the loop
        ' body never runs and nothing is saved, so the provider must already be stored. The whole
        ' object is written, including service types set by earlier calls on it.
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 予防認知症通所介護：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set74予防認知症通所介護_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String)
        ' Writes the same values as set72 into the 介護予防地域密着通所介護 fields, so one provider can carry
        ' both service types when both subs run on the same object.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_介護予防地域密着通所介護_施設区分 = i施設区分
            .詳細_介護予防地域密着通所介護_職員欠員 = cVal._1なし
            .詳細_介護予防地域密着通所介護_時間延長 = cVal._2対応可
            .詳細_介護予防地域密着通所介護_栄養改善体制 = cVal._1なし
            .詳細_介護予防地域密着通所介護_入浴介助 = cVal._1なし
            .詳細_介護予防地域密着通所介護_機能訓練体制 = cVal._1なし
            .詳細_介護予防地域密着通所介護_口腔機能 = cVal._1なし
            .詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_介護予防地域密着通所介護_サービス提供体制強化加算 = cVal._1なし
            .詳細_介護予防地域密着通所介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        ' Same write-back by 更新キー, with bln作成中 reset to False right before SaveData_Extra.
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 予防通所リハビリ：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set66予防通所リハビリ_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String)
        ' The caller's value fills the hospital-or-geriatric facility field. 運動器機能, 事業所評価 and the
        ' other add-ons are なし, and staff pay improvement is 加算Ⅰ.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_介護予防通所リハ_施設区分_病院または老健 = i施設区分
            .詳細_介護予防通所リハ_職員欠員 = cVal._1なし
            .詳細_介護予防通所リハ_運動器機能 = cVal._1なし
            .詳細_介護予防通所リハ_口腔機能 = cVal._1なし
            .詳細_介護予防通所リハ_栄養改善体制 = cVal._1なし
            .詳細_介護予防通所リハ_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_介護予防通所リハ_事業所評価 = cVal._1なし
            .詳細_介護予防通所リハ_サービス提供体制強化加算 = cVal._1なし
            .詳細_介護予防通所リハ_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 通所リハビリ：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set16通所リハビリ_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String, ByVal i施設規模 As String)
        ' Day rehabilitation takes a separate facility-size argument, i施設規模, besides i施設区分; the
        ' size drives the yearly facility fields below.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_通所リハ_施設区分_病院または老健 = i施設区分
            .詳細_通所リハ_平成25年度_施設区分 = i施設規模
            ' The later fiscal-year field copies the earlier one, so the assignment on the line
            ' above must come first; both end up holding i施設規模.
            .詳細_通所リハ_平成26年度_施設区分 = .詳細_通所リハ_平成25年度_施設区分

            .詳細_H15_通所リハ_職員欠員 = cVal._1なし
            .詳細_通所リハ_時間延長 = cVal._2対応可
            .詳細_通所リハ_栄養マネジメント体制 = cVal._1なし
            .詳細_通所リハ_入浴介助 = cVal._1なし
            .詳細_通所リハ_認知症短期集中リハビリテーション加算 = cVal._1なし
            .詳細_通所リハ_口腔機能 = cVal._1なし
            .詳細_通所リハ_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_通所リハ_サービス提供体制強化加算 = cVal._1なし
            .詳細_通所リハ_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        ' Saves through the same 更新キー lookup, so this only takes effect once the provider row
        ' exists.
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 通所介護：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set15通所介護_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                                    i事業所名 As String, ByVal i施設区分 As String)
        ' Day care has no separate size argument: i施設区分 goes into the yearly facility fields.
        ' Extended hours is 対応可 and the remaining add-ons are なし apart from pay improvement at
        ' 加算Ⅰ.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_通所介護_平成25年度_施設区分 = i施設区分
            ' Copies the value set just above, so both years hold i施設区分.
            .詳細_通所介護_平成26年度_施設区分 = .詳細_通所介護_平成25年度_施設区分

            .詳細_H15_通所介護_職員欠員 = cVal._1なし
            .詳細_H15_通所介護_時間延長 = cVal._2対応可
            .詳細_通所介護_栄養マネジメント体制 = cVal._1なし
            .詳細_通所介護_入浴介助 = cVal._1なし
            .詳細_通所介護_機能訓練体制 = cVal._1なし
            .詳細_通所介護_口腔機能 = cVal._1なし
            .詳細_通所介護_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_通所介護_サービス提供体制強化加算 = cVal._1なし
            .詳細_通所介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================

    '========================================================================================
    ''' <summary>
    ''' 短期入所療養介護[医療]：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set23短期医療_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String, ByVal i人員区分 As String)
        ' Medical short-stay takes a facility class and a staffing class from the caller. The rest
        ' is fixed: unit care 対応可, transport 対応不可, staff pay improvement 加算Ⅰ.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_短期医療_施設区分 = i施設区分
            .詳細_短期医療_人員区分 = i人員区分

            ' The night-shift, environment, doctor, special-treatment and rehab fields take
            ' literal option strings, written exactly as shown rather than as cVal constants.
            .詳細_短期医療_夜間勤務条件 = "1.基準型"
            .詳細_H15_短期医療_職員欠員 = cVal._1なし
            .詳細_短期医療_ユニットケア体制 = cVal._2対応可
            .詳細_短期医療_療養環境 = "1.基準型"
            .詳細_短期医療_医師の配置 = "1.基準"
            .詳細_短期医療_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_短期医療_送迎体制 = cVal._1対応不可
            .詳細_短期医療_療養食加算 = cVal._1なし
            .詳細_H15_短期医療_特定診療 = "3.なし"
            .詳細_短期医療_サービス提供体制強化加算 = cVal._1なし
            .詳細_H15_短期医療_リハ提供 = "7.なし"
            .詳細_短期医療_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 予防短期入所療養介護[医療]：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set26予防短期医療_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String, ByVal i人員区分 As String)
        ' Same fixed values as set23, stored in the 介護予防短期医療 fields. 特定診療費項目 and リハビリ体制 receive
        ' what set23 writes into its H15 fields.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_介護予防短期医療_施設区分 = i施設区分
            .詳細_介護予防短期医療_人員区分 = i人員区分

            .詳細_介護予防短期医療_夜間勤務条件 = "1.基準型"
            .詳細_介護予防短期医療_職員欠員 = cVal._1なし
            .詳細_介護予防短期医療_ユニットケア体制 = cVal._2対応可
            .詳細_介護予防短期医療_療養環境 = "1.基準型"
            .詳細_介護予防短期医療_医師の配置 = "1.基準"
            .詳細_介護予防短期医療_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_介護予防短期医療_送迎体制 = cVal._1対応不可
            .詳細_介護予防短期医療_療養食加算 = cVal._1なし
            .詳細_介護予防短期医療_特定診療費項目 = "3.なし"
            .詳細_介護予防短期医療_サービス提供体制強化加算 = cVal._1なし
            .詳細_介護予防短期医療_リハビリ体制 = "7.なし"
            .詳細_介護予防短期医療_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 短期入所療養介護[老健]：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set22短期老健_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String, ByVal i人員区分 As String)
        ' Geriatric short-stay takes facility and staffing classes from the caller, with unit care
        ' 対応可 and transport 対応不可. Its rehab provision option is the literal "4.なし", not the "7.なし"
        ' used for medical short-stay.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_短期老健_施設区分 = i施設区分
            .詳細_短期老健_人員区分 = i人員区分

            .詳細_短期老健_夜間勤務条件 = "1.基準型"
            .詳細_H15_短期老健_職員欠員 = cVal._1なし
            .詳細_短期老健_ユニットケア体制 = cVal._2対応可
            .詳細_H15_短期老健_リハ強化 = cVal._1なし
            .詳細_短期老健_リハビリ提供体制 = "4.なし"
            .詳細_短期老健_夜勤職員配置加算 = cVal._1なし
            .詳細_短期老健_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_短期老健_送迎体制 = cVal._1対応不可
            .詳細_短期老健_療養食加算 = cVal._1なし
            .詳細_短期老健_認知症ケア加算 = cVal._1なし
            .詳細_短期老健_特別療養費加算項目 = "3.なし"
            .詳細_短期老健_療養体制維持特別加算 = cVal._1なし
            .詳細_短期老健_サービス提供体制強化加算 = cVal._1なし
            .詳細_短期老健_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 予防短期入所療養介護[老健]：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set25予防短期老健_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String, ByVal i人員区分 As String)
        ' Writes the same values as set22 into the 介護予防短期老健 fields.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_介護予防短期老健_施設区分 = i施設区分
            .詳細_介護予防短期老健_人員区分 = i人員区分

            .詳細_介護予防短期老健_夜間勤務条件 = "1.基準型"
            .詳細_介護予防短期老健_職員欠員 = cVal._1なし
            .詳細_介護予防短期老健_ユニットケア体制 = cVal._2対応可
            .詳細_介護予防短期老健_リハビリ強化 = cVal._1なし
            .詳細_介護予防短期老健_リハビリ提供体制 = "4.なし"
            .詳細_介護予防短期老健_夜勤職員配置加算 = cVal._1なし
            .詳細_介護予防短期老健_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_介護予防短期老健_送迎体制 = cVal._1対応不可
            .詳細_介護予防短期老健_療養食加算 = cVal._1なし
            .詳細_介護予防短期老健_特別療養費加算項目 = "3.なし"
            .詳細_介護予防短期老健_療養体制維持特別加算 = cVal._1なし
            .詳細_介護予防短期老健_サービス提供体制強化加算 = cVal._1なし
            .詳細_介護予防短期老健_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 短期入所生活介護：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set21短期生活_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String)
        ' Daily-life short-stay takes only a facility class. Unlike the medical and geriatric
        ' short-stay subs, it sets unit care to 対応不可, and it also sets the nursing, night-staff
        ' and emergency-stay add-ons to なし.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_短期生活_施設区分 = i施設区分

            .詳細_短期生活_夜間勤務条件 = "1.基準型"
            .詳細_H15_短期生活_職員欠員 = cVal._1なし
            .詳細_短期生活_ユニットケア体制 = cVal._1対応不可
            .詳細_短期生活_機能訓練体制 = cVal._1なし
            .詳細_短期生活_看護体制加算 = cVal._1なし
            .詳細_短期生活_夜勤職員配置加算 = cVal._1なし
            .詳細_短期生活_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_短期生活_送迎体制 = cVal._1対応不可
            .詳細_短期生活_療養食加算 = cVal._1なし
            .詳細_短期生活_緊急短期入所体制確保加算 = cVal._1なし
            .詳細_短期生活_サービス提供体制強化加算 = cVal._1なし
            .詳細_短期生活_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub

    '========================================================================================
    ''' <summary>
    ''' 予防短期入所生活介護：　事業所情報
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="i事業所情報"></param>
    ''' <remarks></remarks>
    Private Sub set24予防短期生活_事業所情報(adoObj As cAdo, ByVal iサービス種類 As Integer, ByVal i事業所情報 As cデータ_登録_事業所,
                            i事業所名 As String, ByVal i施設区分 As String)
        ' Writes a smaller set of fields than set21: no nursing, night-staff or emergency-stay
        ' fields are assigned here.
        With i事業所情報
            .サービス種類(iサービス種類) = True
            .サービス種類nn_名称(iサービス種類) = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.短縮名) & i事業所名

            .詳細_介護予防短期生活_施設区分 = i施設区分

            .詳細_介護予防短期生活_夜間勤務条件 = "1.基準型"
            .詳細_介護予防短期生活_職員欠員 = cVal._1なし
            .詳細_介護予防短期生活_ユニットケア体制 = cVal._1対応不可
            .詳細_介護予防短期生活_機能訓練体制 = cVal._1なし
            .詳細_介護予防短期生活_若年性認知症利用者受入加算 = cVal._1なし
            .詳細_介護予防短期生活_送迎体制 = cVal._1対応不可
            .詳細_介護予防短期生活_療養食加算 = cVal._1なし
            .詳細_介護予防短期生活_サービス提供体制強化加算 = cVal._1なし
            .詳細_介護予防短期生活_介護職員処遇改善加算 = cVal._2加算Ⅰ
        End With

        Dim bln作成中 As Boolean
        ' As in every set… sub, adoObj only opens the lookup, and the object passed in is the one
        ' saved to the matched row.
        For Each objAdo As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(i事業所情報.更新キー, False), adoObj)
            'カスタマイズデータ読込

            bln作成中 = False
            i事業所情報.SaveData_Extra(objAdo, bln作成中)

            objAdo.Save_1レコード(i事業所情報, Nothing)
        Next
    End Sub


    '========================================================================================

End Class
