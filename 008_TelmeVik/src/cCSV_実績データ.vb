' Builds a CSV export of service record (実績) rows, and the class is both the exporter and the row
' type: each instance holds the values of one output line. Exec実績データCSV_出力 reads its filter and
' sort conditions only from the shared DlgCsv* fields, so they must be set before it is called. It
' queries the monthly care record table and, when medical home nursing applies, the medical record
' table. It filters each row against the user's insurance data, fills 実績CSVデータ_リスト, and sorts the
' list with CSV_実績データ_ソート. CSVデータ_書出し then writes a header from GetCSVHeader and one line per row
' from GetCSVBody. The two Shared dialog methods fill or reset the dialog's controls from the
' saved PropIni settings.
Option Strict Off
Option Explicit On

''' <summary>
''' Instances are output rows, while the Shared members hold the dialog conditions, so one set of
''' conditions serves the whole process and every instance.
''' </summary>
Public Class cCSV_実績データ
    ''' <summary>
    ''' SQL条件文文字列テキスト：通常は、変数「CsvJokenList」をセットして使用されます
    ''' </summary>
    Public Shared CsvJokenList As String
    ''' <summary>
    ''' SQL条件文文字列テキスト：通常は、変数「CsvJokenList」をセットして使用されます
    ''' </summary>
    Public Shared CsvJokenListSort As String

    ''' <summary>
    ''' Service type filter value. "0" means no type is chosen, and every row with a non-null 更新キー
    ''' is then taken. "3" selects medical home nursing, matching the combo value added for it in
    ''' 検索条件の最新の値設定.
    ''' </summary>
    Public Shared DlgCsvService As String
    ''' <summary>
    ''' 0 drops rows whose insurance is 予防 (IsYobo), 1 drops rows whose insurance is not, and any
    ''' other value keeps both. Only the care-record loop checks it; the medical pass ignores it.
    ''' </summary>
    Public Shared DlgCsvKyotakuType As Integer
    ''' <summary>
    ''' When True a period condition is added. DlgCsvSiteiNengetu then picks month mode
    ''' (DlgCsvNengetu plus DlgCsvKikanSu); otherwise the day range DlgCsvKaisiBi to DlgCsvSyuryoBi
    ''' is used.
    ''' </summary>
    Public Shared DlgCsvSiteiKikan As Boolean
    Public Shared DlgCsvSiteiNengetu As Boolean
    Public Shared DlgCsvSiteiKijitu As Boolean
    ''' <summary>
    ''' Only the date part of the end day matters, because Exec widens it to 23:59:59; the start day
    ''' is used as given.
    ''' </summary>
    Public Shared DlgCsvKaisiBi As Date
    Public Shared DlgCsvSyuryoBi As Date
    Public Shared DlgCsvNengetu As Date
    Public Shared DlgCsvKikanSu As Integer
    ''' <summary>
    ''' Each Sitei flag switches on its filter, but the filter still lets every row through when its
    ''' paired value is the placeholder "なし" (an empty string for insurer, user and office).
    ''' </summary>
    Public Shared DlgCsvSiteiYuko As Boolean
    Public Shared DlgCsvYuko As String
    Public Shared DlgCsvSiteiYokaigodo As Boolean
    Public Shared DlgCsvYokaigodo As String
    Public Shared DlgCsvSiteiHokensya As Boolean
    Public Shared DlgCsvHokensya As String
    ''' <summary>
    ''' Holds the user's key (PK_Key from the dialog combo), compared directly with FK_利用者 in the
    ''' SQL.
    ''' </summary>
    Public Shared DlgCsvSiteiRiyosya As Boolean
    Public Shared DlgCsvRiyosya As String
    Public Shared DlgCsvSiteiSeibetu As Boolean
    Public Shared DlgCsvSeibetu As String
    ''' <summary>
    ''' Holds an office key compared with FK_サービス事業所, unless Is自社の実績のみ出力する replaces it with the
    ''' own-office conditions.
    ''' </summary>
    Public Shared DlgCsvSiteiJigyosyo As Boolean
    Public Shared DlgCsvJigyosyo As String
    ''' <summary>
    ''' Sort keys are the display strings listed in strSokei, for example "フリガナ". ソート請負Sub matches
    ''' them literally, and the comparer applies key 1, then 2, then 3.
    ''' </summary>
    Public Shared DlgCsvSort1 As String
    Public Shared DlgCsvSort1Order As en.ソート順
    Public Shared DlgCsvSort2 As String
    Public Shared DlgCsvSort2Order As en.ソート順
    Public Shared DlgCsvSort3 As String
    Public Shared DlgCsvSort3Order As en.ソート順

    ''' <summary>
    ''' 実績CSVデータの対象データリスト
    ''' </summary>
    Public 実績CSVデータ_リスト As List(Of cCSV_実績データ)

    ''' <summary>
    ''' 検索結果:自社の実績のみ出力するフラグ
    ''' </summary>
    Public Shared Is自社の実績のみ出力する As Boolean

    ''' <summary>
    ''' 関連情報：所属利用者_PKキー
    ''' </summary>
    Private FK_利用者 As String

    ''' <summary>
    ''' Stored with the time so GetCSVBody can split date and time and detect whole-day rows.
    ''' </summary>
    Private サービス開始日時 As DateTime
    Private サービス終了日時 As DateTime

    '<<サービス単位情報>>
    Private 対象_サービス種類 As String
    ''' <summary>
    ''' Copied from the monthly record after the optional service-code recalculation; GetCSVBody
    ''' prefixes it with the service type number.
    ''' </summary>
    Private 対象_サービスコード As String
    ''' <summary>
    ''' For medical rows this is the own office registered for type 13, not an office column of the
    ''' row.
    ''' </summary>
    Private 対象_FK_サービス事業者 As String

    Private 事業所番号 As String
    Private 名称 As String
    '<<福祉用具の場合の情報>>
    Private 対象_17_商品コード As String
    Private 対象_17_貸与品の種類 As String
    Private 対象_17_貸与品の価格 As Integer
    Private 対象_17_商品名 As String
    Private 対象_17_運搬費 As Integer


    '<<利用者情報>>
    Private 氏名 As String
    Private フリガナ As String
    Private 生年月日 As Date
    Private 年齢 As Integer
    Private 性別 As String
    Private 郵便番号 As String
    Private 住所 As String
    Private TEL As String
    '<<保険情報>>
    Private 保険者番号 As String
    Private 被保険者番号 As String
    Private 要介護度 As String
    '<<小規模多機能サービス種別情報>>
    Private 小規模多機能_サービス種別 As en.小規模多機能サービス種別
    '<<保険外サービス情報>>
    Private 保険外サービス_名称 As String
    ''' <summary>
    ''' 回数 and 金額 are set only for rows flagged as 保険外 schedules; other rows print 0.
    ''' </summary>
    Private 保険外サービス_回数 As Integer
    Private 保険外サービス_金額 As Integer

    '<<医療訪問看護サービス種別情報>>
    Private 医療訪問看護_療養費区分 As String
    Private 医療訪問看護_保険種類 As String
    Private 医療訪問看護_保険者番号 As String
    Private 医療訪問看護_記号_番号 As String
    '医療関係_公費情報
    Private 医療訪問看護_公費制度名称1 As String
    ''' <summary>
    ''' Slots 1 to 3 take the first three entries of the public-expense list in order; slots past
    ''' the list's count stay Nothing.
    ''' </summary>
    Private 医療訪問看護_公費負担者番号1 As String
    Private 医療訪問看護_公費受給者番号1 As String
    Private 医療訪問看護_公費制度名称2 As String
    Private 医療訪問看護_公費負担者番号2 As String
    Private 医療訪問看護_公費受給者番号2 As String
    Private 医療訪問看護_公費制度名称3 As String
    Private 医療訪問看護_公費負担者番号3 As String
    Private 医療訪問看護_公費受給者番号3 As String

    '========================================================

    ''' <summary>
    ''' 実績データＣＳＶファイル書き出し
    ''' </summary>
    ''' <param name="formx">印刷中フォーム：フォーム上に中止ボタンがあり、
    ''' 中止が押下されたことを検出する必要がない場合は
    ''' Nothing をセットします</param>
    ''' <param name="lblMsg">処理状況を示すメッセージを出力するラベル：通常明示的にNothingを渡します
    ''' （印刷中フォームを渡す場合は、そこに自動的に出力されるので、省略可）。</param>
    ''' <param name="pBar">プログレスバー：通常明示的にNothingを渡します
    ''' （印刷中フォームを渡す場合は、そこに自動的に出力されるので、省略可）。</param>
    ''' <remarks></remarks>
    Public Sub Exec実績データCSV_出力(formx As d印刷中,
                            lblMsg As Label, pBar As ProgressBar)

        ' One cursor runs both count queries and the main loop. LoadData_Ado reads its current
        ' row, and SelectSQL receives it for the medical pass.
        Dim adoSEQ As cAdo = fc.AdoObj_Seq

        '読込データリストクリア
        Me.実績CSVデータ_リスト = New List(Of cCSV_実績データ)

        '処理実績データSQLstrを作成 
        Dim SqlText As String = ""

        Dim SqlStr As String

        Dim IsMedical As Boolean = False

        ' SqlStr always starts with one condition, either the service type match or the non-null
        ' 更新キー test, so every later clause can begin with "And".
        SqlStr = ""
        If "0" <> DlgCsvService Then
            Dim int対象_小規模多機能_サービス種類 As Integer
            '161026 サービス種類追加対応
            int対象_小規模多機能_サービス種類 = c請求_基本.Get居宅To予防_サービス種類(fc.ToInt(DlgCsvService, False))
            ' Matches the first two characters of the stored type against both the chosen value
            ' and the number from Get居宅To予防_サービス種類, so one choice pulls in rows of both type
            ' codes.
            SqlStr = String.Format("{0} (SubString([対象_サービス種類], 1, 2) = '{1}' Or SubString([対象_サービス種類], 1, 2) = '{2}')",
                                   SqlStr,
                                   Mid$(DlgCsvService, 1, 2),
                                   CStr(int対象_小規模多機能_サービス種類))
            '161026 サービス種類追加対応
            If 3 = fc.ToInt(DlgCsvService, False) Then
                ' Type 3 is the dialog's 医療訪問看護 entry; it turns on the second pass over the
                ' medical table.
                IsMedical = True
            End If
        Else
            SqlStr = String.Format("{0} [更新キー] Is Not Null", SqlStr)
            ' With no type chosen, the medical pass runs only when the licence covers medical home
            ' nursing.
            If m認証.Is医療訪問看護 Then
                IsMedical = True
            End If
        End If
        If DlgCsvSiteiKikan Then
            Dim dtStart As New DateTime
            Dim dtEnd As New DateTime
            ' Month mode starts on the first day of DlgCsvNengetu's month. DateSerial with day 0
            ' gives the last day of the month before dtEnd's month, so if dtEnd lands in month 5
            ' the range ends at 23:59:59 on the last day of month 4. With Option Strict Off, the
            ' joined string is turned back into a date implicitly.
            If DlgCsvSiteiNengetu Then
                dtStart = fc.d日付関係.月初(DlgCsvNengetu)
                dtEnd = fc.d日付関係.翌月または前月(dtStart, DlgCsvKikanSu)
                dtEnd = DateSerial(fc.d日付関係.西暦Y_Int(dtEnd), fc.d日付関係.西暦M_Int(dtEnd), 0) & " 23:59:59"
            Else
                ' In day mode the end day is widened to 23:59:59, so records on the last day that
                ' carry a time of day still fall inside Between.
                dtStart = DlgCsvKaisiBi
                dtEnd = fc.d日付関係.西暦YMD(DlgCsvSyuryoBi) & " 23:59:59"
            End If
            ' Both dates go into the SQL as their default string form inside quotes.
            SqlStr = String.Format("{0} And ([サービス開始日時] Between '{1}' And '{2}')",
                                   SqlStr,
                                   dtStart,
                                   dtEnd)
        End If
        If DlgCsvSiteiRiyosya Then
            ' Single quotes are doubled so a key containing a quote stays inside the SQL literal.
            If "" <> DlgCsvRiyosya Then
                SqlStr = String.Format("{0} And ([FK_利用者] = '{1}')",
                                       SqlStr,
                                       Replace(DlgCsvRiyosya, "'", "''"))
            End If
        End If

        ' SqlText is taken here, before the office condition, so the medical query carries the
        ' service, period and user conditions but no office condition.
        SqlText = SqlStr


        If DlgCsvSiteiJigyosyo Then
            ' With the own-office flag set, this branch runs even when no office is chosen in the
            ' dialog.
            If DlgCsvJigyosyo <> "" OrElse Is自社の実績のみ出力する Then
                If Is自社の実績のみ出力する Then
                    Dim i As Integer
                    Dim Where事業所_自社 As String = ""
                    ' Builds an OR of (type, office) pairs. For each code from 11 to 99 with an
                    ' own office configured, a row passes when its type's first two characters
                    ' equal that code and its office is that office. Codes 43 and 46 add no pair.
                    ' If no pair is built, no office condition is added at all.
                    For i = 11 To 99
                        If mCashManager.認証適用後のサービス種類別自社FK_事業所List(i) <> "" Then
                            Select Case i
                                Case 43, 46
                                Case Else
                                    If Where事業所_自社 <> "" Then
                                        Where事業所_自社 &= " Or "
                                    End If
                                    Where事業所_自社 &=
                                            "(SubString([対象_サービス種類], 1, 2) = '" & i & "' And " &
                                             "[FK_サービス事業所] = '" & mCashManager.認証適用後のサービス種類別自社FK_事業所List(i) & "')"
                            End Select
                        End If
                    Next
                    ' The parentheses stop the ORs from binding with the earlier And clauses.
                    If Where事業所_自社 <> "" Then
                        Where事業所_自社 = "(" & Where事業所_自社 & ")"
                        SqlStr = String.Format("{0} And {1}",
                                           SqlStr,
                                           Where事業所_自社)
                    End If
                Else
                    SqlStr = String.Format("{0} And ([FK_サービス事業所] = '{1}')",
                                       SqlStr,
                                       Replace(DlgCsvJigyosyo, "'", "''"))
                End If
            End If
        End If

        With adoSEQ

            Dim selectCntSqlStr As String = ""

            ' The placeholders are table, the WHERE head from AdoMakeSqlWhere, the conditions, and
            ' selectCntSqlStr, which stays empty here.
            Dim sc As String = " From [{0}] {1} {2} {3}"

            ' Medical query text over the medical monthly table for 実績; only the FROM/WHERE part
            ' is built, and "Select" is prefixed at each use.
            SqlText = String.Format(sc, c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), mAdo.AdoMakeSqlWhere("", False), SqlText, selectCntSqlStr)
            ' Care query over T_実績管理_居宅_月間, now including any office condition.
            SqlStr = String.Format(" From [{0}] {1} {2}",
                                   "T_実績管理_居宅_月間",
                                   mAdo.AdoMakeSqlWhere("", False),
                                   SqlStr)
            ' The row counts of both tables size the progress bar, with Maximum set to count + 1.
            ' The bar moves before the filters run, so skipped rows still advance it.
            .GetRs("Select Count(*) As Cnt " & SqlStr)
            Dim nRiyoshaCnt As Integer = mAdo.Null2Int(.GetInt("Cnt"))

            If IsMedical Then
                .GetRs("Select Count(*) As Cnt " & SqlText)
                nRiyoshaCnt += mAdo.Null2Int(.GetInt("Cnt"))
            End If

            If Not (pBar Is Nothing) Then
                pBar.Value = 0
                pBar.Maximum = nRiyoshaCnt + 1
            End If

            .GetRs("Select * " & SqlStr)

            ' Every path through the loop reaches a MoveNext, either at next_no or just before
            ' Continue While; missing one would loop forever on the same row.
            While Not .EOF

                Dim 利用者情報 As cCashRiyosya = _
                        mCashManager.Get利用者情報(.GetString("FK_利用者"))
                ' Insurance is looked up for the date of each service start, so an insurance
                ' change within the period is reflected row by row.
                Dim Hokensyo情報 As cCashHokensyo = _
                        利用者情報.GetHokensyoInf(CDate(fc.d日付関係.西暦YMD(.GetDate("サービス開始日時"))), True, "")
                Dim 事業所情報 As cCashJigyosyo = _
                        mCashManager.Get_サービス事業所情報_PK_Key(.GetString("FK_サービス事業所"))


                ' Cancel on the progress form ends the export at once; the list keeps the rows
                ' gathered so far and is left unsorted.
                If Not formx Is Nothing Then
                    If formx.Isキャンセル Then
                        Exit Sub
                    End If
                    pBar.Value += 1
                    pBar.Refresh()
                End If
                ' Each filter jumps to next_no so the cursor still advances; a filter passes when
                ' its flag is off or its value is the placeholder.
                If 0 = DlgCsvKyotakuType AndAlso Hokensyo情報.IsYobo Then
                    GoTo next_no    '要介護者への実行で、要支援なら
                ElseIf 1 = DlgCsvKyotakuType AndAlso Not Hokensyo情報.IsYobo Then
                    GoTo next_no    '要援護者への実行で、要支援でないならば
                End If
                If DlgCsvSiteiYuko AndAlso
                   DlgCsvYuko <> "なし" AndAlso
                   (DlgCsvYuko = "有効") <> 利用者情報.IsYuko Then
                    GoTo next_no
                End If
                If DlgCsvSiteiYokaigodo AndAlso
                   DlgCsvYokaigodo <> "なし" AndAlso
                   DlgCsvYokaigodo <> Hokensyo情報.Yokaigodo Then
                    GoTo next_no
                End If
                If DlgCsvSiteiHokensya AndAlso
                   DlgCsvHokensya <> "" AndAlso
                   DlgCsvHokensya <> Hokensyo情報.HokensyaNo Then
                    GoTo next_no
                End If
                If DlgCsvSiteiSeibetu AndAlso
                   DlgCsvSeibetu <> "なし" AndAlso
                   Mid$(DlgCsvSeibetu, 1, 1) <> Mid$(利用者情報.seibetu, 1, 1) Then
                    GoTo next_no
                End If

                If Not formx Is Nothing Then
                    ' Current and maximum counts are each padded to six half-width characters.
                    lblMsg.Text = "(" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(pBar.Value), 6, False) & "/" & _
                            fc.s文字関係.To文字列_半角文字数桁固定(CStr(pBar.Maximum), 6, False) & ") [ " & _
                            利用者情報.simei & " ] を処理しています..."
                    lblMsg.Refresh()
                End If

                ' A new instance per row, later written by GetCSVBody.
                Dim csvデータ As New cCSV_実績データ

                With csvデータ
                    ' LoadData_Ado reads the cursor's current row, so it must run before any
                    ' MoveNext on this row.
                    Dim 月間DB As New c月間DB_データ
                    月間DB.LoadData_Ado(adoSEQ, en.プランまたは実績.実績)

                    '保険外分の場合は、ダミーの保険外サービスで課金
                    '保険対象なので ●加算は含まない ***********************************
                    If 月間DB.対象_7X_初期加算 Then
                        adoSEQ.MoveNext()
                        Continue While
                    End If
                    ' For types 13, 76 and 77, a row whose service code name contains "減算" is
                    ' dropped in the same way.
                    If (13 = 月間DB.Intサービス種類 OrElse 76 = 月間DB.Intサービス種類 OrElse 77 = 月間DB.Intサービス種類) AndAlso
                        0 < InStr(月間DB.対象_サービスコード名称, "減算") Then
                        adoSEQ.MoveNext()
                        Continue While
                    End If
                    ' For types 11, 13, 63, 15, 16, 72 and 74 the service code is recalculated
                    ' with the user's data first, so the code copied below is the recalculated
                    ' one.
                    If 11 = 月間DB.Intサービス種類 OrElse 13 = 月間DB.Intサービス種類 OrElse 63 = 月間DB.Intサービス種類 OrElse 15 = 月間DB.Intサービス種類 _
                       OrElse 16 = 月間DB.Intサービス種類 OrElse 72 = 月間DB.Intサービス種類 OrElse 74 = 月間DB.Intサービス種類 Then
                        月間DB.Setサービスコード再計算(Nothing, 利用者情報)
                    End If

                    '【Start】 対象_サービスコード ***********************
                    .対象_サービスコード = 月間DB.対象_サービスコード
                    '【End】   対象_サービスコード ***********************

                    '【Start】 関連情報：所属利用者_PKキー
                    .FK_利用者 = adoSEQ.GetString("FK_利用者")
                    '【End】   関連情報：所属利用者_PKキー

                    '【Start】 サービス開始日時
                    .サービス開始日時 = adoSEQ.GetDate("サービス開始日時")
                    '【End】   サービス開始日時

                    '【Start】 サービス終了日時
                    .サービス終了日時 = adoSEQ.GetDate("サービス終了日時")
                    '【End】   サービス終了日時

                    '【Start】 サービス単位情報
                    .対象_サービス種類 = adoSEQ.GetString("対象_サービス種類")
                    ' Care rows keep the office from the record itself, while the medical pass
                    ' uses a fixed own office.
                    .対象_FK_サービス事業者 = adoSEQ.GetString("FK_サービス事業所")
                    '【End】   サービス単位情報

                    .事業所番号 = 事業所情報.事業所番号
                    .名称 = 事業所情報.名称
                    '福祉用具で出力が必要な情報をセット
                    If 17 = fc.ToInt(adoSEQ.GetString("対象_サービス種類"), False) OrElse 67 = fc.ToInt(adoSEQ.GetString("対象_サービス種類"), False) Then
                        .対象_17_商品コード = Replace(adoSEQ.GetString("対象_個別項目02"), "商品：", "")

                        .対象_17_貸与品の種類 = Replace(adoSEQ.GetString("対象_個別項目01"), "種類：", "")
                        .対象_17_貸与品の価格 = 0
                        ' For example "価格：1,200" becomes "1,200", passes the numeric check, and is
                        ' stored as 1200 once the comma is removed; a non-numeric value leaves 0.
                        Dim s価格 As String = Replace(adoSEQ.GetString("対象_個別項目03"), "価格：", "")
                        If fc.s文字関係.Is数値(s価格, True, True) Then
                            .対象_17_貸与品の価格 = fc.ToInt(Replace(s価格, ",", ""), True)
                        End If

                        ' 個別項目06 holds the rental registration ID after "登録："; the product name
                        ' comes from the cached registration, not from the row.
                        Dim s用具貸与ID As String = Replace(adoSEQ.GetString("対象_個別項目06"), "登録：", "")
                        Dim dataグループ As cデータ_登録_用具貸与 = mCashManager.Get用具貸与情報(s用具貸与ID)
                        .対象_17_商品名 = dataグループ.商品名

                        '対象_個別項目05には"運搬：000"の形で運搬費を記録している。
                        .対象_17_運搬費 = fc.ToInt(Replace(adoSEQ.GetString("対象_個別項目05"), "運搬：", ""), True)

                    End If
                    '2016/06/01 追加
                    '小規模多機能版の場合
                    If fc.Is小規模多機能版_認証済み Then
                        'サービス種別抽出
                        If 73 = fc.ToInt(adoSEQ.GetString("対象_サービス種類"), False) _
                           OrElse 75 = fc.ToInt(adoSEQ.GetString("対象_サービス種類"), False) _
                           OrElse 77 = fc.ToInt(adoSEQ.GetString("対象_サービス種類"), False) Then

                            ' For 73, 75 and 77 the text after "種別：" in 個別項目01 is converted to a
                            ' number and stored as the enum value; other types keep the enum
                            ' default.
                            .小規模多機能_サービス種別 = fc.ToInt(Replace(adoSEQ.GetString("対象_個別項目01"), "種別：", ""), False)

                        End If

                    End If
                    '保険外の情報抽出
                    If 月間DB.Is保険外_スケジュール Then
                        ' 回数 starts at 1, so 金額 equals the unit price unless unit 2 or unit 3
                        ' changes it.
                        Dim dataグループ As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(月間DB.対象_99_保険外コード)
                        .保険外サービス_名称 = dataグループ.課金名称
                        .保険外サービス_回数 = 1
                        ' For unit 2 the count is the whole number of steps in the service
                        ' minutes. A step of 0 counts hours, as on the pop-up. For
                        ' example, 100 minutes with a 30 minute step gives Fix(3.33) = 3, so the
                        ' amount is 3 times 金額.
                        If 2 = fc.ToInt(dataグループ.料金計算単位, False) Then
                            '分単位も想定される？Case 3でさらに分岐
                            Dim 刻み単位_分 As Integer
                            刻み単位_分 = fc.ToInt(dataグループ.刻み単位, False)
                            If 0 = 刻み単位_分 Then
                                刻み単位_分 = 60
                            End If
                            Dim lng開始終了分 As Long =
                                DateDiff(DateInterval.Minute, 月間DB.サービス開始日時, 月間DB.サービス終了日時)
                            .保険外サービス_回数 = Fix(lng開始終了分 / 刻み単位_分)
                        End If
                        .保険外サービス_金額 = dataグループ.金額 * .保険外サービス_回数
                        ' Unit 3 overrides the product of count and price: 金額 becomes the record's
                        ' own 単価 with commas removed, for example "2,500" gives 2500, and 回数 stays
                        ' 1.
                        If 3 = fc.ToInt(dataグループ.料金計算単位, False) Then
                            .保険外サービス_金額 = fc.ToInt(Replace(月間DB.対象_99_単価, ",", ""), True)
                        End If
                    End If

                    '【Start】 氏名
                    .氏名 = 利用者情報.simei
                    '【End】   氏名

                    '【Start】 フリガナ
                    .フリガナ = 利用者情報.KanaSei & " " & 利用者情報.KanaMei
                    '【End】   フリガナ

                    '【Start】 生年月日
                    .生年月日 = 利用者情報.birth
                    '【End】   生年月日

                    '【Start】 年齢
                    .年齢 = fc.d日付関係.年齢(利用者情報.birth, DateTime.MinValue)
                    '【End】   年齢

                    '【Start】 性別
                    .性別 = 利用者情報.seibetu
                    '【End】   性別

                    '【Start】 郵便番号
                    .郵便番号 = 利用者情報.yubinNo
                    '【End】   郵便番号

                    '【Start】 住所
                    .住所 = 利用者情報.jusyo
                    '【End】   住所

                    '【Start】 TEL
                    .TEL = 利用者情報.TEL
                    '【End】   TEL

                    '【Start】 保険者番号
                    .保険者番号 = Hokensyo情報.HokensyaNo
                    '【End】   保険者番号

                    '【Start】 被保険者番号
                    .被保険者番号 = Hokensyo情報.HihoNo
                    '【End】   被保険者番号

                    '【Start】 要介護度
                    .要介護度 = Hokensyo情報.Yokaigodo
                    '【End】   要介護度

                End With

                実績CSVデータ_リスト.Add(csvデータ)

' Every filter jumps here, and control also reaches here after a row is added.
next_no:
                .MoveNext()

                ' Lets the form repaint and handle the cancel button between rows.
                Call fc._DoEvents()
            End While

        End With

        ' Second pass over the medical table, run only when IsMedical was set above; its rows join
        ' the same list before the sort.
        If IsMedical Then

            Dim selectAdo As cAdo

            For Each selectAdo In New SelectSQL("Select * " & SqlText, adoSEQ)

                With selectAdo

                    Dim 利用者情報 As cCashRiyosya = _
                            mCashManager.Get利用者情報(.GetString("FK_利用者"))
                    ' Only the date part is kept. The same day is used for the medical insurance,
                    ' public-expense and care insurance lookups.
                    Dim サービス開始日時 As DateTime = fc.d日付関係.西暦YMD_Date(.GetDate("サービス開始日時"))

                    '医療保険情報
                    Dim iryoHokensyo情報 _
                          As cデータ_利用者_医療保険_被保 =
                          利用者情報.GetHokensyoInf_Iryo(サービス開始日時, True, "")
                    ' Public-expense entries for the service day, passed as both start and end;
                    ' the list may be Nothing or empty.
                    Dim 医療公費情報 As List(Of cデータ_利用者_医療保険_公費) =
                        利用者情報.GetKohiInf_IryoN(サービス開始日時, サービス開始日時, 190001)

                    Dim Hokensyo情報 As cCashHokensyo =
                          利用者情報.GetHokensyoInf(サービス開始日時, True, "")

                    ' Every medical row is reported under the own office registered for type 13,
                    ' whatever office the record holds.
                    Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))


                    If Not formx Is Nothing Then
                        If formx.Isキャンセル Then
                            Exit Sub
                        End If
                        pBar.Value += 1
                        pBar.Refresh()
                    End If
                    ' Only the validity, care level, insurer and sex filters apply here. Each
                    ' condition describes a row to drop and its branch is empty, so only a row for
                    ' which all four are False reaches Else and is added.
                    If DlgCsvSiteiYuko AndAlso
                       DlgCsvYuko <> "なし" AndAlso
                       (DlgCsvYuko = "有効") <> 利用者情報.IsYuko Then
                    ElseIf DlgCsvSiteiYokaigodo AndAlso
                       DlgCsvYokaigodo <> "なし" AndAlso
                       DlgCsvYokaigodo <> Hokensyo情報.Yokaigodo Then
                    ElseIf DlgCsvSiteiHokensya AndAlso
                       DlgCsvHokensya <> "" AndAlso
                       DlgCsvHokensya <> Hokensyo情報.HokensyaNo Then
                    ElseIf DlgCsvSiteiSeibetu AndAlso
                       DlgCsvSeibetu <> "なし" AndAlso
                       Mid$(DlgCsvSeibetu, 1, 1) <> Mid$(利用者情報.seibetu, 1, 1) Then
                    Else
                        If Not formx Is Nothing Then
                            lblMsg.Text = "(" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(pBar.Value), 6, False) & "/" & _
                                    fc.s文字関係.To文字列_半角文字数桁固定(CStr(pBar.Maximum), 6, False) & ") [ " & _
                                    利用者情報.simei & " ] を処理しています..."
                            lblMsg.Refresh()
                        End If

                        Dim iryouCsvデータ As New cCSV_実績データ

                        With iryouCsvデータ
                            '【Start】 関連情報：所属利用者_PKキー
                            .FK_利用者 = selectAdo.GetString("FK_利用者")
                            '【End】   関連情報：所属利用者_PKキー

                            '【Start】 サービス開始日時
                            .サービス開始日時 = selectAdo.GetDate("サービス開始日時")
                            '【End】   サービス開始日時

                            '【Start】 サービス終了日時
                            .サービス終了日時 = selectAdo.GetDate("サービス終了日時")
                            '【End】   サービス終了日時

                            '【Start】 サービス単位情報
                            .対象_サービス種類 = selectAdo.GetString("対象_サービス種類")
                            .対象_FK_サービス事業者 = 事業所情報.PK_サービス事業者
                            '【End】   サービス単位情報

                            '【Start】 事業所番号
                            .事業所番号 = 事業所情報.事業所番号
                            '【End】   事業所番号

                            '【Start】 名称
                            .名称 = 事業所情報.名称
                            '【End】   名称

                            '【Start】 氏名
                            .氏名 = 利用者情報.simei
                            '【End】   氏名

                            '【Start】 フリガナ
                            .フリガナ = 利用者情報.KanaSei & " " & 利用者情報.KanaMei
                            '【End】   フリガナ

                            '【Start】 生年月日
                            .生年月日 = 利用者情報.birth
                            '【End】   生年月日

                            '【Start】 年齢
                            .年齢 = fc.d日付関係.年齢(利用者情報.birth, DateTime.MinValue)
                            '【End】   年齢

                            '【Start】 性別
                            .性別 = 利用者情報.seibetu
                            '【End】   性別

                            '【Start】 郵便番号
                            .郵便番号 = 利用者情報.yubinNo
                            '【End】   郵便番号

                            '【Start】 住所
                            .住所 = 利用者情報.jusyo
                            '【End】   住所

                            '【Start】 TEL
                            .TEL = 利用者情報.TEL
                            '【End】   TEL

                            '【Start】 保険者番号
                            .保険者番号 = Hokensyo情報.HokensyaNo
                            '【End】   保険者番号

                            '【Start】 被保険者番号
                            .被保険者番号 = Hokensyo情報.HihoNo
                            '【End】   被保険者番号

                            '【Start】 要介護度
                            .要介護度 = Hokensyo情報.Yokaigodo
                            '【End】   要介護度

                            .医療訪問看護_療養費区分 = selectAdo.GetString("療養費区分")
                            ' Medical insurance may be missing for the day; these three fields
                            ' then stay Nothing and print empty.
                            If Not iryoHokensyo情報 Is Nothing Then
                                '【Start】 保険種類
                                .医療訪問看護_保険種類 = iryoHokensyo情報.保険種類
                                '【End】   保険種類

                                '【Start】 保険者番号
                                .医療訪問看護_保険者番号 = iryoHokensyo情報.保険者番号
                                '【End】   保険者番号

                                '【Start】 記号・番号
                                .医療訪問看護_記号_番号 = iryoHokensyo情報.記号_番号
                                '【End】   記号・番号

                            End If
                            ' Up to three public-expense entries are copied in list order into
                            ' slots 1, 2 and 3; a fourth or later entry is not kept.
                            If Not 医療公費情報 Is Nothing AndAlso 1 <= 医療公費情報.Count Then
                                '公費制度名称1
                                .医療訪問看護_公費制度名称1 = 医療公費情報(0).制度名称
                                '公費負担者番号1
                                .医療訪問看護_公費負担者番号1 = 医療公費情報(0).公費負担者番号
                                '公費受給者番号1
                                .医療訪問看護_公費受給者番号1 = 医療公費情報(0).公費受給者番号

                                If 2 <= 医療公費情報.Count Then
                                    .医療訪問看護_公費制度名称2 = 医療公費情報(1).制度名称
                                    .医療訪問看護_公費負担者番号2 = 医療公費情報(1).公費負担者番号
                                    .医療訪問看護_公費受給者番号2 = 医療公費情報(1).公費受給者番号
                                End If
                                If 3 <= 医療公費情報.Count Then
                                    .医療訪問看護_公費制度名称3 = 医療公費情報(2).制度名称
                                    .医療訪問看護_公費負担者番号3 = 医療公費情報(2).公費負担者番号
                                    .医療訪問看護_公費受給者番号3 = 医療公費情報(2).公費受給者番号
                                End If
                            End If
                        End With

                        実績CSVデータ_リスト.Add(iryouCsvデータ)

                    End If
                End With
            Next
        End If

        ' While the sort runs, progress is reset to 20 of 100.
        If Not (lblMsg Is Nothing) Then
            lblMsg.Text = "ソートしています..."
            lblMsg.Refresh()
            pBar.Value = 0
            pBar.Maximum = 100
            pBar.Value = 20
            pBar.Refresh()
        End If

        実績CSVデータ_リスト.Sort(New CSV_実績データ_ソート)

        ' An empty result only shows a message. The list stays empty, and CSVデータ_書出し would then
        ' write just the header after confirming 0 rows.
        If 0 = 実績CSVデータ_リスト.Count Then
            MsgBox("該当する実績データが、見つかりませんでした。")
        End If


    End Sub


    ''' <summary>
    ''' Compares two rows on one key and returns -1, 0 or 1, with the sign flipped by hayaku for
    ''' descending order. Each key block returns only when the values differ; equal values and
    ''' unknown key names fall through to 0, so the comparer can try the next key. For example, with
    ''' "生年月日" descending, an earlier-born x returns -1 * -1 = 1 and is placed after y.
    ''' </summary>
    Private Shared Function ソート請負Sub(x As cCSV_実績データ,
                                       y As cCSV_実績データ,
                                       compareKey As String, ソート順 As en.ソート順) As Integer
        ' Type 3 marks a medical row; the service-code and insurer keys put non-medical rows first
        ' in ascending order.
        Dim is医療x As Boolean = (3 = fc.ToInt(x.対象_サービス種類, False))
        Dim is医療y As Boolean = (3 = fc.ToInt(y.対象_サービス種類, False))

        ' 1 for ascending and -1 for descending; every non-zero result is multiplied by it.
        Dim hayaku As Integer = 0
        hayaku = 1
        If en.ソート順.降順 = ソート順 Then
            hayaku = -1
        End If
        ' Key "なし" still orders by furigana, like the "フリガナ" key, so a slot left at "なし" compares
        ' names instead of passing. With "なし" in slot 1, slots 2 and 3 act only on equal names.
        If "なし" = compareKey Then

            'フリガナは濁点等の処理が必要なのでここでコードが直書きされている
            ' 表示上とソート上の違いを一致させるため、利用者比較と同等の比較を行う
            Dim x_sort As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.フリガナ)
            Dim y_sort As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.フリガナ)
            If StrComp(x_sort, y_sort) < 0 Then
                Return -1 * hayaku
            ElseIf StrComp(x_sort, y_sort) > 0 Then
                Return 1 * hayaku
            Else
                Return 0
            End If
        End If
        ' Dates are compared with their time, so two records on the same day order by time of day.
        If "開始日・日時" = compareKey Then
            If x.サービス開始日時 < y.サービス開始日時 Then
                Return -1 * hayaku
            ElseIf x.サービス開始日時 > y.サービス開始日時 Then
                Return 1 * hayaku
            End If
        End If
        If "終了日・日時" = compareKey Then
            If x.サービス終了日時 < y.サービス終了日時 Then
                Return -1 * hayaku
            ElseIf x.サービス終了日時 > y.サービス終了日時 Then
                Return 1 * hayaku
            End If
        End If
        ' In a mixed pair, a non-medical x before a medical y gives -1 and the reverse gives 1,
        ' both flipped for descending. Codes of the same kind compare as strings.
        If "サービスコード" = compareKey Then
            'サービスコード
            '（１）管理のサービス(介護、予防、逆コード)を優先表示
            '（２）医療を優先表示
            If Not is医療x Then
                If is医療y Then
                    Return -1 * hayaku
                End If
            End If
            If is医療x AndAlso Not is医療y Then
                Return 1 * hayaku
            End If
            If x.対象_サービスコード < y.対象_サービスコード Then
                Return -1 * hayaku
            ElseIf x.対象_サービスコード > y.対象_サービスコード Then
                Return 1 * hayaku
            End If
        End If


        If "要介護度" = compareKey Then
            ' Care levels rank 11 and 12 for 要支援, 20 for 経過介護 and 21 to 25 for 要介護. Any other
            ' text, empty included, ranks 0 and sorts before 要支援１ in ascending order. For example,
            ' 要支援２ (12) against 要介護１ (21) returns -1 in ascending order.
            Dim x要介護度ORDER As Integer = 0
            Dim y要介護度ORDER As Integer = 0
            If x.要介護度 = "要支援１" Then
                x要介護度ORDER = 11
            End If
            If x.要介護度 = "要支援２" Then
                x要介護度ORDER = 12
            End If
            If x.要介護度 = "経過介護" Then
                x要介護度ORDER = 20
            End If
            If x.要介護度 = "要介護１" Then
                x要介護度ORDER = 21
            End If
            If x.要介護度 = "要介護２" Then
                x要介護度ORDER = 22
            End If
            If x.要介護度 = "要介護３" Then
                x要介護度ORDER = 23
            End If
            If x.要介護度 = "要介護４" Then
                x要介護度ORDER = 24
            End If
            If x.要介護度 = "要介護５" Then
                x要介護度ORDER = 25
            End If

            If y.要介護度 = "要支援１" Then
                y要介護度ORDER = 11
            End If
            If y.要介護度 = "要支援２" Then
                y要介護度ORDER = 12
            End If
            If y.要介護度 = "経過介護" Then
                y要介護度ORDER = 20
            End If
            If y.要介護度 = "要介護１" Then
                y要介護度ORDER = 21
            End If
            If y.要介護度 = "要介護２" Then
                y要介護度ORDER = 22
            End If
            If y.要介護度 = "要介護３" Then
                y要介護度ORDER = 23
            End If
            If y.要介護度 = "要介護４" Then
                y要介護度ORDER = 24
            End If
            If y.要介護度 = "要介護５" Then
                y要介護度ORDER = 25
            End If

            If x要介護度ORDER < y要介護度ORDER Then
                Return -1 * hayaku
            ElseIf x要介護度ORDER > y要介護度ORDER Then
                Return 1 * hayaku
            End If
        End If

        If "保・被保険者番号" = compareKey Then
            '優先順位
            '１）同じタイプ（医療、その他）を優先   同じ場合 X<Y	（認証が医療の場合は、ない判断は公費(本人優先)）
            '２）その他サービス
            '２）同値の場合、医療系「保-被」「1公費-2公費-3公費」
            If is医療x AndAlso is医療y Then
                ' When both rows are medical, the key is the insurer number and the symbol/number
                ' joined by "_". When the insurer number is empty but a first public-expense payer
                ' exists, the key becomes the fixed "99999999_" prefix plus payer and recipient
                ' numbers. Such rows then group together and order among themselves by payer, then
                ' by recipient.
                Dim x保被 As String = x.医療訪問看護_保険者番号 & "_" & x.医療訪問看護_記号_番号
                Dim y保被 As String = y.医療訪問看護_保険者番号 & "_" & y.医療訪問看護_記号_番号
                If "" = x.医療訪問看護_保険者番号 AndAlso "" <> x.医療訪問看護_公費負担者番号1 Then
                    x保被 = "99999999_" & x.医療訪問看護_公費負担者番号1 & "_" & x.医療訪問看護_公費受給者番号1
                End If
                If "" = y.医療訪問看護_保険者番号 AndAlso "" <> y.医療訪問看護_公費負担者番号1 Then
                    y保被 = "99999999_" & y.医療訪問看護_公費負担者番号1 & "_" & y.医療訪問看護_公費受給者番号1
                End If
                If x保被 < y保被 Then
                    Return -1 * hayaku
                ElseIf x保被 > y保被 Then
                    Return 1 * hayaku
                End If
            Else
                ' Otherwise a mixed pair puts the non-medical row first, and two non-medical rows
                ' compare care insurer and insured numbers joined by "_".
                If Not is医療x Then
                    If is医療y Then
                        Return -1 * hayaku
                    End If
                End If
                If is医療x AndAlso Not is医療y Then
                    Return 1 * hayaku
                End If
                Dim x保被 As String = x.保険者番号 & "_" & x.被保険者番号
                Dim y保被 As String = y.保険者番号 & "_" & y.被保険者番号
                If x保被 < y保被 Then
                    Return -1 * hayaku
                ElseIf x保被 > y保被 Then
                    Return 1 * hayaku
                End If
            End If
        End If
        If "生年月日" = compareKey Then
            If x.生年月日 < y.生年月日 Then
                Return -1 * hayaku
            ElseIf x.生年月日 > y.生年月日 Then
                Return 1 * hayaku
            End If
        End If
        If "性別" = compareKey Then
            ' Only a 男/女 pair is ordered, with 男 first in ascending order; equal sexes or any
            ' other first character return 0.
            If "男" = Mid(x.性別, 1, 1) AndAlso "女" = Mid(y.性別, 1, 1) Then

                Return -1 * hayaku
            ElseIf "女" = Mid(x.性別, 1, 1) AndAlso "男" = Mid(y.性別, 1, 1) Then

                Return 1 * hayaku
            End If
        End If
        If "事業所番号" = compareKey Then
            If x.事業所番号 < y.事業所番号 Then
                Return -1 * hayaku
            ElseIf x.事業所番号 > y.事業所番号 Then
                Return 1 * hayaku
            End If
        End If
        ' Same furigana comparison as the "なし" key.
        If "フリガナ" = compareKey Then
            '利用者 姓フリガナ 名フリガナ　の順でsort
            'フリガナは濁点等の処理が必要なのでここでコードが直書きされている
            ' 表示上とソート上の違いを一致させるため、利用者比較と同等の比較を行う
            Dim x_sort As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.フリガナ)
            Dim y_sort As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.フリガナ)
            If StrComp(x_sort, y_sort) < 0 Then
                Return -1 * hayaku
            ElseIf StrComp(x_sort, y_sort) > 0 Then
                Return 1 * hayaku
            End If
        End If

        Return 0
    End Function


    ''' <summary>
    ''' Asks for confirmation with the row count, then writes the header and one line per row
    ''' through cCsvFile.WriteAll. It releases the list after a write or a No answer, so Exec must
    ''' run again before another write.
    ''' </summary>
    Public Sub CSVデータ_書出し(fullFilePath As String)

        Dim 対象件数 As Integer

        Try
            If MsgBox(実績CSVデータ_リスト.Count & " 件を書き出しますが、よろしいですか？", _
                    MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                実績CSVデータ_リスト = Nothing
                Exit Sub
            End If

            ' VB array bounds are inclusive, so there are Count + 1 slots: index 0 for the header
            ' and 1 to Count for rows. For example, 3 rows give indices 0 to 3.
            Dim strCSVLines(実績CSVデータ_リスト.Count) As String

            '1行目のヘッダーを書き込む
            strCSVLines(0) = GetCSVHeader()

            対象件数 = 0
            For Each csvData As cCSV_実績データ In 実績CSVデータ_リスト
                対象件数 += 1
                ' 対象件数 is incremented before use, so the first row lands at index 1.
                strCSVLines(対象件数) = GetCSVBody(csvData)
            Next

            ' Any error while building lines or writing is caught below and shown in a message;
            ' the list is kept in that case.
            cCsvFile.WriteAll(strCSVLines, fullFilePath)

            MsgBox("実績CSVデータのCSV出力が完了しました。")
            実績CSVデータ_リスト = Nothing

        Catch ex As Exception
            MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' The header columns must stay in the same order as the fields GetCSVBody joins, and both
    ''' branch on the same licence checks. The small multi-function licence adds サービス種別 after 終了時間.
    ''' The medical licence adds thirteen columns at the end for every row.
    ''' </summary>
    Private Function GetCSVHeader() As String

        Dim line As String = ""
        If fc.Is小規模多機能版_認証済み Then
            '小規模多機能版の場合はサービス種別を含む+1
            line = "開始日,開始時間,終了日,終了時間,サービス種別,サービスコード,要介護度,保険者番号,被保険者番号,名前,フリガナ,生年月日,年齢,性別,〒番号,住所,電話番号,事業所番号,事業所名,貸与品の種類,貸与品の商品名,貸与品の価格,貸与品の運搬費,貸与品の商品コード"
        Else
            line = "開始日,開始時間,終了日,終了時間,サービスコード,要介護度,保険者番号,被保険者番号,名前,フリガナ,生年月日,年齢,性別,〒番号,住所,電話番号,事業所番号,事業所名,貸与品の種類,貸与品の商品名,貸与品の価格,貸与品の運搬費,貸与品の商品コード"
        End If

        ' The three 保険外 columns are always present, whatever the licence.
        line &= ",(保険外サービス)名称,(保険外サービス)回数,(保険外サービス)金額"
        If m認証.Is医療訪問看護 Then
            line &= ",(医療訪問看護)療養費区分"
            line &= ",(医療訪問看護)保険種類"
            line &= ",(医療訪問看護)保険者番号"
            line &= ",(医療訪問看護)記号・番号"
            line &= ",(医療訪問看護)公費制度名称1"
            line &= ",(医療訪問看護)公費負担者番号1"
            line &= ",(医療訪問看護)公費受給者番号1"
            line &= ",(医療訪問看護)公費制度名称2"
            line &= ",(医療訪問看護)公費負担者番号2"
            line &= ",(医療訪問看護)公費受給者番号2"
            line &= ",(医療訪問看護)公費制度名称3"
            line &= ",(医療訪問看護)公費負担者番号3"
            line &= ",(医療訪問看護)公費受給者番号3"
        End If
        Return line

    End Function


    ''' <summary>
    ''' Builds one CSV line from a row in this order: split dates and times, optional service kind,
    ''' service code, care data, user data, office, rental fields, non-insurance fields, then the
    ''' medical block. The values are joined by commas as they are.
    ''' </summary>
    Private Function GetCSVBody(csv実績データ As cCSV_実績データ) As String

        Dim line As String
        Dim With実績CSV実績データ As cCSV_実績データ = csv実績データ

        line = ""
        Dim 開始時間 As String = fc.d日付関係.時間HM(With実績CSV実績データ.サービス開始日時, False)
        Dim 終了時間 As String = fc.d日付関係.時間HM(With実績CSV実績データ.サービス終了日時, False)
        ' A record running from 00:00 to 23:59 is treated as whole-day, so its time columns are
        ' left empty while the dates stay.
        If "00:00" = 開始時間 AndAlso "23:59" = 終了時間 Then
            開始時間 = ""
            終了時間 = ""
        End If

        Dim tgtServiceCode As String

        ' The type goes through ToInt, which drops a leading zero; type "11" with code "1111"
        ' gives "111111".
        tgtServiceCode = fc.ToInt(With実績CSV実績データ.対象_サービス種類, False) & With実績CSV実績データ.対象_サービスコード
        Dim 医療訪問看護 As String = ""
        ' Once the licence covers medical nursing, this block is built for every row, so care rows
        ' also get thirteen fields and the column count stays fixed.
        If m認証.Is医療訪問看護 Then
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_療養費区分
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_保険種類
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_保険者番号
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_記号_番号

            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費制度名称1
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費負担者番号1
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費受給者番号1
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費制度名称2
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費負担者番号2
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費受給者番号2
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費制度名称3
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費負担者番号3
            医療訪問看護 &= "," & With実績CSV実績データ.医療訪問看護_公費受給者番号3
        End If
        ' Medical rows show "(医療)" instead of a code, and 療養費区分 8 or 9 also clears both times.
        If 3 = fc.ToInt(With実績CSV実績データ.対象_サービス種類, False) Then

            tgtServiceCode = "(医療)"
            If 8 = fc.ToInt(With実績CSV実績データ.医療訪問看護_療養費区分, False) OrElse
                    9 = fc.ToInt(With実績CSV実績データ.医療訪問看護_療養費区分, False) Then
                '療養費9の場合は時間を含まなから、最適化する
                開始時間 = ""
                終了時間 = ""
            End If
        End If

        If fc.Is小規模多機能版_認証済み Then
            ' The column shows the enum member name by default; 訪問 under the 複合型 licence and
            ' 複合型サービス_訪問看護 get fixed labels instead.
            Dim サービス種類 As String = With実績CSV実績データ.小規模多機能_サービス種別.ToString()
            If en.小規模多機能サービス種別.訪問 = With実績CSV実績データ.小規模多機能_サービス種別 Then
                If fc.Is複合型サービス版_認証済み Then
                    サービス種類 = "訪問介護"
                End If
            ElseIf en.小規模多機能サービス種別.複合型サービス_訪問看護 = With実績CSV実績データ.小規模多機能_サービス種別 Then
                サービス種類 = "訪問看護"
            End If
            ' The birth date is written in Japanese era form, while service dates use the Western
            ' calendar.
            line = fc.d日付関係.西暦YMD(With実績CSV実績データ.サービス開始日時) & _
                    "," & 開始時間 & _
                    "," & fc.d日付関係.西暦YMD(With実績CSV実績データ.サービス終了日時) & _
                    "," & 終了時間 & _
                    "," & サービス種類 & _
                    "," & tgtServiceCode & _
                    "," & With実績CSV実績データ.要介護度 & _
                    "," & With実績CSV実績データ.保険者番号 & _
                    "," & With実績CSV実績データ.被保険者番号 & _
                    "," & With実績CSV実績データ.氏名 & _
                    "," & With実績CSV実績データ.フリガナ & _
                    "," & fc.d日付関係.和暦YMD(With実績CSV実績データ.生年月日, False) & _
                    "," & With実績CSV実績データ.年齢 & _
                    "," & With実績CSV実績データ.性別 & _
                    "," & With実績CSV実績データ.郵便番号 & _
                    "," & With実績CSV実績データ.住所 & _
                    "," & With実績CSV実績データ.TEL & _
                    "," & With実績CSV実績データ.事業所番号 & _
                    "," & With実績CSV実績データ.名称 & _
                    "," & With実績CSV実績データ.対象_17_貸与品の種類 & _
                    "," & With実績CSV実績データ.対象_17_商品名 & _
                    "," & With実績CSV実績データ.対象_17_貸与品の価格 & _
                    "," & With実績CSV実績データ.対象_17_運搬費 & _
                    "," & With実績CSV実績データ.対象_17_商品コード
        Else
            line = fc.d日付関係.西暦YMD(With実績CSV実績データ.サービス開始日時) & _
                    "," & 開始時間 & _
                    "," & fc.d日付関係.西暦YMD(With実績CSV実績データ.サービス終了日時) & _
                    "," & 終了時間 & _
                    "," & tgtServiceCode & _
                    "," & With実績CSV実績データ.要介護度 & _
                    "," & With実績CSV実績データ.保険者番号 & _
                    "," & With実績CSV実績データ.被保険者番号 & _
                    "," & With実績CSV実績データ.氏名 & _
                    "," & With実績CSV実績データ.フリガナ & _
                    "," & fc.d日付関係.和暦YMD(With実績CSV実績データ.生年月日, False) & _
                    "," & With実績CSV実績データ.年齢 & _
                    "," & With実績CSV実績データ.性別 & _
                    "," & With実績CSV実績データ.郵便番号 & _
                    "," & With実績CSV実績データ.住所 & _
                    "," & With実績CSV実績データ.TEL & _
                    "," & With実績CSV実績データ.事業所番号 & _
                    "," & With実績CSV実績データ.名称 & _
                    "," & With実績CSV実績データ.対象_17_貸与品の種類 & _
                    "," & With実績CSV実績データ.対象_17_商品名 & _
                    "," & With実績CSV実績データ.対象_17_貸与品の価格 & _
                    "," & With実績CSV実績データ.対象_17_運搬費 & _
                    "," & With実績CSV実績データ.対象_17_商品コード
        End If
        ' The non-insurance fields follow the rental fields in both layouts; a row without 保険外
        ' data prints an empty name, 0 and 0.
        line = line & "," & With実績CSV実績データ.保険外サービス_名称 & _
                        "," & With実績CSV実績データ.保険外サービス_回数 & _
                        "," & With実績CSV実績データ.保険外サービス_金額
        line &= 医療訪問看護
        Return line
    End Function

    ''' <summary>
    ''' dlg実績データCSV出力画面に基づいて初期化する
    ''' </summary>
    ''' <param name="dlg">対象画面インスタンス</param>
    ''' <remarks>Export_CSVから呼び出された際に実行する(plan)</remarks>
    Public Shared Sub InitControls(dlg As dlg実績データCSV出力)
        検索条件の最新の値設定(dlg)
    End Sub
    ''' <summary>
    ''' dlg実績データCSV出力画面に基づいて値を設定する
    ''' </summary>
    ''' <param name="dlg">対象画面インスタンス</param>
    ''' <remarks>InitControlsから呼ばれる</remarks>
    Public Shared Sub 検索条件の最新の値設定(dlg As dlg実績データCSV出力)

        ' Each control is filled from PropIni's saved CSV export settings; where a saved value is
        ' not found, the selection falls back to index 0, the "なし" item.
        With dlg
            '対象選択
            .radio両方.Checked = True
            'サービス種類リスト
            With .cmbサービス種類選択.Items
                .Clear()
                Dim New_Combo As cComboData
                Dim strArr As String()

                ' Each item's value is CStr(fc.ToInt(label)), and "なし" comes first, so
                ' SelectedIndex 0 means no type is chosen.
                strArr = New String() {"なし",
                            "11.訪問介護",
                            "12.訪問入浴",
                            "13.訪問看護",
                            "14.訪問リハビリ",
                            "15.通所介護",
                            "16.通所リハビリ",
                            "17.福祉用具",
                            "21.短期生活",
                            "22.短期老健",
                            "23.短期医療",
                            "31.療養指導",
                            "38.GH短期",
                            "71.夜間訪問",
                            "72.認知通所",
                            "73.小規模多機能",
                            "76.定期巡回",
                            "77.複合型サービス"
                            }
                For Each ItemString As String In strArr
                    New_Combo = New cComboData(ItemString, CStr(fc.ToInt(ItemString, False)))
                    .Add(New_Combo)
                Next
                '2016/01/06 追加
                '医療訪問看護サービス種別の追加
                If m認証.Is医療訪問看護 Then
                    ' The medical entry has the value "3", which Exec checks to run the medical
                    ' pass.
                    New_Combo = New cComboData("医療訪問看護", "3")
                    .Add(New_Combo)
                End If
            End With
            .cmbサービス種類選択.SelectedIndex = 0
            '期間指定
            .chk期間指定.Checked = PropIni.CSV出力_実績データ_期間指定
            .radio年月指定.Checked = PropIni.CSV出力_実績データ_指定年月
            .radio期日指定.Checked = PropIni.CSV出力_実績データ_指定期日
            '年月
            c統計情報.MakeCombo基準年月(.cmb年月から, 0)
            ' Controls of the unused mode are disabled; when the period box is off, every period
            ' control is disabled.
            If .chk期間指定.Checked Then
                If .radio年月指定.Checked Then
                    .date期日から.Enabled = False
                    .date期日まで.Enabled = False
                    .num月間.Value = 1
                ElseIf .radio期日指定.Checked Then
                    .cmb年月から.Enabled = False
                    .num月間.Enabled = False
                End If
            Else
                .radio年月指定.Enabled = False
                .radio期日指定.Enabled = False
                .cmb年月から.Enabled = False
                .num月間.Enabled = False
                .date期日から.Enabled = False
                .date期日まで.Enabled = False
            End If
            .chk利用者有効性.Checked = PropIni.CSV出力_実績データ_利用者有効性_有無
            '利用者有効性
            With .cmb利用者有効性.Items
                .Clear()
                .Add("なし")
                .Add("有効")
                .Add("無効")
            End With
            If "有効" = PropIni.CSV出力_実績データ_利用者有効性_文字 Then
                .cmb利用者有効性.SelectedIndex = 1
            ElseIf "無効" = PropIni.CSV出力_実績データ_利用者有効性_文字 Then
                .cmb利用者有効性.SelectedIndex = 2
            Else
                .cmb利用者有効性.SelectedIndex = 0
            End If
            .chk要介護度.Checked = PropIni.CSV出力_実績データ_要介護度_有無
            '要介護度
            With .cmb要介護度.Items
                .Clear()
                .Add("なし")
                .Add("要支援１")
                .Add("要支援２")
                .Add("要介護１")
                .Add("要介護２")
                .Add("要介護３")
                .Add("要介護４")
                .Add("要介護５")
            End With
            If "要支援１" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                .cmb要介護度.SelectedIndex = 1
            ElseIf "要支援２" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                .cmb要介護度.SelectedIndex = 2
            ElseIf "要介護１" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                .cmb要介護度.SelectedIndex = 3
            ElseIf "要介護２" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                .cmb要介護度.SelectedIndex = 4
            ElseIf "要介護３" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                .cmb要介護度.SelectedIndex = 5
            ElseIf "要介護４" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                .cmb要介護度.SelectedIndex = 6
            ElseIf "要介護５" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                .cmb要介護度.SelectedIndex = 7
            Else
                .cmb要介護度.SelectedIndex = 0
            End If
            '2012/10/23 CSV出力_実績データ_保険者_文字で初期化する必要あり
            Dim SelectIndex As Integer = 0
            Dim IndexCount As Integer = 0
            .chk保険者名.Checked = PropIni.CSV出力_実績データ_保険者_有無
            '保険者
            With .cmb保険者名.Items
                Dim data As cデータ_保険者
                .Clear()
                .Add(New cComboData("なし", ""))
                ' IndexCount counts only entries actually added, so it equals the item's position
                ' after "なし". A saved insurer that is invalid or absent leaves index 0.
                For Each data In mCashManager.mHokensyaJoho
                    If Not (data Is Nothing) Then
                        If data.IsYuko Then
                            IndexCount += 1
                            .Add(New cComboData(data.保険者番号 & " " & data.保険者名, data.保険者番号))
                            If PropIni.CSV出力_実績データ_保険者_文字 = data.保険者番号 Then
                                SelectIndex = IndexCount
                            End If
                        End If
                    End If
                Next
            End With
            .cmb保険者名.SelectedIndex = SelectIndex
            SelectIndex = 0
            IndexCount = 0
            .chk利用者名.Checked = PropIni.CSV出力_実績データ_利用者_有無
            '利用者
            With .cmb利用者名.Items
                Dim data As cCashRiyosya
                .Clear()
                .Add(New cComboData("なし", ""))
                ' Users use the same scheme: only valid users appear, each keyed by PK_Key.
                For Each data In mCashManager.mRiyosya
                    If Not (data Is Nothing) Then
                        If data.IsYuko Then
                            IndexCount += 1
                            .Add(New cComboData(data.simei, data.PK_Key))
                            If PropIni.CSV出力_実績データ_利用者_文字 = data.PK_Key Then
                                SelectIndex = IndexCount
                            End If
                        End If
                    End If
                Next
            End With
            .cmb利用者名.SelectedIndex = SelectIndex
            .chk性別.Checked = PropIni.CSV出力_実績データ_性別_有無
            '性別
            With .cmb性別.Items
                .Clear()
                .Add("なし")
                .Add("男性")
                .Add("女性")
            End With
            If "男性" = PropIni.CSV出力_実績データ_性別_文字 Then
                .cmb性別.SelectedIndex = 1
            ElseIf "女性" = PropIni.CSV出力_実績データ_性別_文字 Then
                .cmb性別.SelectedIndex = 2
            Else
                .cmb性別.SelectedIndex = 0
            End If
            SelectIndex = 0
            IndexCount = 0
            .chk事業所名.Checked = PropIni.CSV出力_実績データ_事業所_有無
            '事業所
            With .cmb事業所名.Items
                Dim data As cCashJigyosyo
                .Clear()
                .Add(New cComboData("なし", ""))
                ' Offices are listed when 有効フラグ is not empty; each value is the office key
                ' compared with FK_サービス事業所.
                For Each data In mCashManager.mJigyosyoJoho_V2
                    If Not (data Is Nothing) Then
                        If "" <> data.有効フラグ Then
                            IndexCount += 1
                            .Add(New cComboData(data.事業所番号 & " " & data.名称, data.PK_サービス事業者))
                            If PropIni.CSV出力_実績データ_事業所_文字 = data.PK_サービス事業者 Then
                                SelectIndex = IndexCount
                            End If
                        End If
                    End If
                Next
            End With
            .cmb事業所名.SelectedIndex = SelectIndex
            'ソート	sokei
            Dim strSokei As String() = New String() {"なし",
                                                        "開始日・日時",
                                                        "終了日・日時",
                                                        "サービスコード",
                                                        "要介護度",
                                                        "保・被保険者番号",
                                                        "フリガナ",
                                                        "生年月日",
                                                        "性別",
                                                        "事業所番号"
                                                        }
            '1
            SelectIndex = 0
            IndexCount = 0
            With .cmbソートキー1.Items
                .Clear()
                ' Here "なし" is part of strSokei, so SelectIndex is taken before IndexCount is
                ' incremented, which matches the item's own position.
                For Each strItem1 As String In strSokei
                    If PropIni.CSV出力_実績データ_ソート1_フィールド名 = strItem1 Then
                        SelectIndex = IndexCount
                    End If
                    IndexCount += 1
                    .Add(strItem1)
                Next
            End With
            .cmbソートキー1.SelectedIndex = SelectIndex
            ' Both radios are set from one saved value, and the one whose comparison holds ends up
            ' checked.
            .radio昇順1.Checked = PropIni.CSV出力_実績データ_ソート1_ソート順 = en.ソート順.昇順
            .radio降順1.Checked = PropIni.CSV出力_実績データ_ソート1_ソート順 = en.ソート順.降順
            '2
            SelectIndex = 0
            IndexCount = 0
            With .cmbソートキー2.Items
                .Clear()
                For Each strItem2 As String In strSokei
                    If PropIni.CSV出力_実績データ_ソート2_フィールド名 = strItem2 Then
                        SelectIndex = IndexCount
                    End If
                    IndexCount += 1
                    .Add(strItem2)
                Next
            End With
            .cmbソートキー2.SelectedIndex = SelectIndex
            .radio昇順2.Checked = PropIni.CSV出力_実績データ_ソート2_ソート順 = en.ソート順.昇順
            .radio降順2.Checked = PropIni.CSV出力_実績データ_ソート2_ソート順 = en.ソート順.降順

            '3
            SelectIndex = 0
            IndexCount = 0
            With .cmbソートキー3.Items
                .Clear()
                For Each strItem3 As String In strSokei
                    If PropIni.CSV出力_実績データ_ソート3_フィールド名 = strItem3 Then
                        SelectIndex = IndexCount
                    End If
                    IndexCount += 1
                    .Add(strItem3)
                Next
            End With
            .cmbソートキー3.SelectedIndex = SelectIndex
            .radio昇順3.Checked = PropIni.CSV出力_実績データ_ソート3_ソート順 = en.ソート順.昇順
            .radio降順3.Checked = PropIni.CSV出力_実績データ_ソート3_ソート順 = en.ソート順.降順

            '自社のみデータ出力フラグ（クリア）
            .chk自社の実績のみ出力する.Checked = False
        End With

    End Sub

    ''' <summary>
    ''' Resets the dialog to defaults without reading or writing PropIni. Filter boxes are turned
    ''' off, combos go back to "なし", and sort keys go to "なし" ascending. The own-office box, the
    ''' period mode radios and the enabled state of the period controls are left as they are.
    ''' </summary>
    Public Shared Sub 検索条件の初期化(dlg As dlg実績データCSV出力)

        With dlg
            .cmbサービス種類選択.SelectedIndex = 0
            '対象選択
            .radio両方.Checked = True
            .chk期間指定.Checked = False
            '利用者有効性
            .chk利用者有効性.Checked = False
            .cmb利用者有効性.SelectedIndex = 0
            '要介護度
            .chk要介護度.Checked = False
            .cmb要介護度.SelectedIndex = 0
            '保険者
            .chk保険者名.Checked = False
            .cmb保険者名.SelectedIndex = 0
            '利用者
            .chk利用者名.Checked = False
            .cmb利用者名.SelectedIndex = 0
            '性別
            .chk性別.Checked = False
            .cmb性別.SelectedIndex = 0
            '事業所名
            .chk事業所名.Checked = False
            .cmb事業所名.SelectedIndex = 0
            'ソートキー
            .cmbソートキー1.SelectedIndex = 0
            .radio昇順1.Checked = True
            .cmbソートキー2.SelectedIndex = 0
            .radio昇順2.Checked = True
            '3
            .cmbソートキー3.SelectedIndex = 0
            .radio昇順3.Checked = True

        End With

    End Sub

    ''' <summary>
    ''' Comparer used by List.Sort in Exec. It reads the shared sort keys at compare time, so they
    ''' must not change during a sort.
    ''' </summary>
    Private Class CSV_実績データ_ソート
        Implements IComparer(Of cCSV_実績データ)

        Public Function Compare(x As cCSV_実績データ, y As cCSV_実績データ) As Integer Implements IComparer(Of cCSV_実績データ).Compare
            Dim tmp As Integer

            ' Nothing sorts before any row, and two Nothing entries are equal.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not y Is Nothing Then
                Return -1
            ElseIf Not x Is Nothing AndAlso y Is Nothing Then
                Return 1
            End If

            ' Keys are tried in order and the first non-zero result decides. A 0 after all three
            ' leaves the order to List.Sort, which does not keep the original order of ties.
            tmp = ソート請負Sub(x, y, cCSV_実績データ.DlgCsvSort1, cCSV_実績データ.DlgCsvSort1Order)
            If 0 <> tmp Then
                Return tmp
            End If
            tmp = ソート請負Sub(x, y, cCSV_実績データ.DlgCsvSort2, cCSV_実績データ.DlgCsvSort2Order)
            If 0 <> tmp Then
                Return tmp
            End If
            tmp = ソート請負Sub(x, y, cCSV_実績データ.DlgCsvSort3, cCSV_実績データ.DlgCsvSort3Order)
            If 0 <> tmp Then
                Return tmp
            End If
            Return 0
        End Function
    End Class
End Class
