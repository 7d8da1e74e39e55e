''' <summary>
''' Holds one parsed row of a care-benefit claim exchange CSV, with fields for every supported
''' layout; only the fields of the row's own layout are filled and the rest stay unset. SetRecord is
''' the entry point: it dispatches on the identifier in column index 2, and for some layouts also on
''' the record type in index 3, to a Get… parser. Each parser copies columns by fixed position,
''' converts numeric ones with CInt(Val()), and looks up the person's name and service names.
''' SetRecord then fills the office name and contact fields. ToString renders a one-line summary per
''' record type for listing, and CompareTo gives the sort order; both need SetRecord to have run
''' first.
''' </summary>
Public Class cRecord
    Implements IComparable

    ''' <summary>
    ''' Every parser reads this from column index 2. It drives SetRecord's dispatch, the choice of
    ''' office-name lookup and the prefix CompareTo puts on its sort key.
    ''' </summary>
    Public _交換情報識別番号 As String
    ''' <summary>
    ''' Only the parsers reached through selectRecordType assign this. Rows parsed by the 7111,
    ''' 8122–8125 and 8222 parsers leave it unset, so ToString adds nothing after the identifier and
    ''' office number for them.
    ''' </summary>
    Public _レコード種別コード As String
    ''' <summary>
    ''' Getサービス名称 reads this to pick a master lookup, so each parser assigns it before calling that
    ''' method.
    ''' </summary>
    Public _サービス提供年月 As String
    Public 提出年月 As String
    Public _事業所番号 As String
    ''' <summary>
    ''' Filled at the end of SetRecord from the office master, after the parser has set _事業所番号.
    ''' </summary>
    Public _事業所名称 As String
    Public 事業所郵便番号 As String
    Public 事業所住所 As String
    Public 事業所連絡先 As String
    Public _証記載保険者番号 As String
    Public _保険者名称 As String
    Public _被保険者番号 As String
    Public _被保険者氏名 As String
    ''' <summary>
    ''' Set only by Get利用者情報. It is the whole base sort key when PropIni.Print請求_五十音ソート is on, so
    ''' rows parsed without a user lookup sort with an unset kana.
    ''' </summary>
    Public _フリガナ As String
    Public カナ_姓 As String
    Public カナ_名 As String
    Public 主傷病 As String
    ''' <summary>
    ''' Copied from the user lookup result in Get利用者情報; it is not parsed from the CSV.
    ''' </summary>
    Public PK_Key As String
    Public Is2ページ目以降 As Boolean

#Region " サービス費用の額の合計 "
    Public 保険_公費等区分コード As String '' 1:保険 2:公費1
    Public 法別番号 As String                 '' 法別 65:保険 54:公費 等
    Public 請求情報区分コード As String
    Public サービス費用件数 As String
    Public サービス費用単位数 As String
    Public サービス費用費用合計 As String
    Public サービス費用保険請求額 As String
    Public サービス費用公費請求額 As String
    Public サービス費用利用者負担 As String
    Public 特定入所者介護サービス費等件数 As String
    Public 特定入所者介護サービス費等延べ日数 As String
    Public 特定入所者介護サービス費等費用合計 As String
    Public 特定入所者介護サービス費等利用者負担 As String
    Public 特定入所者介護サービス費等公費請求額 As String
    Public 特定入所者介護サービス費等保険請求額 As String
    Public 公費識別フラグ As Integer
    Public 公費1_負担者番号 As String
    Public 公費1_受給者番号 As String
    Public 公費2_負担者番号 As String
    Public 公費2_受給者番号 As String
    Public 公費3_負担者番号 As String
    Public 公費3_受給者番号 As String
#End Region

#Region " 被保険者の情報 "

    Public 被保_生年月日 As String
    Public 被保_性別コード As String
    Public 被保_要介護状態区分コード As String
    Public 被保_旧措置入所者特例レコード As String
    Public 被保_認定有効期間開始年月日 As String '' 2013.06 認定有効期間で保険者番号も取得可能
    Public 被保_認定有効期間終了年月日 As String '' 2013.06 認定有効期間で保険者番号も取得可能

#End Region

#Region " 居宅サービス計画に関する情報 "

    Public 居宅S計画作成区分コード As String
    Public 居宅S計画事業所番号 As String
    Public 居宅S計画事業所名称 As String
#End Region

#Region " 居宅サービスの提供に関する情報 "

    Public 開始年月日 As String
    Public 中止年月日 As String
    Public 中止理由コード As String

#End Region

#Region " 入所（院）・退所（院）年月日 "
    Public 入所_院_年月日 As String
    Public 退所_院_年月日 As String
    Public 入所_院_実日数 As String
    Public 外泊日数 As String
    Public 退所_院_後の状態コード As String
#End Region

#Region " 給付率 "
    ''' <summary>
    ''' Rates are converted with CInt(Val()), so a blank column yields 0 and not an error.
    ''' </summary>
    Public 保険給付率 As Integer
    Public 公費1給付率 As Integer
    Public 公費2給付率 As Integer
    Public 公費3給付率 As Integer
#End Region

#Region " 01:基本情報レコード-合計情報 "

    Public 合計情報_保険サービス単位数 As String
    Public 合計情報_保険請求額 As String
    Public 合計情報_保険利用者負担額 As String
    Public 合計情報_保険緊急時施設療養費請求額 As String
    Public 合計情報_保険特定診療費請求額 As String
    Public 合計情報_保険特定入所者介護サービス費等請求額 As String
    Public 合計情報_公費1サービス単位数 As String
    Public 合計情報_公費1請求額 As String
    Public 合計情報_公費1本人負担額 As String
    Public 合計情報_公費1緊急時施設療養費請求額 As String
    Public 合計情報_公費1特定診療費請求額 As String
    Public 合計情報_公費1特定入所者介護サービス費請求額 As String
    Public 合計情報_公費2サービス単位数 As String
    Public 合計情報_公費2請求額 As String
    Public 合計情報_公費2本人負担額 As String
    Public 合計情報_公費2緊急時施設療養費請求額 As String
    Public 合計情報_公費2特定診療費請求額 As String
    Public 合計情報_公費2特定入所者介護サービス費請求額 As String
    Public 合計情報_公費3サービス単位数 As String
    Public 合計情報_公費3請求額 As String
    Public 合計情報_公費3本人負担額 As String
    Public 合計情報_公費3緊急時施設療養費請求額 As String
    Public 合計情報_公費3特定診療費請求額 As String
    Public 合計情報_公費3特定入所者介護サービス費請求額 As String
#End Region

#Region " 02:明細情報の項目 "

    Public サービス種類コード As String
    Public サービス項目コード As String
    Public サービス名称 As String
    ''' <summary>
    ''' Shared by record type 02, record type 04 and the 様式七 rows; ToString prints it only for type
    ''' 04.
    ''' </summary>
    Public 単位数 As Integer
    Public 日数_回数 As Integer
    Public 公費1対象日数_回数 As Integer
    Public 公費2対象日数_回数 As Integer
    Public 公費3対象日数_回数 As Integer
    ''' <summary>
    ''' Shared by types 02 and 04 and the newer 様式七 layout; ToString pads it to five digits for 02
    ''' and to four for 04.
    ''' </summary>
    Public サービス単位数 As Integer
    Public 公費1対象サービス単位数 As Integer
    Public 公費2対象サービス単位数 As Integer
    Public 公費3対象サービス単位数 As Integer
    Public 摘要 As String
#End Region

#Region " 10:集計情報 "

    Public サービス実日数 As Integer
    Public 計画単位数_OR_外部利用型給付上限単位数 As Integer
    Public 限度額管理対象単位数_OR_外部利用型上限管理対象単位数 As Integer
    Public 限度額管理対象外単位数_OR_外部利用型外単位数 As Integer
    ''' <summary>
    ''' Filled from the same column as 保険_単位数合計 in Get集計情報レコード.
    ''' </summary>
    Public 給付単位 As Integer
    Public 短期入所計画日数 As Integer
    Public 短期入所実日数 As Integer
    Public 保険_単位数合計 As Integer
    Public 保険_単位数単価 As Integer
    Public 保険_請求額 As Integer
    Public 保険_利用者負担額 As Integer
    Public 公費1_単位数合計 As Integer
    Public 公費1_請求額 As Integer
    Public 公費1_本人負担額 As Integer
    Public 公費2_単位数合計 As Integer
    Public 公費2_請求額 As Integer
    Public 公費2_本人負担額 As Integer
    Public 公費3_単位数合計 As Integer
    Public 公費3_請求額 As Integer
    Public 公費3_本人負担額 As Integer
    Public 保険分出来高医療費単位数合計 As Integer
    Public 保険分出来高医療費請求額 As Integer
    Public 保険分出来高医療費利用者負担額 As Integer
    Public 公費1_保険分出来高医療費単位数合計 As Integer
    Public 公費1_保険分出来高医療費請求額 As Integer
    Public 公費1_保険分出来高医療費利用者負担額 As Integer
    Public 公費2_保険分出来高医療費単位数合計 As Integer
    Public 公費2_保険分出来高医療費請求額 As Integer
    Public 公費2_保険分出来高医療費利用者負担額 As Integer
    Public 公費3_保険分出来高医療費単位数合計 As Integer
    Public 公費3_保険分出来高医療費請求額 As Integer
    Public 公費3_保険分出来高医療費利用者負担額 As Integer
#End Region

#Region " 03:緊急時施設療養費レコード "

    ''' <summary>
    ''' Besides being shown, this is prepended to the sort key in CompareTo for identifiers 7155,
    ''' 7156, 7194 and 7195, so those rows order by this sequence first.
    ''' </summary>
    Public 緊急時施設療養情報レコード順次番号 As String
    Public 緊急時傷病名1 As String
    Public 緊急時傷病名2 As String
    Public 緊急時傷病名3 As String
    Public 緊急時治療開始年月日1 As String
    Public 緊急時治療開始年月日2 As String
    Public 緊急時治療開始年月日3 As String
    Public 往診日数 As String
    Public 往診医療機関名 As String
    Public 通院日数 As String
    Public 通院医療機関名 As String
    Public 緊急時治療管理単位数 As String
    Public 緊急時治療管理日数 As String
    Public 緊急時治療管理小計 As String
    Public リハビリテーション点数 As String '' 特定治療区分
    Public 処置点数 As String
    Public 手術点数 As String
    Public 麻酔点数 As String
    Public 放射線治療点数 As String
    Public 特定治療_合計 As String

    Public 摘用1 As String '' 0:--
    Public 摘用2 As String '' 1:訪問看護指示料
    Public 摘用3 As String '' 2:処置料
    Public 摘用4 As String '' 3:手術料
    Public 摘用5 As String '' 4:麻酔料
    Public 摘用6 As String '' 5:医学管理料
    Public 摘用7 As String '' 6:医科診療報酬
    Public 摘用8 As String '' 7:介護報酬
    Public 摘用9 As String '' 8:衣料
    Public 摘用10 As String '' 9:健康管理料
    Public 摘用11 As String '' 10:0
    Public 摘用12 As String
    Public 摘用13 As String
    Public 摘用14 As String
    Public 摘用15 As String
    Public 摘用16 As String
    Public 摘用17 As String
    Public 摘用18 As String
    Public 摘用19 As String
    Public 摘用20 As String '' 19:0
    ''' <summary>
    ''' Read from column 47, the column after the twenty remark columns 27–46.
    ''' </summary>
    Public 緊急時施設療養費合計点数 As String
#End Region

#Region " 13:所定疾患施設療養費 "

    ''' <summary>
    ''' These nine fields are filled only when a type 03/13 row has more than 48 columns.
    ''' </summary>
    Public 所定疾患施設療養費傷病名1 As String
    Public 所定疾患施設療養費傷病名2 As String
    Public 所定疾患施設療養費傷病名3 As String
    Public 所定疾患施設療養費開始年月日1 As String
    Public 所定疾患施設療養費開始年月日2 As String
    Public 所定疾患施設療養費開始年月日3 As String
    Public 所定疾患施設療養費単位数 As String
    Public 所定疾患施設療養費日数 As String
    Public 所定疾患施設療養費小計 As String
#End Region

#Region " 04:特別療養費レコード "
    ''' <summary>
    ''' A value of "99" makes ToString label the row as the final one instead of a detail line.
    ''' </summary>
    Public 特別療養費レコード順次番号 As String
    Public 特別療養費_傷病名 As String
    Public 特別療養費_識別番号 As String
#End Region

#Region " 11:特定入所者費 "
    ''' <summary>
    ''' As with the 04 sequence, "99" marks the final row in ToString.
    ''' </summary>
    Public 特定入所レコード順次番号 As String
    Public サービス内容 As String
    Public 費用単価 As String
    ''' <summary>
    ''' Kept as text, like most type 11 amounts; ToString converts it with CInt(Val()) only for
    ''' display.
    ''' </summary>
    Public 負担限度額 As String
    Public 日数 As String
    Public 公費1日数 As String
    Public 公費2日数 As String
    Public 公費3日数 As String
    Public 費用額 As String
    Public 保険分請求額 As String
    Public 公費1負担額_明細 As String
    Public 公費2負担額_明細 As String
    Public 公費3負担額_明細 As String
    Public 利用者負担額 As String
    Public 費用額合計 As String
    Public 保険分請求額合計 As String
    Public 利用者負担額合計 As String
    Public 公費1_負担額合計 As String
    Public 公費1_本人負担月額 As String
    Public 公費2_負担額合計 As String
    Public 公費2_本人負担月額 As String
    Public 公費3_負担額合計 As String
    Public 公費3_本人負担月額 As String
#End Region

#Region " 社会福祉法人軽減額レコード "

    ''' <summary>
    ''' Type 12 fields are stored as text exactly as read; only the service kind is resolved to a
    ''' name, into 軽減額_サービス名称.
    ''' </summary>
    Public 軽減率 As String
    Public 軽減額_サービス名称 As String
    Public 受領すべき利用者負担額の総額 As String
    Public 軽減額 As String
    Public 軽減後利用者負担額 As String
    Public 備考 As String

#End Region

#Region " レコード種別「１」要素の格納　──様式７  "
    ''' <summary>
    ''' These fields are shared by the two 様式七 parsers and partly by the 様式十一 parser, which reuses
    ''' birth date, sex and care-level codes.
    ''' </summary>
    Public 指定_基準該当等事業所区分コード As String
    Public 単位数単価 As String
    Public 公費負担者番号 As String
    Public 公費受給者番号 As String

    Public 被保険者生年月日 As String
    Public 性別コード As String
    Public 要介護状態区分コード As String

    Public 認定有効期間_開始 As String
    Public 認定有効期間_終了 As String
    Public 居宅S計画作成依頼届出年月日 As String
#End Region

#Region " レコード種別「２」・「３」要素の格納　──様式７ "
    ''' <summary>
    ''' Only the newer 様式七 parser sets this; its extra column shifts every later column by one
    ''' compared with the older layout.
    ''' </summary>
    Public _サービス計画費明細行番号 As String
    Public サービスコード As String
    Public 単位数合計 As String
    Public 請求金額 As String
    Public 担当介護支援専門員番号 As String
#End Region

#Region " 様式十一レコード "

    ''' <summary>
    ''' The 様式十一 parser fills this instead of _サービス提供年月, so service names are never looked up for
    ''' those rows.
    ''' </summary>
    Public _対象年月 As String

    Public 給付管理票情報作成区分コード As String
    Public 給付管理票作成年月日 As String

    Public 給付管理票種別区分コード As String
    ''' <summary>
    ''' CompareTo uses this as the leading sort key for identifier 8222.
    ''' </summary>
    Public _給付管理票明細行番号 As String
    Public 限度額適用期間_開始 As String
    Public 限度額適用期間_終了 As String

    Public 居宅_介護予防支給限度額 As String
    Public 保険者名 As String
    Public サービス事業所番号 As String
    Public サービス事業所名 As String
    Public 指定_基準該当_地域密着型サービス識別コード As String
    Public サービス種類名 As String
    Public 給付計画単位数_日数 As String
    Public 限度額管理期間における前月までの給付計画日数 As String
    Public 指定サービス分小計 As String
    Public 基準該当サービス分小計 As String
    Public 給付計画合計単位_日数 As String
    Public 委託先の居宅介護支援事業所番号 As String
    Public 委託先の担当介護支援専門員番号 As String
#End Region

#Region " ToString、CompareTo を定義 "

    ''' <summary>
    ''' Starts with the identifier and office number, then appends a section chosen by _レコード種別コード.
    ''' Types other than 01, 02, 03, 04, 10, 11 and 13 get no section. Integer fields are
    ''' zero-padded through Format, so 3 with "00" becomes "03".
    ''' </summary>
    Public Function ToString() As String

        Dim Str戻り値 As String = _交換情報識別番号 & " " & _事業所番号

        If "01" = _レコード種別コード Then
            ''-- リスト
            Str戻り値 = Str戻り値 & "【01:基本情報】"
            Str戻り値 = Str戻り値 & 提出年月 & " " & _被保険者氏名

            ' A blank date prints a fixed placeholder. Otherwise the text is read as YYYYMMDD:
            ' characters 1–4, 5–6 and 7–8 go to DateSerial, and fc.d日付関係.和暦YMD formats the result.
            If "" = 開始年月日 Then
                Str戻り値 = Str戻り値 & " 平成   年  月  日"
            Else
                Str戻り値 = Str戻り値 & " " & fc.d日付関係.和暦YMD(DateSerial(CInt(Val(Mid(開始年月日, 1, 4))), CInt(Val(Mid(開始年月日, 5, 2))), CInt(Val(Mid(開始年月日, 7, 2)))))
            End If

            If "" = 中止年月日 Then
                Str戻り値 = Str戻り値 & " 平成   年  月  日"
            Else
                Str戻り値 = Str戻り値 & " " & fc.d日付関係.和暦YMD(DateSerial(CInt(Val(Mid(中止年月日, 1, 4))), CInt(Val(Mid(中止年月日, 5, 2))), CInt(Val(Mid(中止年月日, 7, 2)))))
            End If

            ' Shows the insurance and first public-fund totals for the emergency, special-medical
            ' and food/residence claim amounts, padded to five or four places. The second and
            ' third public funds are not shown.
            Str戻り値 = Str戻り値 & "《保険 合計》 緊急:" & Format(合計情報_保険緊急時施設療養費請求額, "00000") & " 診療:" & Format(合計情報_保険特定診療費請求額, "0000") & " 食居:" & Format(合計情報_保険特定入所者介護サービス費等請求額, "0000") & _
                " 《公費1 合計》緊急:" & Format(合計情報_公費1緊急時施設療養費請求額, "00000") & " 診療:" & Format(合計情報_公費1特定診療費請求額, "0000") & " 食居:" & Format(合計情報_公費1特定入所者介護サービス費請求額, "0000")

        ElseIf "02" = _レコード種別コード Then
            Str戻り値 = Str戻り値 & "【02:明細情報】"
            ' Service kind and item codes are joined with no separator, matching how the parser
            ' built the lookup key for サービス名称.
            Str戻り値 = Str戻り値 & " " & サービス種類コード & サービス項目コード & " " & サービス名称 & " 回数:" & Format(日数_回数, "00") & " 単位数:" & Format(サービス単位数, "00000") & " 摘要:" & 摘要

        ElseIf "10" = _レコード種別コード Then
            Str戻り値 = Str戻り値 & "【10:集計情報】"
            Str戻り値 = Str戻り値 & " 保医単:" & Format(保険分出来高医療費単位数合計, "0000") & " 保医請:" & Format(保険分出来高医療費請求額, "0000") & " 保医利:" & Format(保険分出来高医療費利用者負担額, "0000") & _
                " 公医単:" & Format(公費1_保険分出来高医療費単位数合計, "0000") & " 公医請:" & Format(公費1_保険分出来高医療費請求額, "0000") & " 公医利:" & Format(公費1_保険分出来高医療費利用者負担額, "0000")

        ElseIf "03" = _レコード種別コード Or "13" = _レコード種別コード Then
            ' Types 03 and 13 share one parser and one display. IIf only chooses the label.
            Str戻り値 = Str戻り値 & IIf("03" = _レコード種別コード, "【03:緊急時治療管理】", "【13:所定疾患療養費】")
            ' The point fields are strings, so Val makes a blank or non-numeric value 0 before
            ' CInt and Format; a blank shows as "0000".
            Str戻り値 = Str戻り値 & " リハ:" & Format(CInt(Val(リハビリテーション点数)), "0000") & _
                " 処置:" & Format(CInt(Val(処置点数)), "0000") & _
                " 手術:" & Format(CInt(Val(手術点数)), "0000") & _
                " 麻酔:" & Format(CInt(Val(麻酔点数)), "0000") & _
                " 放射線:" & Format(CInt(Val(放射線治療点数)), "0000")

        ElseIf "04" = _レコード種別コード Then
            Str戻り値 = Str戻り値 & "【04:特別療養費】" & IIf("99" = 特別療養費レコード順次番号, "《最終》", "(明細)")
            ' The identification number is shown raw, followed by the name returned from
            ' c特別療養費_識別番号マスタ.f_Find病名 for it.
            Str戻り値 = Str戻り値 & 特別療養費_識別番号 & " " & c特別療養費_識別番号マスタ.f_Find病名(特別療養費_識別番号)
            Str戻り値 = Str戻り値 & " 単:" & Format(単位数, "000") & _
                " 回:" & Format(日数_回数, "00") & _
                " 単×回:" & Format(サービス単位数, "0000")
            ' Public-fund detail appears only when the public-fund-1 units are positive. The day
            ' count is printed as stored text, with the unit count as the multiplier.
            If 0 < 公費1対象サービス単位数 Then
                Str戻り値 = Str戻り値 & " 公1:" & 公費1日数 & "×" & 単位数 & "＝" & Format(公費1対象サービス単位数, "0000")
            Else
                Str戻り値 = Str戻り値 & " 公1:なし"
            End If
        ElseIf "11" = _レコード種別コード Then
            Str戻り値 = Str戻り値 & "【11:特定入所者費】" & IIf("99" = 特定入所レコード順次番号, "《最終》", "(明細)")
            Str戻り値 = Str戻り値 & サービス種類コード & サービス項目コード
            ' Mid from position 3 takes everything after the first two characters, so an item code
            ' of four characters ending in "11" gets the first marker. The five checks test the
            ' same substring, so at most one marker is added.
            If "11" = Mid(サービス項目コード, 3) Then
                Str戻り値 = Str戻り値 & " 食費●"
            End If
            If "21" = Mid(サービス項目コード, 3) Then
                Str戻り値 = Str戻り値 & " ユ個●"
            End If
            If "22" = Mid(サービス項目コード, 3) Then
                Str戻り値 = Str戻り値 & " 準個●"
            End If
            If "23" = Mid(サービス項目コード, 3) Then
                Str戻り値 = Str戻り値 & " 従個●"
            End If
            If "24" = Mid(サービス項目コード, 3) Then
                Str戻り値 = Str戻り値 & " 多床●"
            End If
            ' Every type 11 amount is stored as text and converted with CInt(Val()) only here, so
            ' blank values print as zeros.
            Str戻り値 = Str戻り値 & " 単:" & Format(CInt(Val(費用単価)), "0000") & _
                " " & Format(CInt(Val(日数)), "00") & "日" & _
                " 単×日:" & Format(CInt(Val(費用額)), "00000") & _
                " 限:" & Format(CInt(Val(負担限度額)), "0000") & _
                " 利負:" & Format(CInt(Val(利用者負担額)), "00000")

        End If

        ToString = Str戻り値

    End Function


    ''' <summary>
    ''' Any argument that is not a cRecord, including Nothing, raises ArgumentException. The key
    ''' layout is chosen from Me's identifier only, so both records are assumed to share a layout.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo

        If Not TypeOf o Is cRecord Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If

        Dim myObj As cRecord = CType(o, cRecord)

        Dim Str1 As String
        Dim Str2 As String

        ' The base key is either the kana reading or insurer number followed by insured number.
        ' The layout prefix below is placed in front of it, so the prefix dominates the order.
        If PropIni.Print請求_五十音ソート Then
            Str1 = Me._フリガナ
            Str2 = myObj._フリガナ
        Else
            Str1 = Me._証記載保険者番号 & Me._被保険者番号
            Str2 = myObj._証記載保険者番号 & myObj._被保険者番号
        End If

        Select Case Val(Me._交換情報識別番号)
            Case 8124
                ' For 8124 the key is service code plus base key; with service code S, insurer P
                ' and insured N this compares S & P & N. Records with the same service code
                ' therefore group together before ordering by person.
                Str1 = Me.サービスコード & Str1
                Str2 = myObj.サービスコード & Str2
            Case 8222
                Str1 = Me._給付管理票明細行番号 & Str1
                Str2 = myObj._給付管理票明細行番号 & Str2

            Case Else
                ' For all other identifiers the record type, service kind and item code lead the
                ' key, so rows group by type and service first. Unset fields concatenate as
                ' nothing.
                Str1 = _レコード種別コード & サービス種類コード & サービス項目コード & Str1
                Str2 = myObj._レコード種別コード & myObj.サービス種類コード & myObj.サービス項目コード & Str2
                If Val(Me._交換情報識別番号) = 7155 Or Val(Me._交換情報識別番号) = 7156 Or _
                    Val(Me._交換情報識別番号) = 7194 Or Val(Me._交換情報識別番号) = 7195 Then
                    ' For these four identifiers the emergency-care sequence number goes in front
                    ' of everything else in the key.
                    Str1 = Me.緊急時施設療養情報レコード順次番号 & Str1
                    Str2 = myObj.緊急時施設療養情報レコード順次番号 & Str2
                End If

        End Select

        ' StrComp is called up to three times on the same pair, and its sign is mapped to -1, 0 or
        ' 1.
        If StrComp(Str1, Str2) = 0 Then
            CompareTo = 0
        ElseIf StrComp(Str1, Str2) < 0 Then
            CompareTo = -1
        ElseIf StrComp(Str1, Str2) > 0 Then
            CompareTo = 1
        End If

    End Function

#End Region

    ''' <summary>
    ''' Expects the row already split into columns, with the exchange identifier at index 2. A
    ''' non-numeric identifier gives Val 0 and falls to selectRecordType, which ignores it. Rows
    ''' shorter than the chosen parser expects raise an index error.
    ''' </summary>
    Public Sub SetRecord(ByVal aStrcsvrecord() As String)
        Select Case Val(aStrcsvrecord(2))

            Case 7111 ''''' '様式一レコード
                Call Get様式一レコード(aStrcsvrecord)

            Case 8124, 8125 ''---- '様式七
                Call Get様式七_レコード(aStrcsvrecord) ''' 2012.04.01~

            Case 8122, 8123 ''---- '様式七 2012.04.01 改正削除
                Call Get様式七_旧_レコード(aStrcsvrecord) ''' 2006.04.01~2012.04.1

            Case 8222 ''''' '様式十一レコード
                Call Get様式十一レコード(aStrcsvrecord)

            Case Else
                ' Layouts not listed above are parsed only if selectRecordType recognizes them;
                ' otherwise every field stays unset.
                selectRecordType(aStrcsvrecord)
        End Select

        ' 事業所名称を求める。
        If _事業所番号 <> "" Then
            ' For 8124 and 8222 the office is looked up with code 43 and its individual name is
            ' used; every other layout uses code 0 and the plain name. Postal code, address and
            ' phone always come from the code 0 lookup, which is repeated for each field.
            Select Case Val(_交換情報識別番号)
                Case 8124, 8222
                    _事業所名称 = FC事業所情報データ.Get事業所情報FromNo(_事業所番号, 43).Get個別名称(43)
                Case Else
                    _事業所名称 = FC事業所情報データ.Get事業所情報FromNo(_事業所番号, 0).名称
            End Select
            事業所郵便番号 = FC事業所情報データ.Get事業所情報FromNo(_事業所番号, 0).住所_郵便番号
            事業所住所 = FC事業所情報データ.Get事業所情報FromNo(_事業所番号, 0).住所
            事業所連絡先 = FC事業所情報データ.Get事業所情報FromNo(_事業所番号, 0).電話番号
        End If

    End Sub

    ''' <summary>
    ''' Only identifiers accepted by Is様式2_3_4_5_6_8_9 are parsed here. Column index 3 then selects
    ''' the parser, and types outside the listed set, or rows with an unlisted identifier, leave the
    ''' record empty.
    ''' </summary>
    Private Sub selectRecordType(ByVal csvdata() As String)

        If Is様式2_3_4_5_6_8_9(csvdata(2)) Then '' 様式に指定がある場合

            Dim RecordType As String = csvdata(3) ''--- レコード種別

            Select Case RecordType
                Case "01"
                    Call Get基本情報レコード(csvdata)

                Case "02"
                    Call Get明細情報レコード(csvdata)

                Case "03", "13"
                    Call Get緊急時施設療養費_OR_所定疾患施設療養費レコード(csvdata)

                Case "04"
                    Call Get特別療養費レコード(csvdata)

                Case "10"
                    Call Get集計情報レコード(csvdata)

                Case "11"
                    Call Get特定入所者情報レコード(csvdata)

                Case "12"
                    Call Get社会福祉法人軽減額レコード(csvdata)

                Case Else
                    ''---- その他のレコードは取得しない

            End Select '' レコード種別

        End If  '''' 様式に指定がある場合

    End Sub


    ''' <summary>
    ''' Val turns the text into a number, so leading spaces or trailing non-digits do not stop a
    ''' match. Exactly these sixteen identifiers return True.
    ''' </summary>
    Private Function Is様式2_3_4_5_6_8_9(ByVal p1 As String) As Boolean
        Select Case Val(p1)
            Case 7131, 7132, 7143, 7144, 7155, 7156, 7171, 7172, _
                 7173, 7174, 7175, 7176, 7177, 7183, 7194, 7195
                Is様式2_3_4_5_6_8_9 = True
            Case Else
                Is様式2_3_4_5_6_8_9 = False
        End Select
    End Function

#Region " 利用者情報を取得するメソッド "

    ''' <summary>
    ''' Looks up the person by insured number, insurer number and a start/end period, then copies
    ''' name, kana, insurer name, split kana, key and main illness. Only the 01, 様式七 and 様式十一
    ''' parsers call it; other record types keep these fields unset.
    ''' </summary>
    Private Sub Get利用者情報(ByVal pHihoNo As String, pHokenNo As String, pStartDate As String, ByVal pEndDate As String)
        Dim 利用者情報 As New cFC利用者情報データ.c利用者情報

        利用者情報 = FC利用者情報データ.Get利用者情報(pHihoNo, pHokenNo, pStartDate, pEndDate)

        _被保険者氏名 = 利用者情報.利用者氏名
        _フリガナ = 利用者情報.利用者氏名_フリガナ
        _保険者名称 = 利用者情報.保険者名
        カナ_姓 = 利用者情報.利用者_姓_フリガナ
        カナ_名 = 利用者情報.利用者_名_フリガナ
        PK_Key = 利用者情報.PK_Key
        主傷病 = 利用者情報.主傷病

    End Sub

#End Region

    ''' <summary>
    ''' Needs _サービス提供年月 as YYYYMM. A value of 200904 or later builds the first day of that month and
    ''' uses the dated master lookup. Values from 200604 to 200903 use the older lookup. Anything
    ''' earlier, blank or non-numeric returns an empty string. The unit count and starred code from
    ''' the lookups are discarded.
    ''' </summary>
    Public Function Getサービス名称(ByVal pStrサービスコード As String) As String

        Dim Str名称 As String = ""
        Dim Int単位数 As Integer
        Dim StrサービスコードStar As String = ""

        If Val(_サービス提供年月) >= 200904 Then
            Dim Year As Integer = CInt(Val(Mid(_サービス提供年月, 1, 4)))
            Dim Month As Integer = CInt(Val(Mid(_サービス提供年月, 5, 2)))
            Dim aDate As New DateTime(Year, Month, 1)
            Call GetKaigoMasterNameAndTanniSu(aDate, pStrサービスコード, Str名称, Int単位数)
        ElseIf Val(_サービス提供年月) >= 200604 Then
            Call GetKaigoMasterNameAndTanniSu_V2(pStrサービスコード, Str名称, Int単位数, StrサービスコードStar)
        End If

        Return Str名称

    End Function

    ''' <summary>
    ''' The 7111 layout has no record type column, so _レコード種別コード stays unset. Columns 2–19 are
    ''' copied as text with no user lookup.
    ''' </summary>
    Private Sub Get様式一レコード(ByVal csvdata() As String)

        _交換情報識別番号 = csvdata(2)
        _サービス提供年月 = csvdata(3)
        _事業所番号 = csvdata(4)
        保険_公費等区分コード = csvdata(5)
        法別番号 = csvdata(6)
        請求情報区分コード = csvdata(7)
        サービス費用件数 = csvdata(8)
        サービス費用単位数 = csvdata(9)
        サービス費用費用合計 = csvdata(10)
        サービス費用保険請求額 = csvdata(11)
        サービス費用公費請求額 = csvdata(12)
        サービス費用利用者負担 = csvdata(13)
        特定入所者介護サービス費等件数 = csvdata(14)
        特定入所者介護サービス費等延べ日数 = csvdata(15)
        特定入所者介護サービス費等費用合計 = csvdata(16)
        特定入所者介護サービス費等利用者負担 = csvdata(17)
        特定入所者介護サービス費等公費請求額 = csvdata(18)
        特定入所者介護サービス費等保険請求額 = csvdata(19)

    End Sub

    ''' <summary>
    ''' Reads columns 2–57, so the row needs at least 58 columns. The user lookup runs once the
    ''' certification period is known, and the plan office name is resolved before the remaining
    ''' columns are read.
    ''' </summary>
    Private Sub Get基本情報レコード(ByVal csvdata() As String)

        _交換情報識別番号 = csvdata(2)
        _レコード種別コード = csvdata(3)
        _サービス提供年月 = csvdata(4)
        _事業所番号 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        _被保険者番号 = csvdata(7)
        公費1_負担者番号 = csvdata(8)
        公費1_受給者番号 = csvdata(9)
        公費2_負担者番号 = csvdata(10)
        公費2_受給者番号 = csvdata(11)
        公費3_負担者番号 = csvdata(12)
        公費3_受給者番号 = csvdata(13)

        被保_生年月日 = csvdata(14)
        被保_性別コード = csvdata(15)
        被保_要介護状態区分コード = csvdata(16)
        被保_旧措置入所者特例レコード = csvdata(17)
        被保_認定有効期間開始年月日 = csvdata(18)
        被保_認定有効期間終了年月日 = csvdata(19)

        居宅S計画作成区分コード = csvdata(20)
        居宅S計画事業所番号 = csvdata(21)

        Get利用者情報(_被保険者番号, _証記載保険者番号, 被保_認定有効期間開始年月日, 被保_認定有効期間終了年月日)
        Dim nPersonal As Integer
        ' A plan-creation code of 1 selects 43 and 3 selects 46. Any other value leaves nPersonal
        ' at its default of 0 for the office lookup.
        Select Case Val(居宅S計画作成区分コード)
            Case 1 : nPersonal = 43
            Case 3 : nPersonal = 46
        End Select
        居宅S計画事業所名称 = FC事業所情報データ.Get事業所情報FromNo(居宅S計画事業所番号, nPersonal).Get個別名称(nPersonal)

        開始年月日 = csvdata(22)
        中止年月日 = csvdata(23)
        中止理由コード = csvdata(24)

        入所_院_年月日 = csvdata(25)
        退所_院_年月日 = csvdata(26)
        入所_院_実日数 = csvdata(27)
        外泊日数 = csvdata(28)
        退所_院_後の状態コード = csvdata(29)

        保険給付率 = CInt(Val(csvdata(30)))
        公費1給付率 = CInt(Val(csvdata(31)))
        公費2給付率 = CInt(Val(csvdata(32)))
        公費3給付率 = CInt(Val(csvdata(33)))

        合計情報_保険サービス単位数 = csvdata(34)
        合計情報_保険請求額 = csvdata(35)
        合計情報_保険利用者負担額 = csvdata(36)
        合計情報_保険緊急時施設療養費請求額 = csvdata(37)
        合計情報_保険特定診療費請求額 = csvdata(38)
        合計情報_保険特定入所者介護サービス費等請求額 = csvdata(39)
        合計情報_公費1サービス単位数 = csvdata(40)
        合計情報_公費1請求額 = csvdata(41)
        合計情報_公費1本人負担額 = csvdata(42)
        合計情報_公費1緊急時施設療養費請求額 = csvdata(43)
        合計情報_公費1特定診療費請求額 = csvdata(44)
        合計情報_公費1特定入所者介護サービス費請求額 = csvdata(45)
        合計情報_公費2サービス単位数 = csvdata(46)
        合計情報_公費2請求額 = csvdata(47)
        合計情報_公費2本人負担額 = csvdata(48)
        合計情報_公費2緊急時施設療養費請求額 = csvdata(49)
        合計情報_公費2特定診療費請求額 = csvdata(50)
        合計情報_公費2特定入所者介護サービス費請求額 = csvdata(51)
        合計情報_公費3サービス単位数 = csvdata(52)
        合計情報_公費3請求額 = csvdata(53)
        合計情報_公費3本人負担額 = csvdata(54)
        合計情報_公費3緊急時施設療養費請求額 = csvdata(55)
        合計情報_公費3特定診療費請求額 = csvdata(56)
        合計情報_公費3特定入所者介護サービス費請求額 = csvdata(57)

    End Sub

    ''' <summary>
    ''' サービス名称 is resolved from kind code plus item code, using the provision month assigned just
    ''' above.
    ''' </summary>
    Private Sub Get明細情報レコード(ByVal csvdata() As String)
        _交換情報識別番号 = csvdata(2)
        _レコード種別コード = csvdata(3)
        _サービス提供年月 = csvdata(4)
        _事業所番号 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        _被保険者番号 = csvdata(7)

        サービス種類コード = csvdata(8)
        サービス項目コード = csvdata(9)
        サービス名称 = Getサービス名称(サービス種類コード & サービス項目コード)

        単位数 = CInt(Val(csvdata(10)))
        日数_回数 = CInt(Val(csvdata(11)))
        公費1対象日数_回数 = CInt(Val(csvdata(12)))
        公費2対象日数_回数 = CInt(Val(csvdata(13)))
        公費3対象日数_回数 = CInt(Val(csvdata(14)))

        サービス単位数 = CInt(Val(csvdata(15)))
        公費1対象サービス単位数 = CInt(Val(csvdata(16)))
        公費2対象サービス単位数 = CInt(Val(csvdata(17)))
        公費3対象サービス単位数 = CInt(Val(csvdata(18)))
        摘要 = csvdata(19)

        ' Every column after index 19 is rejoined with commas, so a remark that was split at its
        ' commas is restored as one string. For example, columns 19 "A" and 20 "B" give "A,B".
        If csvdata.Length > 20 Then
            For i As Integer = 20 To csvdata.Length - 1
                摘要 = 摘要 & "," & csvdata(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Types 03 and 13 share this column layout. Columns 8–26 hold diagnoses, dates, visits and
    ''' treatment points, 27–46 hold the twenty remark fields, and 47 holds the total.
    ''' </summary>
    Private Sub Get緊急時施設療養費_OR_所定疾患施設療養費レコード(ByVal csvdata() As String)

        _交換情報識別番号 = csvdata(2)
        _レコード種別コード = csvdata(3)
        _サービス提供年月 = csvdata(4)
        _事業所番号 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        _被保険者番号 = csvdata(7)

        緊急時施設療養情報レコード順次番号 = csvdata(8)
        緊急時傷病名1 = csvdata(9)
        緊急時傷病名2 = csvdata(10)
        緊急時傷病名3 = csvdata(11)
        緊急時治療開始年月日1 = csvdata(12)
        緊急時治療開始年月日2 = csvdata(13)
        緊急時治療開始年月日3 = csvdata(14)
        往診日数 = csvdata(15)
        往診医療機関名 = csvdata(16)
        通院日数 = csvdata(17)
        通院医療機関名 = csvdata(18)
        緊急時治療管理単位数 = csvdata(19)
        緊急時治療管理日数 = csvdata(20)
        緊急時治療管理小計 = csvdata(21)
        リハビリテーション点数 = csvdata(22)
        処置点数 = csvdata(23)
        手術点数 = csvdata(24)
        麻酔点数 = csvdata(25)
        放射線治療点数 = csvdata(26)
        特定治療_合計 = csvdata(47)
        摘用1 = csvdata(27)
        摘用2 = csvdata(28)
        摘用3 = csvdata(29)
        摘用4 = csvdata(30)
        摘用5 = csvdata(31)
        摘用6 = csvdata(32)
        摘用7 = csvdata(33)
        摘用8 = csvdata(34)
        摘用9 = csvdata(35)
        摘用10 = csvdata(36)
        摘用11 = csvdata(37)
        摘用12 = csvdata(38)
        摘用13 = csvdata(39)
        摘用14 = csvdata(40)
        摘用15 = csvdata(41)
        摘用16 = csvdata(42)
        摘用17 = csvdata(43)
        摘用18 = csvdata(44)
        摘用19 = csvdata(45)
        摘用20 = csvdata(46)
        緊急時施設療養費合計点数 = csvdata(47)

        ' Rows with more than 48 columns also carry the nine 所定疾患 fields. Shorter rows leave them
        ' unset.
        If csvdata.Length > 48 Then
            所定疾患施設療養費傷病名1 = csvdata(48)
            所定疾患施設療養費傷病名2 = csvdata(49)
            所定疾患施設療養費傷病名3 = csvdata(50)
            所定疾患施設療養費開始年月日1 = csvdata(51)
            所定疾患施設療養費開始年月日2 = csvdata(52)
            所定疾患施設療養費開始年月日3 = csvdata(53)
            所定疾患施設療養費単位数 = csvdata(54)
            所定疾患施設療養費日数 = csvdata(55)
            所定疾患施設療養費小計 = csvdata(56)
        End If

    End Sub

    ''' <summary>
    ''' Reads columns 8–24. Public-fund day counts stay as text while unit counts become Integers,
    ''' which is why ToString prints 公費1日数 unconverted.
    ''' </summary>
    Private Sub Get特別療養費レコード(ByVal csvdata() As String)

        _交換情報識別番号 = csvdata(2)
        _レコード種別コード = csvdata(3)
        _サービス提供年月 = csvdata(4)
        _事業所番号 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        _被保険者番号 = csvdata(7)

        特別療養費レコード順次番号 = csvdata(8)
        特別療養費_傷病名 = csvdata(9)
        特別療養費_識別番号 = csvdata(10)
        単位数 = CInt(Val(csvdata(11)))
        日数_回数 = CInt(Val(csvdata(12)))
        サービス単位数 = CInt(Val(csvdata(13)))
        保険_単位数合計 = CInt(Val(csvdata(14)))
        公費1日数 = csvdata(15)
        公費1対象サービス単位数 = CInt(Val(csvdata(16)))
        公費1_単位数合計 = CInt(Val(csvdata(17)))
        公費2日数 = csvdata(18)
        公費2対象サービス単位数 = CInt(Val(csvdata(19)))
        公費2_単位数合計 = CInt(Val(csvdata(20)))
        公費3日数 = csvdata(21)
        公費3対象サービス単位数 = CInt(Val(csvdata(22)))
        公費3_単位数合計 = CInt(Val(csvdata(23)))

        摘要 = csvdata(24)

    End Sub

    ''' <summary>
    ''' The service name is resolved from the kind code as an integer through mComSub.Get_サービス種類名称.
    ''' All amounts in columns 9–39 become Integers, with blanks as 0.
    ''' </summary>
    Private Sub Get集計情報レコード(ByVal csvdata() As String)

        _交換情報識別番号 = csvdata(2)
        _レコード種別コード = csvdata(3)
        _サービス提供年月 = csvdata(4)
        _事業所番号 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        _被保険者番号 = csvdata(7)

        サービス種類コード = csvdata(8)
        サービス名称 = mComSub.Get_サービス種類名称(CInt(Val(csvdata(8))))
        サービス実日数 = CInt(Val(csvdata(9)))
        計画単位数_OR_外部利用型給付上限単位数 = CInt(Val(csvdata(10)))
        限度額管理対象単位数_OR_外部利用型上限管理対象単位数 = CInt(Val(csvdata(11)))
        限度額管理対象外単位数_OR_外部利用型外単位数 = CInt(Val(csvdata(12)))

        給付単位 = CInt(Val(csvdata(15)))

        短期入所計画日数 = CInt(Val(csvdata(13)))
        短期入所実日数 = CInt(Val(csvdata(14)))
        保険_単位数合計 = CInt(Val(csvdata(15)))
        保険_単位数単価 = CInt(Val(csvdata(16)))
        保険_請求額 = CInt(Val(csvdata(17)))
        保険_利用者負担額 = CInt(Val(csvdata(18)))
        公費1_単位数合計 = CInt(Val(csvdata(19)))
        公費1_請求額 = CInt(Val(csvdata(20)))
        公費1_本人負担額 = CInt(Val(csvdata(21)))
        公費2_単位数合計 = CInt(Val(csvdata(22)))
        公費2_請求額 = CInt(Val(csvdata(23)))
        公費2_本人負担額 = CInt(Val(csvdata(24)))
        公費3_単位数合計 = CInt(Val(csvdata(25)))
        公費3_請求額 = CInt(Val(csvdata(26)))
        公費3_本人負担額 = CInt(Val(csvdata(27)))
        保険分出来高医療費単位数合計 = CInt(Val(csvdata(28)))
        保険分出来高医療費請求額 = CInt(Val(csvdata(29)))
        保険分出来高医療費利用者負担額 = CInt(Val(csvdata(30)))
        公費1_保険分出来高医療費単位数合計 = CInt(Val(csvdata(31)))
        公費1_保険分出来高医療費請求額 = CInt(Val(csvdata(32)))
        公費1_保険分出来高医療費利用者負担額 = CInt(Val(csvdata(33)))
        公費2_保険分出来高医療費単位数合計 = CInt(Val(csvdata(34)))
        公費2_保険分出来高医療費請求額 = CInt(Val(csvdata(35)))
        公費2_保険分出来高医療費利用者負担額 = CInt(Val(csvdata(36)))
        公費3_保険分出来高医療費単位数合計 = CInt(Val(csvdata(37)))
        公費3_保険分出来高医療費請求額 = CInt(Val(csvdata(38)))
        公費3_保険分出来高医療費利用者負担額 = CInt(Val(csvdata(39)))

    End Sub


    ''' <summary>
    ''' Reads columns 8–34. Most amounts stay as text, but the three public-fund claim amounts are
    ''' converted into the same Integer fields the type 10 parser uses.
    ''' </summary>
    Private Sub Get特定入所者情報レコード(ByVal csvdata() As String)
        _交換情報識別番号 = csvdata(2)
        _レコード種別コード = csvdata(3)
        _サービス提供年月 = csvdata(4)
        _事業所番号 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        _被保険者番号 = csvdata(7)
        特定入所レコード順次番号 = csvdata(8)

        サービス種類コード = csvdata(9)
        サービス項目コード = csvdata(10)
        サービス名称 = Getサービス名称(サービス種類コード & サービス項目コード)
        費用単価 = csvdata(11)
        負担限度額 = csvdata(12)
        日数 = csvdata(13)
        公費1日数 = csvdata(14)
        公費2日数 = csvdata(15)
        公費3日数 = csvdata(16)
        費用額 = csvdata(17)
        保険分請求額 = csvdata(18)
        公費1負担額_明細 = csvdata(19)
        公費2負担額_明細 = csvdata(20)
        公費3負担額_明細 = csvdata(21)
        利用者負担額 = csvdata(22)
        費用額合計 = csvdata(23)
        保険分請求額合計 = csvdata(24)
        利用者負担額合計 = csvdata(25)
        公費1_負担額合計 = csvdata(26)
        公費1_請求額 = CInt(Val(csvdata(27)))
        公費1_本人負担月額 = csvdata(28)
        公費2_負担額合計 = csvdata(29)
        公費2_請求額 = CInt(Val(csvdata(30)))
        公費2_本人負担月額 = csvdata(31)
        公費3_負担額合計 = csvdata(32)
        公費3_請求額 = CInt(Val(csvdata(33)))
        公費3_本人負担月額 = csvdata(34)

    End Sub

    ''' <summary>
    ''' Reads columns 8–13. The kind name goes into 軽減額_サービス名称, so サービス名称 stays unset for this type.
    ''' </summary>
    Private Sub Get社会福祉法人軽減額レコード(ByVal csvdata() As String)
        _交換情報識別番号 = csvdata(2)
        _レコード種別コード = csvdata(3)
        _サービス提供年月 = csvdata(4)
        _事業所番号 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        _被保険者番号 = csvdata(7)
        軽減率 = csvdata(8)

        サービス種類コード = csvdata(9)
        軽減額_サービス名称 = mComSub.Get_サービス種類名称(CInt(Val(サービス種類コード)))

        受領すべき利用者負担額の総額 = csvdata(10)
        軽減額 = csvdata(11)
        軽減後利用者負担額 = csvdata(12)
        備考 = csvdata(13)

    End Sub


    ''' <summary>
    ''' In this layout the office number comes before the provision month (columns 3 and 5). The
    ''' user lookup runs after the certification period at columns 14–15 is read.
    ''' </summary>
    Private Sub Get様式七_レコード(ByVal csvdata() As String)
        ''' 2012.04.01 改正
        _交換情報識別番号 = csvdata(2)
        _事業所番号 = csvdata(3)
        指定_基準該当等事業所区分コード = csvdata(4)
        _サービス提供年月 = csvdata(5)
        _証記載保険者番号 = csvdata(6)

        単位数単価 = csvdata(7)
        _被保険者番号 = csvdata(8)
        公費負担者番号 = csvdata(9)
        公費受給者番号 = csvdata(10)
        被保険者生年月日 = csvdata(11)

        ''' 性別
        ''' 1:男
        ''' 2:女
        性別コード = csvdata(12)
        要介護状態区分コード = csvdata(13)
        認定有効期間_開始 = csvdata(14)
        認定有効期間_終了 = csvdata(15)
        Get利用者情報(_被保険者番号, _証記載保険者番号, 認定有効期間_開始, 認定有効期間_終了)

        ''' 2012.04.01 居宅サービス計画作成依頼届出年月日 追加
        居宅S計画作成依頼届出年月日 = csvdata(16)

        ' This line-number column exists only in this layout, which is why service code, units and
        ' remarks sit one column later than in the older parser.
        _サービス計画費明細行番号 = csvdata(17)
        サービスコード = csvdata(18)
        サービス名称 = Getサービス名称(サービスコード)
        単位数 = CInt(Val(csvdata(19)))
        日数_回数 = CInt(Val(csvdata(20)))
        サービス単位数 = CInt(Val(csvdata(21)))
        単位数合計 = csvdata(22)
        請求金額 = csvdata(23)
        担当介護支援専門員番号 = csvdata(24)
        摘要 = csvdata(25)

    End Sub

    ''' <summary>
    ''' The older layout has no line-number, count or total-units columns and does no service-name
    ''' lookup. Columns 17–21 map directly to code, units, amount, care manager and remark.
    ''' </summary>
    Private Sub Get様式七_旧_レコード(ByVal csvdata() As String)

        ''' 2012.04.01 以降、使用されていない旧様式七
        _交換情報識別番号 = csvdata(2)
        _事業所番号 = csvdata(3)
        指定_基準該当等事業所区分コード = csvdata(4)
        _サービス提供年月 = csvdata(5)
        _証記載保険者番号 = csvdata(6)
        単位数単価 = csvdata(7)
        _被保険者番号 = csvdata(8)
        公費負担者番号 = csvdata(9)
        公費受給者番号 = csvdata(10)
        被保険者生年月日 = csvdata(11)
        ''' 性別
        ''' 1：男
        ''' 2：女
        性別コード = csvdata(12)
        要介護状態区分コード = csvdata(13)
        認定有効期間_開始 = csvdata(14)
        認定有効期間_終了 = csvdata(15)
        Get利用者情報(_被保険者番号, _証記載保険者番号, 認定有効期間_開始, 認定有効期間_終了)
        居宅S計画作成依頼届出年月日 = csvdata(16)
        サービスコード = csvdata(17)
        単位数 = CInt(Val(csvdata(18)))
        請求金額 = csvdata(19)
        担当介護支援専門員番号 = csvdata(20)
        摘要 = csvdata(21)

    End Sub

    ''' <summary>
    ''' The target month goes to _対象年月, not _サービス提供年月. The user lookup uses the limit-application
    ''' period at columns 14–15, not a certification period.
    ''' </summary>
    Private Sub Get様式十一レコード(ByVal csvdata() As String)

        _交換情報識別番号 = csvdata(2)
        _対象年月 = csvdata(3)
        _証記載保険者番号 = csvdata(4)
        _事業所番号 = csvdata(5)
        給付管理票情報作成区分コード = csvdata(6)
        給付管理票作成年月日 = csvdata(7)
        給付管理票種別区分コード = csvdata(8)
        _給付管理票明細行番号 = csvdata(9)
        _被保険者番号 = csvdata(10)
        被保険者生年月日 = csvdata(11)
        性別コード = csvdata(12)
        要介護状態区分コード = csvdata(13)
        限度額適用期間_開始 = csvdata(14)
        限度額適用期間_終了 = csvdata(15)
        居宅_介護予防支給限度額 = csvdata(16)
        居宅S計画作成区分コード = csvdata(17)
        Get利用者情報(_被保険者番号, _証記載保険者番号, 限度額適用期間_開始, 限度額適用期間_終了)

        サービス事業所番号 = csvdata(18)
        指定_基準該当_地域密着型サービス識別コード = csvdata(19)
        サービス種類コード = csvdata(20)
        ' The kind name is looked up only when column 20 is non-blank. The office lookup below
        ' still runs with CInt(Val()) of the kind code, which is 0 when blank.
        If "" <> csvdata(20) Then
            サービス種類名 = mComSub.Get_サービス種類名称(CInt(Val(csvdata(20))))
        End If
        サービス事業所名 = FC事業所情報データ.Get事業所情報FromNo(サービス事業所番号, CInt(Val(サービス種類コード))).Get個別名称(CInt(Val(サービス種類コード)))
        給付計画単位数_日数 = csvdata(21)
        限度額管理期間における前月までの給付計画日数 = csvdata(22)
        指定サービス分小計 = csvdata(23)
        基準該当サービス分小計 = csvdata(24)
        給付計画合計単位_日数 = csvdata(25)
        担当介護支援専門員番号 = csvdata(26)
        委託先の居宅介護支援事業所番号 = csvdata(27)
        委託先の担当介護支援専門員番号 = csvdata(28)
    End Sub

End Class
