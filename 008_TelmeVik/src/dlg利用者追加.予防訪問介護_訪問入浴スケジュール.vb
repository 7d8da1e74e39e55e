' Generates test users with plan schedules for two service kinds, number 61 and number 12, so that
' every combination of billing variants gets a record. The first routine nests loops over weekday
' class, allowance, care-fee class and in-month proration. It creates one user per combination,
' then either a monthly or a weekly plan row. The second routine creates a single user and gives
' it one weekly row per combination of staff, bath and same-building variants. In both, each user
' is stored before its insurance-card data and before a monthly-info key whose PK every schedule
' row stores as its foreign key; the ByRef registration base, the last-created user field and the
' optional progress dialog are shared with the caller.
Option Strict Off
Option Explicit On

Imports FirstCare.DB
Imports System.Data.OleDb
Imports FirstCare.データ
Imports FcReports
Imports fc
Imports FcTmgProvider

Partial Public Class dlg利用者追加
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ■テスト用スケジュールの一括生成　[61000]
    ''' </summary>
    Private Sub create61_予防訪問介護スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, _
                                                ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, _
                                                ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                                                ByVal i姓 As String, ByVal i姓_カナ As String, _
                                                ByVal dlg As d請求計算_進行状況)


        ' Added to the caller's running base once per created user, so consecutive registrations
        ' receive non-overlapping ranges of 13.
        Const i利用者レコードの作成数 As Integer = 13 ' 実際に作成されるレコード数 + α

        ' Each array is one axis of the combination; an empty string means the variant is absent,
        ' and later code uses that to decide name parts, proration fields and which office to use.
        Dim Organize_介護予防訪問介護_曜日_Ⅰ_Ⅱ_Ⅲ() As String = {"Ⅰ", "Ⅱ", "Ⅲ"}
        Dim Organize_介護予防訪問介護_介護費区分() As String = {"", "２級"}
        Dim 介護予防訪問介護_介護職員処遇改善加算() As String = {"", "同一"}
        Dim Organize_介護予防訪問介護_月内変化() As String = {"", "日割"}

        ' Name suffixes indexed by the same loop positions as the axes; for example weekday Ⅱ with
        ' proration, allowance and fee class all present gives the given name "Ⅱ日同責".
        Dim 記入項目名第3軸() As String = {"Ⅰ", "Ⅱ", "Ⅲ"}
        Dim フリガナ第3軸() As String = {"21", "22", "23"}
        Dim 記入項目名第1軸() As String = {"", "責"}
        Dim 記入項目名第2軸() As String = {"", "同"}

        ' The dialog is optional; with Nothing no progress is shown. The maximum is the product of
        ' the axis lengths, 2 × 2 × 3 × 2 = 24 users.
        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            dlg.Total利用者数 = Organize_介護予防訪問介護_介護費区分.Length _
                            * 介護予防訪問介護_介護職員処遇改善加算.Length _
                            * Organize_介護予防訪問介護_曜日_Ⅰ_Ⅱ_Ⅲ.Length _
                            * Organize_介護予防訪問介護_月内変化.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Const サービス区分1 = 61
        Dim s種類名称1 As String = c請求_基本.Getサービス種類名称(サービス区分1, _
                                                        en.Getサービス種類名称_オプション.番号つき)
        Dim waribiti As String = ""

        ' Weekly-row counter declared outside all loops, so it keeps increasing across users
        ' instead of restarting per user.
        Dim j週間_PK_居宅 As Integer = 0
        ' Proration start and end days, both day 1, written to the monthly key and to the monthly
        ' rows of prorated users.
        Dim 月単位_基本請求日_開始日 As Integer = 1
        Dim 月単位_基本請求日_終了日 As Integer = 1

        '最初に曜日でループ
        Dim ctr曜日 As New cFor(Of String)(Organize_介護予防訪問介護_曜日_Ⅰ_Ⅱ_Ⅲ, cFor(Of String).en処理順.先頭から)

        ' Loop order is weekday, allowance, care fee, then proration; each cFor's current index is
        ' read inside to pick name and furigana parts, so it must stay within the positions of its
        ' array.
        For Each s曜日 As String In ctr曜日
            '次に加算でループ
            Dim ctr加算 As New cFor(Of String)(介護予防訪問介護_介護職員処遇改善加算, cFor(Of String).en処理順.先頭から)
            For Each s加算 As String In ctr加算
                '次に介護費でループ
                Dim ctr介護費 As New cFor(Of String)(Organize_介護予防訪問介護_介護費区分, cFor(Of String).en処理順.先頭から)
                For Each s介護費 As String In ctr介護費
                    '次に月内有無のループ
                    Dim ctr月内有無 As New cFor(Of String)(Organize_介護予防訪問介護_月内変化, cFor(Of String).en処理順.先頭から)
                    For Each s月内有無 As String In ctr月内有無


                        Dim データ列 As String = ""
                        Dim sフリガナ As String = ""

                        ' Furigana encodes the four loop positions; e.g. proration position 1,
                        ' weekday Ⅰ, fee position 1, allowance position 0 gives "ﾋ1" & "21" & "21"
                        ' & "ﾄﾞｳ0" = "ﾋ12121ﾄﾞｳ0".
                        sフリガナ &= "ﾋ" & ctr月内有無._pInt処理中Index
                        sフリガナ &= フリガナ第3軸(ctr曜日._pInt処理中Index)
                        sフリガナ &= "2" & ctr介護費._pInt処理中Index
                        sフリガナ &= "ﾄﾞｳ" & ctr加算._pInt処理中Index


                        データ列 &= 記入項目名第3軸(ctr曜日._pInt処理中Index)

                        ' Inline two-element array maps the proration position to its suffix:
                        ' nothing for position 0, "日" for position 1.
                        If "" <> s月内有無 Then データ列 &= (New String() {"", "日"})(ctr月内有無._pInt処理中Index)
                        If "" <> s加算 Then データ列 &= 記入項目名第2軸(ctr加算._pInt処理中Index)
                        If "" <> s介護費 Then データ列 &= 記入項目名第1軸(ctr介護費._pInt処理中Index)

                        If "" = データ列 Then データ列 = "無"

                        Dim b利用者追加クラス As cデータ_利用者_基本 = Nothing
                        ' A user with the same family and given name is reported by assertion and
                        ' that combination is skipped entirely, with no monthly key or schedule,
                        ' because Continue For moves on to the next proration value.
                        If Me.find利用者By氏名(i姓, データ列) IsNot Nothing Then
                            fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & データ列)
                            Continue For
                        Else


                            b利用者追加クラス = New cデータ_利用者_基本
                            With b利用者追加クラス
                                .姓 = i姓
                                .名 = データ列
                                .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                                .名_ﾌﾘｶﾞﾅ = sフリガナ
                                .性別 = "男性"

                                .生年月日 = "昭和5年11月1日"

                                .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
                                '前月を入れると、それ以降は「サービス開始」状態になるので、
                                'Tの生データを弄ったときダメだった。
                                .サービス開始日 = d日付関係.翌月または前月(d日付関係.西暦YM_Int2Date月初(i作成年月), -1) '2013年7月以前のみならず、過去すべからく、ならば
                            End With
                            ' Saving the user must come first, since the following steps read
                            ' PK_利用者 from this object.
                            s_create利用者基本情報(adoObj, b利用者追加クラス)

                            ' Advanced before the insurance-card call, so that call receives the
                            ' new base.
                            io利用者連続登録時の基数 += i利用者レコードの作成数

                            '事業所全てのキャッシュに被保険者証の基本情報を一括登録する
                            s_create被保険者証情報(adoObj, _
                                                b利用者追加クラス.PK_利用者, False, _
                                                "要支援２", i居宅介護支援事業所キャッシュ, _
                                                False, False, io利用者連続登録時の基数, False, False)

                            ' Overwritten for each created user, so after the loops it holds the
                            ' last one's PK.
                            mFK_利用者_新規追加後 = b利用者追加クラス.PK_利用者

                            If dlg IsNot Nothing Then
                                With dlg
                                    ' A ProgressBar throws when Value exceeds Maximum, so an extra
                                    ' user is reported by assertion instead of incrementing.
                                    If (.pbar進行状況.Value + 1) > .pbar進行状況.Maximum Then
                                        fc._Assert(False, "利用者カウンタ オーバー？")
                                    Else
                                        .pbar進行状況.Value += 1
                                    End If
                                    .Refresh()
                                    .lblMsg.Text = s種類名称1 & "　" & b利用者追加クラス.姓 & " " & b利用者追加クラス.名 & " を作成中..."
                                    .lblMsg.Refresh()
                                    ' Lets the dialog repaint between users during this long
                                    ' synchronous loop.
                                    _DoEvents()
                                End With
                            End If
                        End If
                        ' Monthly-info key for this user and month; its PK joins the user PK, the
                        ' month value and "0" with underscores, e.g. user 105 gives "105_" + month
                        ' + "_0". Every schedule row below stores it as its foreign key.
                        Dim cTMGキー As New c請求_月単位情報(b利用者追加クラス.PK_利用者, i作成年月)
                        With cTMGキー
                            .PK_XXメイン = b利用者追加クラス.PK_利用者 & "_" & i作成年月 & "_0"
                            .XX_状態 = "暫定"
                            .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
                            .ケアプラン_担当者名 = Me.mデータ_職員.氏名
                            .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode

                            ' Only prorated combinations flag day proration on the key, using the
                            ' shared day-1 range.
                            If "" <> s月内有無 Then
                                .対象_61_給付単位_日割有無 = True
                                .対象_61_給付単位_日割1_開始日 = 月単位_基本請求日_開始日
                                .対象_61_給付単位_日割1_終了日 = 月単位_基本請求日_終了日
                            End If

                            ' Appends a row in T_予定管理_月単位情報 for each cAdo the SelectAppend yields
                            ' and saves the key as plan data.
                            For Each 月単位momoAdo As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                                月単位momoAdo.Append()
                                .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                            Next

                        End With


                        ' Each user gets exactly one schedule row: prorated users a monthly row in
                        ' T_予定管理_居宅月間, the rest a weekly row in T_予定管理_居宅週間.
                        If "" <> s月内有無 Then '月間
                            Dim 月間DB As New c月間DB_データ
                            With 月間DB
                                ' A fresh GUID string serves as each row's update key.
                                .更新キー = System.Guid.NewGuid.ToString
                                .FK_XXメイン = cTMGキー.PK_XXメイン

                                .FK_利用者 = b利用者追加クラス.PK_利用者
                                .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                .対象_サービス種類 = s種類名称1

                                .対象_XX_日割開始日 = 月単位_基本請求日_開始日
                                .対象_XX_日割終了日 = 月単位_基本請求日_終了日


                                ' Fee class "２級" switches the row to the second office in the list
                                ' and its allowance setting; otherwise the first office is used,
                                ' so the list needs at least two entries.
                                If "" <> s介護費 Then
                                    .FK_サービス事業所 = i事業所情報List(1).PK_サービス事業者
                                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(1).詳細_介護予防訪問介護_介護職員処遇改善加算
                                Else
                                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_介護予防訪問介護_介護職員処遇改善加算
                                End If


                                ' Starts at 9:00 on the first day of the target month and lasts
                                ' two hours.
                                .サービス開始日時 = CDate(d日付関係.西暦YMD(d日付関係.西暦YM_Int2Date月初(i作成年月)) & " 9:00")
                                .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)

                                ' The code name is assembled from the variants in a fixed order,
                                ' e.g. "予防訪問介護Ⅱ・２級・同一・日割", then looked up by month start and
                                ' service kind.
                                .対象_サービスコード名称 = "予防訪問介護" & s曜日
                                If s介護費 <> "" Then .対象_サービスコード名称 &= "・" & s介護費
                                If s加算 <> "" Then .対象_サービスコード名称 &= "・" & s加算
                                .対象_サービスコード名称 &= "・日割"
                                .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                                    d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)

                                ' An empty lookup result only raises an assertion; the row is
                                ' still saved with the empty code.
                                If .対象_サービスコード = "" Then _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)

                                ' Weekday class wrapped in parentheses, e.g. "(Ⅲ)".
                                .対象_61_予防訪問介護_介護費区分 = "(" & s曜日 & ")"


                                For Each 月間Ado As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)

                                    月間Ado.Append()
                                    .SaveData_Ado(月間Ado, en.プランまたは実績.プラン)
                                    月間Ado.Update()
                                Next

                            End With


                        Else '週間予定 作成
                            Dim 週間DB As New c週間DB_データ
                            With 週間DB
                                ._対象年月 = i作成年月
                                .更新キー = System.Guid.NewGuid.ToString
                                j週間_PK_居宅 += 1

                                .FK_利用者 = b利用者追加クラス.PK_利用者

                                .FK_プラン_メイン = cTMGキー.PK_XXメイン
                                ' The counter is incremented just before this, so the first weekly
                                ' row ends in "_0001"; because the counter is shared across users,
                                ' the suffix keeps growing, e.g. the third weekly row gets
                                ' "_0003".
                                .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(j週間_PK_居宅, "0000")

                                ' Same office choice as in the monthly branch: second office for
                                ' fee class "２級", first office otherwise.
                                If "" <> s介護費 Then
                                    .FK_サービス事業所 = i事業所情報List(1).PK_サービス事業者
                                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(1).詳細_介護予防訪問介護_介護職員処遇改善加算
                                Else
                                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_介護予防訪問介護_介護職員処遇改善加算
                                End If
                                .対象_サービス種類 = s種類名称1

                                Dim サービス名 As String = "予防訪問介護" & s曜日
                                Dim hoge As String = ""

                                If "" <> s介護費 Then hoge &= "・" & s介護費
                                If "" <> s加算 Then hoge &= "・" & s加算

                                ' Weekday class maps to a day: Ⅰ Monday, Ⅱ Tuesday, Ⅲ Wednesday.
                                If "Ⅰ" = s曜日 Then
                                    .対象_曜日 = "月曜日"
                                ElseIf "Ⅱ" = s曜日 Then
                                    .対象_曜日 = "火曜日"
                                ElseIf "Ⅲ" = s曜日 Then
                                    .対象_曜日 = "水曜日"
                                End If

                                ' Weekly rows use a fixed date literal at 9:00 and a two-hour
                                ' span.
                                .サービス開始日時 = "2099-01-01 9:00"
                                .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)

                                ' Unlike the monthly name, no "・日割" suffix is added; e.g. weekday
                                ' Ⅰ with allowance only gives "予防訪問介護Ⅰ・同一".
                                .対象_サービスコード名称 = サービス名 & hoge


                                .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                                    d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)


                                If .対象_サービスコード = "" Then _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)

                                .対象_61_予防訪問介護_介護費区分 = "(" & s曜日 & ")"


                                ' Appends and updates a weekly row for each cAdo yielded by the
                                ' SelectAppend.
                                For Each adoObj内 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)

                                    adoObj内.Append()
                                    .SaveData_Ado(adoObj内)
                                    adoObj内.Update()
                                Next

                            End With

                        End If '週間と月間の「判断」


                    Next
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' ■テスト用スケジュールの一括生成　[12000]
    ''' </summary>
    Private Sub create12_訪問入浴スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, _
                                            ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, _
                                            ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                                            ByVal i姓 As String, ByVal i姓_カナ As String, _
                                            ByVal dlg As d請求計算_進行状況)


        Const i利用者レコードの作成数 As Integer = 13 ' 実際に作成されるレコード数 + α

        ' Three binary axes give 2 × 2 × 2 = 8 weekly rows, all for the single user created below.
        Dim 訪問入浴_職員区分() As String = {"", "職員のみ"}
        Dim 訪問入浴_入浴区分() As String = {"", "部分浴"}
        Dim 訪問入浴_同一建物() As String = {"", "同一"}


        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            ' Only one user is created, so the progress maximum is 1.
            dlg.Total利用者数 = 1
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Const サービス区分1 = 12
        Dim s種類名称1 As String = c請求_基本.Getサービス種類名称(サービス区分1, _
                                                        en.Getサービス種類名称_オプション.番号つき)

        Dim b利用者追加クラス As cデータ_利用者_基本 = Nothing
        Const i利用者名 = "一郎"
        ' If the user already exists, the routine stops after an assertion and creates neither the
        ' monthly key nor any weekly rows.
        If Me.find利用者By氏名(i姓, i利用者名) IsNot Nothing Then
            fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & i利用者名)
            Exit Sub
        Else
            b利用者追加クラス = New cデータ_利用者_基本
            With b利用者追加クラス
                .姓 = i姓
                .名 = i利用者名
                .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                .名_ﾌﾘｶﾞﾅ = "ｲﾁﾛｳ"""
                .性別 = "男性"

                .生年月日 = "昭和5年5月12日"

                .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
                '前月を入れると、それ以降は「サービス開始」状態になるので、
                'Tの生データを弄ったときダメだった。
                .サービス開始日 = d日付関係.翌月または前月(d日付関係.西暦YM_Int2Date月初(i作成年月), -1) '2013年7月以前のみならず、過去すべからく、ならば
            End With
            Me.s_create利用者基本情報(adoObj, b利用者追加クラス)


            ' Same advance of the registration base by 13 as in the first routine, done before the
            ' insurance-card call.
            io利用者連続登録時の基数 += i利用者レコードの作成数

            '事業所全てのキャッシュに被保険者証の基本情報を一括登録する
            s_create被保険者証情報(adoObj, _
                                b利用者追加クラス.PK_利用者, False, _
                                "要介護１", i居宅介護支援事業所キャッシュ, _
                                False, False, io利用者連続登録時の基数, False, False)

            mFK_利用者_新規追加後 = b利用者追加クラス.PK_利用者

            If dlg IsNot Nothing Then
                With dlg
                    .pbar進行状況.Value += 1
                    .Refresh()
                    .lblMsg.Text = s種類名称1 & "　" & b利用者追加クラス.姓 & " " & b利用者追加クラス.名 & " を作成中..."
                    .lblMsg.Refresh()
                    _DoEvents()
                End With
            End If
        End If

        '請求_月単位情報
        Dim cTMGキー As New c請求_月単位情報(b利用者追加クラス.PK_利用者, i作成年月)
        ' Created once outside the loops, so all eight weekly rows reference the same key PK.
        With cTMGキー
            .PK_XXメイン = b利用者追加クラス.PK_利用者 & "_" & i作成年月 & "_0"
            .XX_状態 = "暫定"
            .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
            .ケアプラン_担当者名 = Me.mデータ_職員.氏名
            .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode
            For Each 月単位momoAdo As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                月単位momoAdo.Append()
                .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
            Next
        End With


        ' Counter for the weekly PK suffix, running from "_0001" to "_0008" for this user.
        Dim j週間_PK_居宅 As Integer = 0
        Dim ctr1 As New cFor(Of String)(訪問入浴_職員区分, cFor(Of String).en処理順.先頭から)

        For Each s1 As String In ctr1

            Dim ctr2 As New cFor(Of String)(訪問入浴_入浴区分, cFor(Of String).en処理順.先頭から)
            For Each s2 As String In ctr2

                Dim ctr3 As New cFor(Of String)(訪問入浴_同一建物, cFor(Of String).en処理順.先頭から)
                For Each s3 As String In ctr3

                    '1週間分の文字列
                    Dim w1週間分文字列 As String = ""

                    ' Variant suffix in fixed order; e.g. staff-only and same-building give
                    ' "・職員のみ・同一", so the code name becomes "訪問入浴・職員のみ・同一".
                    If "" <> s1 Then w1週間分文字列 &= "・" & s1
                    If "" <> s2 Then w1週間分文字列 &= "・" & s2
                    If "" <> s3 Then w1週間分文字列 &= "・" & s3


                    Dim w週間 As New c週間DB_データ
                    With w週間
                        ._対象年月 = i作成年月
                        .更新キー = System.Guid.NewGuid.ToString
                        j週間_PK_居宅 += 1

                        .FK_利用者 = b利用者追加クラス.PK_利用者
                        .FK_プラン_メイン = cTMGキー.PK_XXメイン
                        .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(j週間_PK_居宅, "0000")


                        .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                        .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_訪問入浴_介護職員処遇改善加算
                        .対象_サービス種類 = s種類名称1
                        ' Weekday defaults to Monday. The first present variant, checked in the
                        ' order staff, bath, building, picks Tuesday, Wednesday or Thursday; e.g.
                        ' bath and building present gives Wednesday.
                        .対象_曜日 = "月曜日"
                        If "" <> s1 Then
                            .対象_曜日 = "火曜日"
                            .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                        ElseIf "" <> s2 Then
                            .対象_曜日 = "水曜日"
                        ElseIf "" <> s3 Then
                            .対象_曜日 = "木曜日"
                        End If

                        ' Start is 9:00 on a fixed date plus two hours per present variant; e.g.
                        ' staff and building present give 13:00, and the end is one hour after the
                        ' start.
                        .サービス開始日時 = "2099-01-01 9:00"
                        If "" <> s1 Then .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                        If "" <> s2 Then .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                        If "" <> s3 Then .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)

                        .サービス終了日時 = DateAdd(DateInterval.Hour, 1, .サービス開始日時)

                        Dim サービス名 As String = "訪問入浴"
                        サービス名 &= w1週間分文字列

                        .対象_サービスコード名称 = サービス名
                        .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                            d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)

                        ' An empty code raises an assertion, but the row is still written.
                        If .対象_サービスコード = "" Then _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)


                        For Each adoObj内 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)


                            ' Each write saves a fresh copy made by Clone from the prepared row,
                            ' not the prepared object itself.
                            Dim new週間DB As New c週間DB_データ
                            new週間DB.Clone(w週間)

                            adoObj内.Append()
                            new週間DB.SaveData_Ado(adoObj内)
                            adoObj内.Update()
                        Next

                    End With

                Next
            Next

        Next

    End Sub

End Class
