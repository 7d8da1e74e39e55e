' Copies each user's previous-month medical home-nursing schedules into a target month.
' check前月のスケジュール first reads the previous month's actual and non-trial plan monthly billing
' records, weekly schedules and information-provision monthly entries into the per-user objects of
' the full user dictionary. It registers every usable user in w月展開データ_Dic and then flags users
' whose directive periods do not cover the target month. update対象月のスケジュール later uses those objects
' and flags to append new plan rows under a new main key, plus actual rows when asked, and records
' each copied user in List複写した利用者. The caller must set 対象年月YYYYMM_Int before either method runs,
' and run the check before the update.
Option Explicit On

Public Class c医療_前月からの一括スケジュール複写Manager
    '*****************************************************************************************
    public 対象年月YYYYMM_Int as integer
    public is医療スケジュール複写可能の利用者 as Boolean = False
    ''' <summary>
    ''' Receives each user for whom update対象月のスケジュール wrote data; only its count is read, by the H26
    ''' message.
    ''' </summary>
    public List複写した利用者 as new List(of dスケジュールの一括月展開_居宅版専用.c月展開用_利用者)


    '#### 医療前月の実績と予定データ取得 ####
    Public Sub check前月のスケジュール(
        ByVal w前月 As Integer, ByVal w前月_月末日 As Date,
        ByVal i対象年月YYYYMM_Int As Integer,
        ByRef adoObj As cAdo,
        ByRef i全利用者_月展開データ_リスト As Dictionary(Of String, dスケジュールの一括月展開_居宅版専用.c月展開用_利用者),
        ByRef wFK_利用者リスト As cSqlString,
        ByRef w月展開データ_Dic As Dictionary(Of String, dスケジュールの一括月展開_居宅版専用.c月展開用_利用者)      ' check関数の中で変更後のw月展開データ_Dicを返す
        )

        ' w前月 is put straight into the SQL filters, so it must be in the same YYYYMM form as the
        ' stored [対象年月]. Each pass looks users up in i全利用者_月展開データ_リスト and fills their 前月以前_
        ' fields. The dictionary order matters: actual monthly info, plan monthly info, weekly
        ' rows, actual then plan information-provision entries, and finally the directive-period
        ' check.
        Dim w前月データ月単位請求情報 As cAdo
        Dim w利用者ID As String
        Dim wKey利用者 As dスケジュールの一括月展開_居宅版専用.c月展開用_利用者

        '---------------------------------------
        '#### 実績の前月分の取得 ####
        '---------------------------------------
        '前月分の実績の月単位情報取得
        For Each w前月データ月単位請求情報 In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), _
                                                           String.Format("[対象年月] = '{0}'", w前月), "", adoObj)
            ' One row per previous-month actual monthly-unit record; rows whose FK_利用者 is not in
            ' the full user list are skipped below.
            w利用者ID = w前月データ月単位請求情報.GetString("FK_利用者")

            If i全利用者_月展開データ_リスト.TryGetValue(w利用者ID, wKey利用者) = False Then Continue For
            With wKey利用者

                'フォームに表示される月の前月に月間スケジュールの複写を実施可能な利用者でないなら次の人へ
                If .is医療の月間スケジュール複写可能() = False Then Continue For

                'wKey利用者＝DBから取得した実績データをdictionaryに格納(一旦価格だけ取得)
                .前月以前_月単位メイン_医療 = New c医療_請求_月単位情報("", 0)
                ' A fresh object is loaded from the row, so the main is replaced even if a record
                ' was read for this user earlier in the loop.
                .前月以前_月単位メイン_医療.LoadData_Ado(w前月データ月単位請求情報)

                ' A record with no input leaves Is実績_医療 False. The plan pass below may then
                ' install the plan record as the main, although this unused actual record stays
                ' assigned until that happens.
                If .前月以前_月単位メイン_医療._Isデータ入力あり = False Then Continue For   '入力なしWARNING
                ' Is実績_医療 decides three things later: whether the plan pass replaces the main,
                ' whether the user joins the actual-entry query, and whether the plan
                ' information-provision entry is skipped.
                .Is実績_医療 = True
                ' Registers the user for expansion as soon as any usable actual record exists.
                check医療_月展開可能(wKey利用者, w月展開データ_Dic)

            End With
        Next

        'フォームに表示される月の前月の予定のデータを取得するための対象利用者IDを取得
        wFK_利用者リスト = New cSqlString
        ' Collects every user's key, copyable or not, so the plan query is limited to users in the
        ' dictionary; with an empty dictionary the query is skipped by the IsEmpty test.
        For Each w利用者 As KeyValuePair(Of String, dスケジュールの一括月展開_居宅版専用.c月展開用_利用者) In i全利用者_月展開データ_リスト
            wFK_利用者リスト.Add(w利用者.Value.cr.PK_Key, True, "'", ",", "")
        Next
        '---------------------------------------
        '#### 予定の前月分の取得 ####
        '---------------------------------------
        '前月分の予定の月単位情報取得
        If wFK_利用者リスト.IsEmpty = False Then
            ' Trial-calculation plans (状態 '試算') are excluded, so only plans in another state can
            ' be copied.
            For Each w前月データ月単位請求情報 In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), _
                                                               String.Format("[対象年月] = '{0}' And [状態] <> '試算' {1}", w前月, wFK_利用者リスト.Text("FK_利用者", True, False)), "", adoObj)
                w利用者ID = w前月データ月単位請求情報.GetString("FK_利用者")

                If i全利用者_月展開データ_リスト.TryGetValue(w利用者ID, wKey利用者) = False Then Continue For
                With wKey利用者
                    'フォームに表示される月の前月に月間スケジュールの複写を実施可能な利用者でないなら次の人へ
                    If .is医療の月間スケジュール複写可能() = False Then Continue For

                    'wKey利用者＝DBから取得した予定データをdictionaryに格納(一旦価格だけ取得)
                    ' **************　追加　実績が入力されていれば、予定は見ない。**************
                    .前月以前_月単位_試算でない予定メイン_医療 = New c医療_請求_月単位情報("", 0)
                    ' The plan is always kept separately, because its FK_メイン is what the weekly
                    ' and plan-monthly passes match against, even when an actual record exists.
                    .前月以前_月単位_試算でない予定メイン_医療.LoadData_Ado(w前月データ月単位請求情報)
                    ' Actual wins over plan. For example, a user with both an input actual record
                    ' and a plan keeps the actual record as the main, while the plan object is
                    ' still stored for key matching.
                    If .Is実績_医療 = False Then
                        .前月以前_月単位メイン_医療 = .前月以前_月単位_試算でない予定メイン_医療
                    End If
                    ' Registration also happens for plan-only users.
                    check医療_月展開可能(wKey利用者, w月展開データ_Dic)
                End With
            Next
        End If
        '---------------------------------------
        '#### 前月分の週間スケジュール取得 ####
        '---------------------------------------
        '前月分のスケジュール取得のためc医療_週間DB_データのPK_メインを検索条件にする
        '前月分の実績スケジュール取得：dictionaryのFK_メイン_実績とc医療_週間DB_データのPK_メインが一緒のもの
        '前月分の予定スケジュール取得：dictionaryのFK_メイン_予定とc医療_週間DB_データのPK_メインが一緒のもの

        '#### T_週間予定とT_実績週間スケジュールを1枚にする####
        '####　2012.04.12 現在はまだT_週間予定しかないのでT_週間予定のデータで実装。　####


        For Each w前月データ予定DB As cAdo In New SelectAll(c医療_週間DB_データ._TBL名, String.Format("[FK_メイン] Like '%[_]{0}[_]%'", w前月), "", adoObj)
            ' Reads weekly rows whose FK_メイン contains the previous month between literal
            ' underscores; [_] escapes the LIKE wildcard. With w前月 = 201403, a key containing
            ' _201403_ matches.
            w利用者ID = w前月データ予定DB.GetString("FK_利用者")
            Dim wメインKey As String = w前月データ予定DB.GetString("FK_メイン")

            ' Weekly rows are kept only for users who have a non-trial plan whose FK_メイン equals
            ' the row's key, and who allow weekly copying. Rows from other plan mains of the same
            ' month are dropped.
            If i全利用者_月展開データ_リスト.TryGetValue(w利用者ID, wKey利用者) = False Then Continue For
            With wKey利用者

                'フォームに表示される月の前月に月間スケジュールがないのなら次の人へ
                If .前月以前_月単位_試算でない予定メイン_医療 Is Nothing = True OrElse wメインKey <> .前月以前_月単位_試算でない予定メイン_医療.FK_メイン Then Continue For
                'フォームに表示される月の前月に週間スケジュールの複写を実施可能な利用者でないなら次の人へ
                If Not .is医療の週間スケジュール複写可能() Then Continue For

                ' ******************** 追加 ********************
                ' 実績が存在する月を予定として複写した時の追加処理
                Dim w週間スケジュール As c医療_週間DB_データ = new c医療_週間DB_データ
                ' The loaded row is re-evaluated for the target month's add-ons before being kept,
                ' so the copied weekly data reflects i対象年月YYYYMM_Int rather than the previous
                ' month.
                w週間スケジュール.LoadData_Ado(w前月データ予定DB)

                'もともと自動設定されている週間サービス種類情報を見直す
                w週間スケジュール.s_再Setサービス事業所体制加算(i対象年月YYYYMM_Int)

                ' The list is created lazily, so a user with no matching weekly rows keeps Nothing
                ' here; the final pass and the update method treat Nothing as empty.
                If .前月以前_週間スケジュール_リスト_医療 Is Nothing Then .前月以前_週間スケジュール_リスト_医療 = New List(Of c医療_週間DB_データ)
                .前月以前_週間スケジュール_リスト_医療.Add(w週間スケジュール)
                check医療_月展開可能(wKey利用者, w月展開データ_Dic)
            End With
        Next

        '#### T_月間実績判定 ####
        wFK_利用者リスト = New cSqlString

        ' Rebuilds the key list with only users who have actual data, so the actual monthly query
        ' below reads just their entries.
        For Each w利用者 As KeyValuePair(Of String, dスケジュールの一括月展開_居宅版専用.c月展開用_利用者) In i全利用者_月展開データ_リスト
            If w利用者.Value.Is実績_医療 = True Then
                wFK_利用者リスト.Add(w利用者.Value.cr.PK_Key, "'", ",", "")
            End If
        Next


        '---------------------------------------
        '#### 前月分の月単位スケジュール　スケジュールの取得 ####
        '---------------------------------------

        '前月分の月間スケジュール取得
        '前月分の実績月間スケジュール取得：dictionaryのFK_メイン_実績とc医療_月間DB_データのPK_メインが一緒のもの
        If wFK_利用者リスト.IsEmpty = False Then
            ' The range runs from the first day of the previous month to 23:59:59 of its last day,
            ' and is filtered by the key list built above.
            For Each w前月メインDB As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), _
                                                    String.Format("[サービス開始日時] Between '{0}' And '{1} 23:59:59' {2}",
                                                                  d日付関係.西暦YMD(d日付関係.月初(w前月)),
                                                                  d日付関係.西暦YMD(d日付関係.月末(w前月)),
                                                                  wFK_利用者リスト.Text("FK_利用者", True, False)), "", adoObj)

                Dim w利用者ID2 As String = w前月メインDB.GetString("FK_利用者")
                If i全利用者_月展開データ_リスト.TryGetValue(w利用者ID2, wKey利用者) = False Then Continue For
                With wKey利用者

                    Dim w前月_月間スケジュール As New c医療_月間DB_データ
                    ' The row is loaded before the copyability check, but it is only kept when the
                    ' user is copyable and the entry is an information-provision charge.
                    w前月_月間スケジュール.LoadData_Ado(w前月メインDB)

                    'フォームに表示される月の前月に月間スケジュールの複写を実施可能な利用者でないなら次の人へ
                    If .is医療の月間スケジュール複写可能() = False Then Continue For

                    ' Only information-provision entries are carried over. If several match, each
                    ' overwrites the last, so the final row read wins.
                    If w前月_月間スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
                        .前月以前_情報提供療養費_スケジュール_医療 = w前月_月間スケジュール    '実績に月あたり１件のみ
                        ' Finding an actual information-provision entry also marks the user as
                        ' having actual data, even when no monthly-unit actual record set this
                        ' flag.
                        .Is実績_医療 = True
                        check医療_月展開可能(wKey利用者, w月展開データ_Dic)
                    End If
                End With
            Next
        End If

        '予定の前月分の月間スケジュールはT_月間スケジュールから読む。

        wFK_利用者リスト = New cSqlString
        For Each w利用者 As KeyValuePair(Of String, dスケジュールの一括月展開_居宅版専用.c月展開用_利用者) In i全利用者_月展開データ_リスト
            If w利用者.Value.前月以前_月単位_試算でない予定メイン_医療 Is Nothing = False Then
                If w利用者.Value.Is実績_医療 = False Then
                    wFK_利用者リスト.Add(w利用者.Value.cr.PK_Key, "'", ",", "")
                End If
            End If
        Next

        Dim w月末日 As Date = d日付関係.西暦YMD_Date(d日付関係.月末(w前月))
        ' Uses the same date range as the actual query, but reads the plan monthly table.
        For Each w前月予定月間DB As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), _
                                        String.Format("[サービス開始日時] Between '{0}' And '{1} 23:59:59' {2}",
                                                      d日付関係.西暦YMD(d日付関係.月初(w前月)),
                                                      d日付関係.西暦YMD(d日付関係.月末(w前月)),
                                                      wFK_利用者リスト.Text("FK_利用者", True, False)), "", adoObj)
            Dim w利用者ID2 As String = w前月予定月間DB.GetString("FK_利用者")
            Dim wフォーマット As String = w前月予定月間DB.GetString("FK_メイン")
            'フォームに表示されている月の前月に月間スケジュールがないのなら次の人へ
            If i全利用者_月展開データ_リスト.TryGetValue(w利用者ID2, wKey利用者) = False Then Continue For
            With wKey利用者

                ' The entry must belong to the same plan main that was chosen for this user;
                ' entries under other main keys are ignored.
                If .前月以前_月単位_試算でない予定メイン_医療 Is Nothing = True OrElse wフォーマット <> .前月以前_月単位_試算でない予定メイン_医療.FK_メイン Then Continue For
                ' Users with actual data take their information-provision entry from the actual
                ' query only, so the plan entry cannot override it here.
                If .Is実績_医療 Then Continue For        '実績データが作成される月に関しては実績月間から月間予定を算出する。ここでは実績データは作られないので実績と同内容の予定を作る。
                If Not .is医療の月間スケジュール複写可能 Then Continue For

                '---------------------------------------
                '#### 前月分の月間スケジュール取得 ####
                '---------------------------------------
                '前月分の予定月間スケジュール取得：dictionaryのFK_メイン_予定とc医療_月間DB_データのPK_メインが一緒のもの

                Dim w前月_月間スケジュール As New c医療_月間DB_データ
                w前月_月間スケジュール.LoadData_Ado(w前月予定月間DB)

                ' The same information-provision rule as the actual side applies: only that
                ' category is kept, and the last match wins.
                If w前月_月間スケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
                    .前月以前_情報提供療養費_スケジュール_医療 = w前月_月間スケジュール    '実績に月あたり１件のみ
                    check医療_月展開可能(wKey利用者, w月展開データ_Dic)
                End If
            End With

        Next

        ' Final pass over registered users only; it sets the two flags that make update対象月のスケジュール
        ' write plan rows but no actual rows.
        For Each w月展開データ As KeyValuePair(Of String, dスケジュールの一括月展開_居宅版専用.c月展開用_利用者) In w月展開データ_Dic
            With w月展開データ.Value
                If .前月以前_月単位メイン_医療 Is Nothing = False Then
                    ' A main whose FK_利用者 is empty is not evaluated. A main with no input and no
                    ' weekly rows is skipped as nothing to copy.
                    If "" <> .前月以前_月単位メイン_医療.FK_利用者 Then
                        '機能再考　実績のスケジュールがある時は、予定だけなくても（＝実績だけある月）は複写できるべき
                        If (.前月以前_月単位メイン_医療._Isデータ入力あり = False) AndAlso (.前月以前_週間スケジュール_リスト_医療 Is Nothing OrElse .前月以前_週間スケジュール_リスト_医療.Count = 0) Then Continue For

                        'データ入力ありの場合に、スケジュール指示期間が存在しない場合は、複写対象外とする。(現在はスケジュールの複写対象外としているてるだけで「価格」は複写対象としている)
                        '対象年月の月初～月末の間に。指示期間開始～終了、指示期間２開始～終了が１つ以上存在しない場合は複写できない。
                        Dim w対象月月初 As Date = d日付関係.月初(i対象年月YYYYMM_Int)
                        ' Uses the last moment of the target month so that periods ending on the
                        ' last day still count as overlapping.
                        Dim w対象月月末 As Date = d日付関係.月末_最終時間(w対象月月初)
                        ' Directive periods are checked separately: general periods (two ordinary,
                        ' two special) and psychiatric periods (two ordinary, two special). The
                        ' same checker instances are queried per date further down, after these
                        ' calls.
                        Dim w一般指示期間ありCheck As New c医療_スケジュール指示期間内Checker
                        Dim w精神科指示期間ありCheck As New c医療_スケジュール指示期間内Checker

                        Dim w一般指示期間あり As Boolean = True
                        Dim w精神科指示期間あり As Boolean = True
                        With .前月以前_月単位メイン_医療
                            w一般指示期間あり = w一般指示期間ありCheck.check月展開後の月に指示期間存在(w対象月月初, w対象月月末, .指示期間_開始, .指示期間_終了, _
                                                                                                      .指示期間２_開始, .指示期間２_終了, .特別指示１_開始, .特別指示１_終了, _
                                                                                                      .特別指示２_開始, .特別指示２_終了)
                            w精神科指示期間あり = w精神科指示期間ありCheck.check月展開後の月に指示期間存在(w対象月月初, w対象月月末, .精神指示期間_開始, .精神指示期間_終了, _
                                                                                                        .精神指示期間２_開始, .精神指示期間２_終了, .精神特別指示１_開始, .精神特別指示１_終了, _
                                                                                                        .精神特別指示２_開始, .精神特別指示２_終了)
                        End With
                        ' Actual creation is blocked only when neither the general nor the
                        ' psychiatric periods touch the target month.
                        If w一般指示期間あり = False AndAlso w精神科指示期間あり = False Then
                            .Is医療_指示書期間なしのため実績作成不可 = True
                        End If

                        '指示期間がない時は、実績は作成できないが、予定の設定はしておく(スケジュールを作成、取り込み時に該当データがないWARNING出すため)
                        If .Is医療_指示書期間なしのため実績作成不可 = False Then
                            ' Builds every target-month date that falls on a weekly row's weekday.
                            ' For example, one Monday row in a month with four Mondays gives four
                            ' dates, and two rows on one weekday give duplicates.
                            Dim w対象年月内全日付 As New List(Of Date)
                            If .前月以前_週間スケジュール_リスト_医療 Is Nothing Then .前月以前_週間スケジュール_リスト_医療 = New List(Of c医療_週間DB_データ)
                            For Each w週間 As c医療_週間DB_データ In .前月以前_週間スケジュール_リスト_医療
                                '指定年月内の曜日まで同じの全日付を取得
                                For wDay As Integer = 1 To d日付関係.日付D_Int(w対象月月末)
                                    ' Dates are built from the field 対象年月YYYYMM_Int while the day
                                    ' count comes from i対象年月YYYYMM_Int, so both must hold the same
                                    ' month.
                                    Dim w対象日 As Date = d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, wDay)
                                    Dim w対象日曜日 As String = d日付関係.曜日_String(w対象日)
                                    If (w対象日曜日 = w週間.曜日) Then
                                        w対象年月内全日付.Add(w対象日)
                                    End If
                                Next
                            Next
                            For Each w日付 As Date In w対象年月内全日付
                                ' A date passes if either checker covers it. The first date
                                ' outside both sets the out-of-period flag and stops the scan.
                                If (w一般指示期間ありCheck.isスケジュールが指示期間内(w日付)) OrElse _
                                    (w精神科指示期間ありCheck.isスケジュールが指示期間内(w日付)) Then
                                Else
                                    .Is医療_指示書期間外医療あり実績作成不可 = True
                                    Exit For
                                End If
                            Next
                        End If

                    End If
                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' Adds the user to the expansion dictionary once, keyed by PK_Key; repeated calls for the same
    ''' user do not duplicate the entry. The expandable flag and s_reset月展開_不可(True) are still
    ''' applied on every call, so later passes re-apply them.
    ''' </summary>
    Private Sub check医療_月展開可能(ByRef value As dスケジュールの一括月展開_居宅版専用.c月展開用_利用者, ByRef w月展開データ_Dic As Dictionary(Of String, dスケジュールの一括月展開_居宅版専用.c月展開用_利用者))
        Dim w As dスケジュールの一括月展開_居宅版専用.c月展開用_利用者 = value
        Dim wKey利用者Temp As dスケジュールの一括月展開_居宅版専用.c月展開用_利用者 = Nothing
        If w月展開データ_Dic.TryGetValue(w.cr.PK_Key, wKey利用者Temp) = False Then w月展開データ_Dic.Add(w.cr.PK_Key, value)
        w.Isデフォルト_月展開可能 = True
        w.s_reset月展開_不可(True)
    End Sub
    '#### 2008/08/21 T_月間スケジュールに新規データの作成をする ####
    Public Sub update対象月のスケジュール(ByVal w請求計算情報 As c請求_利用者情報, ByVal w利用者データ As dスケジュールの一括月展開_居宅版専用.c月展開用_利用者, ByVal wメインキー値 As String, ByVal mIs実績にも反映 As Boolean, ByRef adoObj As cAdo)
        ' Writes one user's target-month data in a fixed order. The order is care monthly-unit
        ' info, medical monthly-unit plan and optional actual, weekly plan, the
        ' information-provision entry, generated monthly plan entries, and optional actual monthly
        ' entries. 前月以前_月単位メイン_医療 must not be Nothing, because it is dereferenced at once.
        Dim w予定請求計算情報 As c医療_請求_利用者情報

        ' Users whose previous-month main has an empty FK_利用者 get nothing written and are not
        ' added to List複写した利用者.
        If "" <> w利用者データ.前月以前_月単位メイン_医療.FK_利用者 Then      '前月の履歴が存在し

            '介護スケジュールが展開不可でない場合は、月単位情報を作成する(手入力を月間実績で使用するため、何も入力されていなくても必要)
            If w利用者データ.Is介護スケジュール_展開不可 = False Then
                ' Care monthly-unit info is written even when no medical data was entered, since
                ' manual inputs on the monthly actual screen rely on it.
                save介護スケジュールの月単位情報(w請求計算情報, w利用者データ, wメインキー値, mIs実績にも反映, adoObj)
            End If

            '------------------------------------------------
            '　月単位情報
            '------------------------------------------------
            'w請求計算情報with等に変数で全部持たせて関数の引数に渡せば新規に作成したデータのsave
            '等の処理をする時に追加の変数渡しが省略できる

            w予定請求計算情報 = New c医療_請求_利用者情報
            With w予定請求計算情報
                ' The previous month's monthly-unit object becomes the new plan record, and its
                ' keys, month and state are overwritten below.
                .DB月単位情報_予定 = w利用者データ.前月以前_月単位メイン_医療

                With .DB月単位情報_予定
                    'メインキー
                    .更新キー = System.Guid.NewGuid().ToString
                    .FK_メイン = wメインキー値
                    .FK_利用者 = w利用者データ.cr.PK_Key
                    .対象年月 = w利用者データ.月展開_対象年月YYYYMM_Int
                    ' The state stays 暫定 unless actual rows are requested and neither
                    ' directive-period flag was set by check前月のスケジュール, in which case it becomes
                    ' 確定.
                    .状態 = "暫定"
                    If mIs実績にも反映 Then
                        If w利用者データ.Is医療_指示書期間なしのため実績作成不可 = False Then
                            If w利用者データ.Is医療_指示書期間外医療あり実績作成不可 = False Then
                                .状態 = "確定"
                            End If
                        End If
                    End If
                    ' Fields that must not carry over are reset for the target month on the plan
                    ' side.
                    .Reset前月からの複写による初期化する項目(対象年月YYYYMM_Int, en.プランまたは実績.プラン)

                End With

                Dim w予定データ月単位請求情報 As cAdo
                ' Each iteration of the append loop adds one new row and saves the plan
                ' monthly-unit record into it.
                For Each w予定データ月単位請求情報 In New SelectAppend(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), adoObj)
                    w予定データ月単位請求情報.Append()
                    .DB月単位情報_予定.SaveData_Ado(w予定データ月単位請求情報, False)
                Next

                '実績データが存在した月間スケジュールは実績データも作成する
                If mIs実績にも反映 = True Then

                    If w利用者データ.Is医療_指示書期間なしのため実績作成不可 = False Then
                        If w利用者データ.Is医療_指示書期間外医療あり実績作成不可 = False Then
                            ' Actual monthly-unit info is written only when the previous month had
                            ' entered data, because a record with no input may just be a copied
                            ' plan.
                            If w利用者データ.前月以前_月単位メイン_医療._Isデータ入力あり = True Then   '前月データの月単位情報で入力ありの場合(入力なしは、ただの前月の予定複写の可能性あり）

                                ' The actual record starts from the plan record just saved, then
                                ' gets its own update key and state.
                                .DB月単位情報_実績 = .DB月単位情報_予定

                                'メインキー
                                With .DB月単位情報_実績
                                    .更新キー = System.Guid.NewGuid().ToString
                                    .状態 = "確定"

                                    ' State 確定 and no exclusion mark are the defaults. In 居宅支援
                                    ' mode the 暫定 default overrides the state, and the
                                    ' billing-exclusion default sets "1".
                                    .請求外フラグ = ""
                                    If Is居宅支援モード Then
                                        If mCashManager.m初期値情報.実績_初期値_暫定 = True Then
                                            .状態 = "暫定"
                                        End If
                                    End If

                                    If mCashManager.m初期値情報.実績_初期値_請求対象外 Then
                                        .請求外フラグ = "1"
                                    End If

                                End With

                                Dim w実績データ月単位請求情報 As cAdo
                                For Each w実績データ月単位請求情報 In New SelectAppend(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), adoObj)
                                    w実績データ月単位請求情報.Append()
                                    .DB月単位情報_実績.SaveData_Ado(w実績データ月単位請求情報, True)
                                Next

                            End If
                        End If
                    End If

                End If

                '------------------------------------------------
                '  週間予定、月間予定、月間実績(もしあれば)処理
                '------------------------------------------------
                If w利用者データ.前月以前_週間スケジュール_リスト_医療 Is Nothing Then w利用者データ.前月以前_週間スケジュール_リスト_医療 = New List(Of c医療_週間DB_データ)
                ' The weekly list is made non-Nothing so the Count test and the monthly expansion
                ' loop can run on it.
                .DB週間予定_リスト = w利用者データ.前月以前_週間スケジュール_リスト_医療
                If .DB週間予定_リスト.Count > 0 Then

                    Dim w週間スケジュールDB As cAdo
                    '2014.01.01 実績データになることもあるので複写時に週間予定から週間実績も作る。
                    For Each w週間スケジュールDB In New SelectAppend(c医療_週間DB_データ._TBL名, adoObj)

                        For Each w週間予定 As c医療_週間DB_データ In .DB週間予定_リスト
                            ' Each weekly row gets a new update key and the new main key before
                            ' saving, which moves the copies under the target month's main.
                            w週間予定.更新キー = System.Guid.NewGuid().ToString
                            w週間予定.FK_メイン = wメインキー値

                            w週間スケジュールDB.Append()
                            w週間予定.SaveData_Ado(w週間スケジュールDB)
                        Next
                    Next
                End If

                '### 2009/09/07 情報提供療養費スケジュール対応 ###
                If w利用者データ.前月以前_情報提供療養費_スケジュール_医療 Is Nothing = False Then
                    ' The information-provision entry is added before the weekly expansion, so the
                    ' loop below re-dates only that entry.
                    .DB月間予定_リスト.Add(w利用者データ.前月以前_情報提供療養費_スケジュール_医療)
                    For Each w予定_情報 As c医療_月間DB_データ In .DB月間予定_リスト

                        With w予定_情報
                            .更新キー = System.Guid.NewGuid().ToString
                            .FK_メイン = wメインキー値
                            .FK_利用者 = w利用者データ.cr.PK_Key

                            If ._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
                                ' The day of the month is moved to the target month. A start on
                                ' its own month's last day maps to the target month's last day;
                                ' for example, 28 February becomes 31 March.
                                Dim w前月の開始時間int As Integer = d日付関係.日付D_Int(d日付関係.西暦YMD_Date(.サービス開始日時))
                                Dim w終了時間int As Integer = d日付関係.日付D_Int(d日付関係.月末(.サービス開始日時))

                                If w前月の開始時間int = w終了時間int Then
                                    .サービス開始日時 = d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int)
                                    .サービス終了日時 = d日付関係.月末_最終時間(d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int))
                                Else
                                    ' ********* 月単位は商品で小月には１日足りない。それなら各曜日で算定すればいい。　******
                                    If w前月の開始時間int > d日付関係.日付D_Int(d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int)) Then
                                        .サービス開始日時 = d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int)
                                        .サービス終了日時 = d日付関係.月末_最終時間(d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int))
                                    Else
                                        .サービス開始日時 = d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, w前月の開始時間int)
                                        .サービス終了日時 = d日付関係.西暦YMD(.サービス開始日時) & " 23:59:59"
                                    End If

                                End If
                            End If

                        End With
                    Next
                End If

                '月間予定データ作成(サービス種類・スケジュール自動算定入力も行う)
                For Each w週間_請求 As c医療_週間DB_データ In .DB週間予定_リスト
                    '対象月の最終日(DBのサービス開始・終了時刻を除いた変数「w週間スケジュール」)の取得
                    Dim w最終日 As Integer = d日付関係.日付D_Int(d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int))
                    ' Expands each weekly row into one monthly entry per target-month day with the
                    ' same weekday string.
                    For w日i = 1 To w最終日
                        Dim w対象日 As Date = d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, w日i)
                        Dim w対象月_曜日i As String = d日付関係.曜日_String(w対象日)
                        If w対象月_曜日i = w週間_請求.曜日 Then
                            Dim w月間予定 As New c医療_月間DB_データ
                            With w月間予定
                                ' Copies field values by name. For each weekly field, the first
                                ' monthly field with the same name receives its value, and weekly
                                ' fields with no match are ignored.
                                For Each w週間プロパティ As System.Reflection.FieldInfo In c医療_週間DB_データ.MyPublicFieldList
                                    For Each w月間プロパティ As System.Reflection.FieldInfo In c医療_月間DB_データ.MyPublicFieldList
                                        If w月間プロパティ.Name = w週間プロパティ.Name Then
                                            w月間プロパティ.SetValue(w月間予定, (w週間プロパティ.GetValue(w週間_請求)))
                                            Exit For
                                        End If
                                    Next
                                Next
                                '曜日指定がある時もあり
                                .更新キー = System.Guid.NewGuid.ToString
                                .FK_メイン = wメインキー値
                                '月間予定データ作成時にサービス開始・終了時刻を設定
                                Dim wデータベース時刻 As String = d日付関係.時間HM(w週間_請求.サービス開始日時, False)
                                ' The target date is combined with the weekly start and end HH:MM.
                                ' If the end falls before the start, it moves to the next day; for
                                ' example, 22:00–01:00 on the 10th ends at 01:00 on the 11th.
                                .サービス開始日時 = d日付関係.西暦YMD(w対象日) & " " & wデータベース時刻
                                wデータベース時刻 = d日付関係.時間HM(w週間_請求.サービス終了日時, False)
                                .サービス終了日時 = d日付関係.西暦YMD(w対象日) & " " & wデータベース時刻


                                If .サービス開始日時 > .サービス終了日時 Then
                                    .サービス終了日時 = d日付関係.西暦YMD(d日付関係.翌日または前日(w対象日, 1)) & " " & wデータベース時刻
                                End If

                            End With
                            w予定請求計算情報.DB月間予定_リスト.Add(w月間予定)

                        End If
                    Next
                Next

                ' Multiple-visit add-ons are derived from the complete generated list, so this
                ' must follow the expansion.
                c月間スケジュール13_訪問看護.m_Set複数回訪問自動算定(対象年月YYYYMM_Int, w予定請求計算情報.DB月間予定_リスト)

                '' ********* 2010.12.11 退所時共同指導加算を設定する *******************
                '訪問看護　月変更対応（OPコードが変わる）
                Dim w開始日時 As Date = Nothing
                ' Finds the earliest start and latest end over all monthly entries. The first
                ' entry seeds both values while they are still unset dates, and the result bounds
                ' the discharge-guidance add-on check.
                Dim w終了日時 As Date = Nothing
                For Each w月間予定 As c医療_月間DB_データ In w予定請求計算情報.DB月間予定_リスト
                    If mAdo.isNullDate(w開始日時) Then w開始日時 = w月間予定.サービス開始日時
                    If mAdo.isNullDate(w終了日時) Then w終了日時 = w月間予定.サービス終了日時

                    If w月間予定.サービス開始日時 < w開始日時 Then w開始日時 = w月間予定.サービス開始日時
                    If w終了日時 < w月間予定.サービス終了日時 Then w終了日時 = w月間予定.サービス終了日時
                Next

                c月間スケジュール13_訪問看護.s_Set退院時共同指導加算(w予定請求計算情報.DB月間予定_リスト, w開始日時, w終了日時, Nothing)
                c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数(w予定請求計算情報.DB月間予定_リスト, en.プランまたは実績.プラン, Nothing, Nothing)

                '月単位情報　を再設定する
                .DB月単位情報_予定.Set月単位情報_再設定(w予定請求計算情報.DB月間予定_リスト, en.プランまたは実績.プラン, Nothing, Nothing, Nothing)
                '' ********* 2010.12.11 退所時共同指導加算を設定する *******************

                w予定請求計算情報.m_Set乳幼児_幼児_自動算定(w予定請求計算情報.DB月間予定_リスト)

                Dim w月間予定DB As cAdo

                '月間テーブルには、状態等は項目はないので項目を追加する必要はない。
                '再計算種類が切り替わるテーブルの入れ替えはいらない
                For Each w月間予定DB In New SelectAppend(c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), adoObj)
                    ' All plan monthly entries, including the re-dated information-provision
                    ' entry, are saved to the plan table.
                    For Each w月間予定 As c医療_月間DB_データ In w予定請求計算情報.DB月間予定_リスト
                        w月間予定DB.Append()
                        w月間予定.SaveData_Ado(w月間予定DB)
                    Next
                Next
                ' Actual monthly entries need only the two directive flags to be clear, unlike the
                ' monthly-unit actual record, which also needs entered data.
                If mIs実績にも反映 = True Then

                    If w利用者データ.Is医療_指示書期間なしのため実績作成不可 = False Then
                        If w利用者データ.Is医療_指示書期間外医療あり実績作成不可 = False Then

                            '月間予定データを月間実績データに入れる(保険請求前)
                            For Each w月間予定 As c医療_月間DB_データ In w予定請求計算情報.DB月間予定_リスト
                                With w月間予定
                                    ' The same entry objects go into the actual list with new
                                    ' update keys; the plan rows were already saved with their
                                    ' earlier keys.
                                    .更新キー = System.Guid.NewGuid().ToString
                                End With
                                w予定請求計算情報.DB月間実績_リスト.Add(w月間予定)
                            Next

                            '実績月間テーブル登録
                            Dim w実績月間データ As c医療_月間DB_データ
                            For Each w月間DB As cAdo In New SelectAppend(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), adoObj)
                                For Each w実績月間データ In w予定請求計算情報.DB月間実績_リスト
                                    w月間DB.Append()
                                    w実績月間データ.SaveData_Ado(w月間DB)
                                Next
                            Next

                        End If
                    End If

                End If
                ' Reached only for users who passed the FK_利用者 test, so the count reflects users
                ' actually written.
                List複写した利用者.Add(w利用者データ)

            End With
        End If
    End Sub
    ''' <summary>
    ''' Fills the care-side monthly-unit record in w請求計算情報 and appends it to T_予定管理_月単位情報. When
    ''' actual rows are requested and neither directive flag is set, it reuses the same record with
    ''' a new update key and appends it to T_実績管理_月単位情報. The plan state and lock follow the same
    ''' rules as the medical side, and the lock value comes from the plan default settings.
    ''' </summary>
    Private Sub save介護スケジュールの月単位情報(ByVal w請求計算情報 As c請求_利用者情報, ByVal w利用者データ As dスケジュールの一括月展開_居宅版専用.c月展開用_利用者, ByVal wメインキー値 As String, ByVal mIs実績にも反映 As Boolean, ByRef adoObj As cAdo)

        '------------------------------------------------
        '　月単位情報　insert(ない場合)
        '　temp.月単位情報_リスト(0)だけ
        '------------------------------------------------
        With w請求計算情報.DB月単位情報_プラン

            '1.月単位情報 メインキー
            .更新キー = System.Guid.NewGuid().ToString
            .PK_XXメイン = wメインキー値
            .FK_利用者 = w利用者データ.cr.PK_Key
            .XX_対象年月 = w利用者データ.月展開_対象年月YYYYMM_Int
            .XX_状態 = "暫定"
            If mIs実績にも反映 Then
                If w利用者データ.Is医療_指示書期間なしのため実績作成不可 = False Then
                    If w利用者データ.Is医療_指示書期間外医療あり実績作成不可 = False Then
                        .XX_状態 = "確定"
                    End If
                End If
            End If
            .確定済フラグ = mCashManager.m初期値情報.予定_初期値_確定ロック
        End With

        Dim w月単位予定DB As cAdo
        For Each w月単位予定DB In New SelectAppend("T_予定管理_月単位情報", adoObj)
            w月単位予定DB.Append()
            w請求計算情報.DB月単位情報_プラン.SaveData_Ado(w月単位予定DB, en.プランまたは実績.プラン)
        Next

        If mIs実績にも反映 = True Then
            If w利用者データ.Is医療_指示書期間なしのため実績作成不可 = False Then
                If w利用者データ.Is医療_指示書期間外医療あり実績作成不可 = False Then
                    With w請求計算情報.DB月単位情報_プラン
                        ' The actual copy takes a fresh update key and state 確定. The 居宅支援 mode and
                        ' billing-exclusion defaults may override it, and in that mode the initial
                        ' and discharge add-ons are cleared.
                        .更新キー = System.Guid.NewGuid().ToString
                        .XX_状態 = "確定"
                        .請求外フラグ = False
                        If Is居宅支援モード Then
                            If mCashManager.m初期値情報.実績_初期値_暫定 = True Then
                                .XX_状態 = "暫定"
                            End If
                            .居宅介護支援_初回加算 = ""
                            .退院_退所加算 = ""
                        End If
                        If mCashManager.m初期値情報.実績_初期値_請求対象外 = True Then
                            .請求外フラグ = True
                        End If

                    End With

                    Dim w月単位実績DB As cAdo
                    For Each w月単位実績DB In New SelectAppend("T_実績管理_月単位情報", adoObj)
                        w月単位実績DB.Append()
                        w請求計算情報.DB月単位情報_プラン.SaveData_Ado(w月単位実績DB, en.プランまたは実績.実績)
                    Next

                End If
            End If
        End If


    End Sub
    '### 2012.02.16 より正確なメッセージになるよう修正(ただし、作成済みと取込済みOKはこの画面に来ていないはず) ###
    Public Sub showH26年改正_3月から4月複写時の注意メッセージ()
        ' The notice appears only for a copy into 201404, and only when at least one user was
        ' written.
        If 対象年月YYYYMM_Int = 201404 And List複写した利用者.Count > 0 Then
            MsgBox("訪問看護（医療保険）はH26年4月制度改正がありました。 " & vbCrLf & _
                   "訪問看護基本療養費Ⅱ、精神科訪問看護基本療養費Ⅲ、訪問看護管理療養費の算定条件が変更になったほか、新しい加算が増えています。 " & vbCrLf & _
                   "改正前のH26年3月スケジュールを4月に複写する際、新たな算定条件への自動変換・自動設定はできません。 " & vbCrLf & _
                   "複写後、月間個人予定や月間個人実績画面で作成されたスケジュールを確認・変更してください。 ")
        End If

    End Sub

End Class
