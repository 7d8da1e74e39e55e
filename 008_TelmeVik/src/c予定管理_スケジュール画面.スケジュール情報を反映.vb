' Imports the facility-side schedules into the company's own monthly schedule for the current user
' and billing month, and sets up the care-only/medical-only toggle buttons. The import handler
' first checks that the insurer and insured numbers stay the same across the month. It then
' tallies the facility records per service type and day, subtracts the matching own monthly rows,
' and uses any leftover count or newer facility update value to decide whether anything changed.
' After the checks and a confirmation, it replaces the own-office rows with rows built from the
' facility records, recalculates billing and redraws the current view.
Partial Public Class c予定管理_スケジュール画面 : Inherits c画面_基本

    'スケジュール取り込みボタンイベント

    Private Sub クライアントForm_btnスケジュール情報を反映Click(sener As Object, e As System.EventArgs)
        ' These hold the first insurer・insured key found in the month with its display period, and
        ' the first different key with its period, for the conflict message.
        Dim IsErrorHokenConflict As Boolean = False

        Dim error被保険者番号1 As String = ""
        Dim error対象時間1 As DateTime = Nothing
        Dim error対象時間2 As DateTime = Nothing

        Dim error被保険者番号2 As String = ""
        Dim error対象時間3 As DateTime = Nothing
        Dim error対象時間4 As DateTime = Nothing
        '----
        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(m請求計算情報.FK_利用者)
        ' Checks each day 1 to 31 of the billing month; a day whose insurance card has an empty
        ' insured number is ignored.
        For device = 1 To 31
            Dim 保険証 As cCashHokensyo
            保険証 = 利用者.GetHokensyoInf(fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, device), True, "")
            If "" = 保険証.HihoNo Then Continue For

            ' The key joins insurer and insured number, so a change in either one counts as a
            ' conflict.
            Dim 被保険者番号 As String = 保険証.HokensyaNo & "・" & 保険証.HihoNo
            If "" = error被保険者番号1 Then
                error被保険者番号1 = 被保険者番号
                error対象時間1 = 保険証.hyojiKaisiBi
                error対象時間2 = 保険証.hyojiSyuryoBi
            Else
                ' Scanning stops at the first key that differs from the first one, so the message
                ' names at most two numbers even if the month has more.
                If error被保険者番号1 <> 被保険者番号 Then
                    error対象時間3 = 保険証.hyojiKaisiBi
                    error対象時間4 = 保険証.hyojiSyuryoBi
                    error被保険者番号2 = 被保険者番号
                    IsErrorHokenConflict = True
                    Exit For
                End If
            End If
        Next

        If IsErrorHokenConflict Then


            ' Both periods are shown as Japanese-era dates, and the handler exits before any list
            ' is changed.
            MsgBox("同一月内で保険者・被保険者番号が異なるので、スケジュールを取り込みできません" & vbCr & vbCr _
            & "【旧】" & error被保険者番号1 & " 期間:" & fc.d日付関係.和暦YMD(error対象時間1, False) & " ～ " & fc.d日付関係.和暦YMD(error対象時間2, False) & vbCr _
            & "【新】" & error被保険者番号2 & " 期間:" & fc.d日付関係.和暦YMD(error対象時間3, False) & " ～ " & fc.d日付関係.和暦YMD(error対象時間4, False))
            Exit Sub
        End If


        '//////////////
        '施設側スケジュールのレコード更新年月日生成
        '//////////////
        Dim 処理利用者 As String = m請求計算情報.FK_利用者
        ' Falls back to the selected user's key when the billing information carries no user.
        If "" = 処理利用者 Then 処理利用者 = mFirstCare_共通情報.Selected利用者Key

        Dim 処理年月 As Integer = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)

        ' Defaults to the actual lists; plan mode swaps all three. These are the live objects that
        ' the rest of the handler edits in place.
        Dim The月単位情報 As c請求_月単位情報 = m請求計算情報.DB月単位情報_実績   '2015/07/04
        Dim 月間スケジュールリスト = m請求計算情報.DB月間実績_リスト
        Dim 単位数管理_REF As List(Of c単位数管理DB_データ) = m請求計算情報.DB単位数管理実績_リスト
        If Isプラン Then
            The月単位情報 = m請求計算情報.DB月単位情報_プラン
            月間スケジュールリスト = m請求計算情報.DB月間プラン_リスト
            単位数管理_REF = m請求計算情報.DB単位数管理プラン_リスト
        End If
        ' Kept for redrawing the provision-sheet view at the end.
        Dim 実績_提供票リスト = m請求計算情報.実績_提供票リスト
        '//////////////
        '自社スケジュールの削除・挿入
        '//////////////

        Dim 自社FK_事業所_list(100) As String
        自社FK_事業所_list(15) = mCashManager.mJisyaJoho.自己_PK_事業所_15
        自社FK_事業所_list(65) = mCashManager.mJisyaJoho.自己_PK_事業所_65
        自社FK_事業所_list(16) = mCashManager.mJisyaJoho.自己_PK_事業所_16
        自社FK_事業所_list(66) = mCashManager.mJisyaJoho.自己_PK_事業所_66
        自社FK_事業所_list(21) = mCashManager.mJisyaJoho.自己_PK_事業所_21
        自社FK_事業所_list(24) = mCashManager.mJisyaJoho.自己_PK_事業所_24
        自社FK_事業所_list(22) = mCashManager.mJisyaJoho.自己_PK_事業所_22
        自社FK_事業所_list(25) = mCashManager.mJisyaJoho.自己_PK_事業所_25
        自社FK_事業所_list(99) = mCashManager.mJisyaJoho.自己_PK_事業所_99  '福祉用具
        ' The office list is indexed by service type code. In plan mode types 15, 65, 16, 66 and
        ' 99 are blanked, so only 21, 24, 22 and 25 count as own offices for loading, deleting and
        ' the checks below.
        If Isプラン Then
            自社FK_事業所_list(15) = ""
            自社FK_事業所_list(65) = ""
            自社FK_事業所_list(16) = ""
            自社FK_事業所_list(66) = ""
            自社FK_事業所_list(99) = ""
        End If

        ' This is passed to Loadリスト with the load criteria. It is later compared with the newest
        ' own-row update value and stored as the last import time.
        Dim スケジュール_max更新情報_str As String = ""

        Dim cn As cAdo = fc.AdoObj_Seq
        '// 施設日程表のみ取得
        Dim 施設日程表ListOf As List(Of cV4_提供票_月間DB_データ.c施設系_スケジュール情報) = cV4_提供票_月間DB_データ.c施設系_スケジュール情報.Loadリスト(Isプラン, 自社FK_事業所_list, 処理利用者, 処理年月, スケジュール_max更新情報_str, 0, fc.AdoObj_Seq)
        '//////////////
        '施設スケジュールベースに単位数をカウントして月間TBL参照し、不足分を補填する
        '//////////////
        Dim プラン_実績 As en.プランまたは実績
        ' The compared list follows Is実績, and プラン_実績 selects which date column Get日付 reads.
        Dim 対象月間スケジュールリスト = m請求計算情報.DB月間プラン_リスト
        If Is実績 Then
            対象月間スケジュールリスト = m請求計算情報.DB月間実績_リスト
            プラン_実績 = en.プランまたは実績.実績
        Else
            プラン_実績 = en.プランまたは実績.プラン
        End If

        ' These tables are indexed by service type and day. They hold the facility record count,
        ' plus the service code name and start-end band of the last facility record seen on that
        ' day.
        Dim 施設TBL単位数(100, 31) As Integer
        Dim 施設TBLサービスコード(100, 31) As String
        Dim 施設TBL時間帯(100, 31) As String
        For Each 施設系スケジュールデータ In 施設日程表ListOf
            Select Case 施設系スケジュールデータ.Intサービス種類
                ' Only these eight facility types are tallied; type 99 is never compared.
                Case 15, 65, 16, 66, 21, 24, 22, 25
                    'OK
                Case Else
                    Continue For
            End Select

            For device = 1 To 31
                ' A value of zero or less means the record has no service on that day.
                If 0 >= 施設系スケジュールデータ.Get日付(プラン_実績, device, "") Then Continue For

                施設TBL単位数(施設系スケジュールデータ.Intサービス種類, device) += 1
                施設TBLサービスコード(施設系スケジュールデータ.Intサービス種類, device) = 施設系スケジュールデータ.サービスコード名称
                施設TBL時間帯(施設系スケジュールデータ.Intサービス種類, device) = 施設系スケジュールデータ.開始時間 & "-" & 施設系スケジュールデータ.終了時間
            Next
        Next

        '-- 月間TBLからチェックして施設側にレコードがある場合数更新（不足分補正）
        Dim IsMitukari_施設系 As New List(Of c月間DB_データ)
        ' Keeps the greatest update value among the matched own rows. The comparison is a plain
        ' string comparison.
        Dim レコード更新情報_str As String = ""
        ' Each own row that matches the facility data cancels one facility count. A cell left
        ' nonzero afterwards means the two sides differ on that day.
        For Each 月間系単発情報 In 対象月間スケジュールリスト
            Dim 自社事業所FK As String = ""
            If 15 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_15
            If 65 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_65
            If 16 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_16
            If 66 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_66
            If 21 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_21
            If 24 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_24
            If 22 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_22
            If 25 = 月間系単発情報.Intサービス種類 Then 自社事業所FK = mCashManager.mJisyaJoho.自己_PK_事業所_25
            ' Only rows whose office equals the own office for their type go on to the comparison.
            If 自社事業所FK <> 月間系単発情報.FK_サービス事業所 Then
            Else
                '施設スケジュール取り込みにて、ショートステイ・同行援護・行動援護・福祉移動支援は日付の範囲が入力され
                '日付の開始終了からレコードをスキャンし、同サービス種類・サービスコード名称完全一致ならスケジュール数を消費してゆく
                If 21 = 月間系単発情報.Intサービス種類 OrElse _
                24 = 月間系単発情報.Intサービス種類 OrElse _
                22 = 月間系単発情報.Intサービス種類 OrElse _
                25 = 月間系単発情報.Intサービス種類 Then

                    ' Range types decrement every day from the start day to the end day. Example:
                    ' a row from the 3rd to the 5th against one facility record on each of those
                    ' days turns each cell from 1 to 0. A day with no facility record goes from 0
                    ' to -1, which marks a difference.
                    Dim target_start As Integer = fc.d日付関係.日付D_Int(月間系単発情報.サービス開始日時)
                    Dim target_end As Integer = fc.d日付関係.日付D_Int(月間系単発情報.サービス終了日時)
                    For i = target_start To target_end
                        If "" = 施設TBLサービスコード(月間系単発情報.Intサービス種類, i) OrElse 月間系単発情報.サービスコード名称 = 施設TBLサービスコード(月間系単発情報.Intサービス種類, i) Then
                            施設TBL単位数(月間系単発情報.Intサービス種類, i) -= 1
                        End If
                    Next

                    ' Range-type rows update the newest value in both plan and actual mode.
                    If レコード更新情報_str < 月間系単発情報.レコード更新情報 Then レコード更新情報_str = 月間系単発情報.レコード更新情報
                Else

                    ' Single-day types are compared only in actual mode. In plan mode they neither
                    ' cancel counts nor update the newest value.
                    If Is実績 = False Then Continue For
                    If Not (15 = 月間系単発情報.Intサービス種類 OrElse 65 = 月間系単発情報.Intサービス種類 OrElse 16 = 月間系単発情報.Intサービス種類 OrElse 66 = 月間系単発情報.Intサービス種類) Then _
                    Continue For


                    ' Builds the own row's time band as "start-end" so it can be matched against
                    ' the facility band stored for that day.
                    Dim todayD As Integer = fc.d日付関係.日付D_Int(月間系単発情報.サービス開始日時)
                    Dim スケジュール_時間帯 As String = fc.d日付関係.時間HM(月間系単発情報.サービス開始日時, False) & "-" & fc.d日付関係.時間HM(月間系単発情報.サービス終了日時, False)
                    ' A count is cancelled when the facility has no code for that day, or when
                    ' both the code name and the time band match. Any mismatch leaves the count
                    ' standing.
                    If "" = 施設TBLサービスコード(月間系単発情報.Intサービス種類, todayD) _
                    OrElse (月間系単発情報.サービスコード名称 = 施設TBLサービスコード(月間系単発情報.Intサービス種類, todayD) _
                    AndAlso スケジュール_時間帯 = 施設TBL時間帯(月間系単発情報.Intサービス種類, todayD)) Then

                        施設TBL単位数(月間系単発情報.Intサービス種類, todayD) -= 1
                    End If
                    If レコード更新情報_str < 月間系単発情報.レコード更新情報 Then レコード更新情報_str = 月間系単発情報.レコード更新情報
                End If
            End If
        Next

        '-- TBL単位数が０でなければ（月間TBLがスケジュールより多い）、単位数のあるサービス種類があればスケジュール削除・取込みの対象とする
        Dim hikaku更新情報 = False
        ' Walks the eight compared types and stops as soon as any day holds a nonzero count.
        For syu = 15 To 66
            Select Case syu
                Case 15, 65, 16, 66, 21, 24, 22, 25
                    'OK
                Case Else
                    Continue For
            End Select
            If True = hikaku更新情報 Then Exit For

            For device = 1 To 31
                If 0 <> 施設TBL単位数(syu, device) Then
                    hikaku更新情報 = True
                    Exit For
                End If
            Next
        Next
        ' A facility update value newer than the newest matched own row also counts as a change,
        ' even when all counts cancel.
        If レコード更新情報_str < スケジュール_max更新情報_str Then hikaku更新情報 = True

        '施設側処理済みデータの上書きを防ぐため、上書き保留にする
        If Isプラン = True Then
            ' In plan mode, unchanged schedules end the import unless Shift is held, which forces
            ' it. Actual mode goes on either way.
            If hikaku更新情報 = False Then
                MsgBox("施設側のスケジュールと一致しています")
                If My.Computer.Keyboard.ShiftKeyDown = False Then Exit Sub
            End If
        End If

        If Is実績 Then
            ' In actual mode, the import is refused if any valid own-office unit row of types 15
            ' to 25 already has 実績回収 set. The loop at the end of this handler sets that flag.
            For Each 単位数管理DB In 単位数管理_REF
                Dim 単位数管理 As c単位数管理DB_データ = 単位数管理DB
                Dim int_サービス種類 As Integer = fc.ToInt(単位数管理.サービス種類コード, False)
                If 単位数管理.Is有効なデータ = False Then Continue For
                '//////////
                'Where
                '//////////
                If 15 = int_サービス種類 OrElse 65 = int_サービス種類 Then
                ElseIf 16 = int_サービス種類 OrElse 66 = int_サービス種類 Then
                ElseIf 21 = int_サービス種類 OrElse 24 = int_サービス種類 Then
                ElseIf 22 = int_サービス種類 OrElse 25 = int_サービス種類 Then
                ElseIf 99 = int_サービス種類 Then
                Else
                    Continue For
                End If
                ' Own offices are matched by service type index. In actual mode no entry is
                ' blanked.
                If 単位数管理.FK_サービス提供事業所番号 <> 自社FK_事業所_list(int_サービス種類) Then Continue For
                If "" = 単位数管理.実績回収 Then Continue For
                If 99 = int_サービス種類 Then Continue For
                MsgBox("すでに取込み済みです。(" & int_サービス種類 & "." & c請求_基本.Getサービス種類名称(int_サービス種類, en.Getサービス種類名称_オプション.短縮名) & ")" & vbCr _
                & "再取込み時は、自社デイ・ショートステイの「実施ﾁｪｯｸ」を外して下さい。")
                Exit Sub
            Next
        End If

        '-- 施設側スケジュールから単位数カウントしたTBLを参照し、自社スケジュール登録の参照
        Dim 施設TBL単位数_Int(100) As Integer
        ' Counts all facility records per type, not per day, to list in the confirmation. Type 99
        ' is listed here even though it is not compared above.
        Dim 削除されたサービスList_str As String = ""
        For Each 施設系スケジュールデータ In 施設日程表ListOf
            施設TBL単位数_Int(施設系スケジュールデータ.Intサービス種類) += 1
        Next

        Dim スケジュール_対象サービス種類() As Integer = {15, 65, 16, 66, _
                                                 21, 24, 22, 25, _
                                                 99}
        For Each サービス種類 As Integer In スケジュール_対象サービス種類
            If 0 < 施設TBL単位数_Int(サービス種類) Then
                削除されたサービスList_str &= vbCr & String.Format("　　　{0}.{1}  ({2}レコード)", サービス種類, c請求_基本.Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.短縮名), 施設TBL単位数_Int(サービス種類))
            End If
        Next

        ' In plan mode with no facility records, importing only clears the own short-stay rows, so
        ' the question is worded as a clear.
        If Isプラン AndAlso "" = 削除されたサービスList_str Then
            If MsgBox("自社ショートステイのスケジュールをクリアしますか？ ", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            If MsgBox("スケジュールを取り込みますか？ " & vbCr & _
            "　<内訳>" & 削除されたサービスList_str, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Dim IsClear自社65 As Boolean = False
        Dim IsClear自社66 As Boolean = False
        ' Iterating backwards keeps RemoveAt from shifting rows that are still to be visited.
        ' Own-office rows of the target types are removed, and rows of these types with an empty
        ' office are removed as well.
        For device = 月間スケジュールリスト.Count - 1 To 0 Step -1
            Dim 月間DB As c月間DB_データ = 月間スケジュールリスト(device)

            Select Case 月間DB.Intサービス種類
                Case 15, 65, 16, 66, 21, 24, 22, 25, 99
                    'OK
                Case Else
                    Continue For
            End Select

            ' The empty-office guard keeps the 65/66 clear flags for rows that really belong to an
            ' own office; rows with no office are removed in the Else branch without setting them.
            If "" <> 月間DB.FK_サービス事業所 AndAlso 月間DB.FK_サービス事業所 = 自社FK_事業所_list(月間DB.Intサービス種類) Then
                If 65 = 月間DB.Intサービス種類 Then IsClear自社65 = True
                If 66 = 月間DB.Intサービス種類 Then IsClear自社66 = True
                月間スケジュールリスト.RemoveAt(device)
            Else
                If "" = 月間DB.FK_サービス事業所 Then 月間スケジュールリスト.RemoveAt(device)
            End If
        Next

        ' When own 65 or 66 rows were removed, their proration flag is cleared and their three
        ' start/end day pairs are reset to Integer.MinValue.
        With The月単位情報
            If IsClear自社65 = True Then
                .対象_65_給付単位_日割有無 = False
                .対象_65_給付単位_日割1_開始日 = Integer.MinValue
                .対象_65_給付単位_日割1_終了日 = Integer.MinValue
                .対象_65_給付単位_日割2_開始日 = Integer.MinValue
                .対象_65_給付単位_日割2_終了日 = Integer.MinValue
                .対象_65_給付単位_日割3_開始日 = Integer.MinValue
                .対象_65_給付単位_日割3_終了日 = Integer.MinValue
            End If
            If IsClear自社66 = True Then
                .対象_66_給付単位_日割有無 = False
                .対象_66_給付単位_日割1_開始日 = Integer.MinValue
                .対象_66_給付単位_日割1_終了日 = Integer.MinValue
                .対象_66_給付単位_日割2_開始日 = Integer.MinValue
                .対象_66_給付単位_日割2_終了日 = Integer.MinValue
                .対象_66_給付単位_日割3_開始日 = Integer.MinValue
                .対象_66_給付単位_日割3_終了日 = Integer.MinValue
            End If
        End With


        ' Each facility record is turned into monthly rows and fed into the same month-unit,
        ' schedule and unit-management objects cleared above.
        For Each 施設系スケジュール情報 In 施設日程表ListOf
            cV4_提供票_月間DB_データ.c施設系_スケジュール情報.Make提供票月間TBLから居宅月間TBL作成(プラン_実績, _
                                施設系スケジュール情報, _
                                The月単位情報, _
                                月間スケジュールリスト, _
                                単位数管理_REF)
        Next


        ' Last-import details are recorded only when the user or the month changes. Repeat imports
        ' for the same user and month keep the first recorded values.
        If Not (m前回取り込み_FK_利用者 = m請求計算情報.FK_利用者 AndAlso m前回取り込み_対象年月_1日 = m請求計算情報.請求年月_月初) Then
            m前回取り込み_FK_利用者 = m請求計算情報.FK_利用者
            m前回取り込み_対象年月_1日 = m請求計算情報.請求年月_月初
            m前回取り込み_最終時刻_Str = スケジュール_max更新情報_str
            m前回取り込み_最新レコード更新情報_Str = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日())
        End If
        ' Marks the actual billing calculation as needed before recalculating from the rebuilt
        ' list.
        Me.mIsNeed請求計算_実績 = True
        calc請求計算(True)
        '//////////////
        '自社提供の単位数管理TBLの回収をtrue
        '//////////////
        If Is実績 Then
            ' Sets 実績回収 on own-office unit rows except type 99. The check before the confirmation
            ' reads this flag to block a second import.
            For Each 単位数管理DB In 単位数管理_REF
                Dim 単位数管理 As c単位数管理DB_データ = 単位数管理DB
                Dim int_サービス種類 As Integer = fc.ToInt(単位数管理.サービス種類コード, False)
                'サービス種類
                If 15 = int_サービス種類 OrElse 65 = int_サービス種類 Then
                ElseIf 16 = int_サービス種類 OrElse 66 = int_サービス種類 Then
                ElseIf 21 = int_サービス種類 OrElse 24 = int_サービス種類 Then
                ElseIf 22 = int_サービス種類 OrElse 25 = int_サービス種類 Then
                ElseIf 99 = int_サービス種類 Then
                Else
                    Continue For
                End If
                '//////////
                If 単位数管理.FK_サービス提供事業所番号 <> 自社FK_事業所_list(int_サービス種類) Then Continue For

                If 99 <> int_サービス種類 Then
                    単位数管理.実績回収 = "1"
                End If
            Next
        End If


        ' Rebuilds the per-office unit display from the updated unit list before the list control
        ' is refreshed.
        m事業所別_表示用単位数リスト = c表示用_事業所別単位数.Make表示用事業所_サービス種類別リスト(単位数管理_REF)
        クライアントForm.lst事業所別_単位数.Refresh()
        ' Only the view that is currently shown is redrawn. The monthly schedule list is refreshed
        ' in every case.
        If mView表示形式 = en.View表示形式.月間 Then
            Dim 月間表示スケジュールListOf As List(Of c表示用スケジュール_共通) = c表示用スケジュール_共通.Create月間スケジュールリスト(月間スケジュールリスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)
            dispView月間(月間表示スケジュールListOf)

        ElseIf mView表示形式 = en.View表示形式.提供票 Then
            dispView提供票(実績_提供票リスト)
        End If
        dispList月間スケジュール(月間スケジュールリスト)

        ' Marks the screen as edited and puts the state buttons into the provisional state.
        IsUpdate = True
        set状態ボタンを暫定にする()
    End Sub

    ''' <summary>
    ''' Stores the selected item's internal key as the care level used for trial calculation. The
    ''' casts expect a ComboBox holding cComboData items.
    ''' </summary>
    Private Sub クライアントForm_cmb試算用要介護度Click(sender As Object, e As EventArgs)
        Dim combo As System.Windows.Forms.ComboBox = CType(sender, ComboBox)
        Dim data As cComboData = CType(combo.SelectedItem, cComboData)
        m請求計算情報.試算時の指定_要介護度 = data.内部キー
    End Sub

    ''' <summary>
    ''' Runs only when the medical home-nursing flag is on. It recolours the care-cost detail button
    ''' and creates two toggle buttons, one for the main screen and one for the provision-sheet
    ''' view, both wired to the same handler.
    ''' </summary>
    Private Sub init利用者負担額トグルボタン()
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then


            Me.クライアントForm.btn_療養費明細情報._My通常_表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
            Me.クライアントForm.btn_療養費明細情報._My通常_左上枠色 = mAdo_Welnolio.医療訪問看護_ボタン左上色
            Me.クライアントForm.btn_療養費明細情報._My通常_右下枠色 = mAdo_Welnolio.医療訪問看護_ボタン右下色


            m利用者負担額トグル_ボタン = New MyComboButton()
            Me.クライアントForm.grp負担額情報.Parent.Controls.Add(m利用者負担額トグル_ボタン)
            With m利用者負担額トグル_ボタン
                .Width = 70
                ._MyIsクリックのトグル条件に非選択状態あり = True
                ._MyIs非選択状態なし = False
                ._My非選択_表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
                ._My非選択_明影色 = mAdo_Welnolio.医療訪問看護_ボタン左上色
                ._My非選択_暗影色 = mAdo_Welnolio.医療訪問看護_ボタン右下色
                ._My非選択_文字色 = Color.Black
                ._My非選択時_文字列 = "介護と医療"
                .Items = New List(Of cComboData)(New cComboData() {New cComboData("介護のみ", "kaigo"), _
                                                               New cComboData("医療のみ", "iryo")})
                ' Index -1 starts with no selection, which shows the unselected caption for care
                ' and medical together.
                .SelectedIndex = -1
                .BringToFront()
            End With
            AddHandler m利用者負担額トグル_ボタン.SelectedIndexChanged, AddressOf クライアントForm_btn利用者負担額トグルボタンClick


            '//////////////
            '提供票View用
            '//////////////
            m利用者負担額トグル_ボタン_提供票ビュー用 = New MyComboButton()
            With m利用者負担額トグル_ボタン_提供票ビュー用
                ' The second button copies the first button's settings and shares the same item
                ' objects, so the two offer the same choices and start with the same selection.
                mGrp提供票View_負担額情報.Parent.Controls.Add(m利用者負担額トグル_ボタン_提供票ビュー用)
                .Width = m利用者負担額トグル_ボタン.Width
                ._MyIs非選択状態なし = m利用者負担額トグル_ボタン._MyIs非選択状態なし
                ._MyIsクリックのトグル条件に非選択状態あり = m利用者負担額トグル_ボタン._MyIsクリックのトグル条件に非選択状態あり

                ._MyIs非選択状態なし = m利用者負担額トグル_ボタン._MyIs非選択状態なし
                ._My非選択_表面色 = m利用者負担額トグル_ボタン._My非選択_表面色
                ._My非選択_明影色 = m利用者負担額トグル_ボタン._My非選択_明影色
                ._My非選択_暗影色 = m利用者負担額トグル_ボタン._My非選択_暗影色
                ._My非選択_文字色 = m利用者負担額トグル_ボタン._My非選択_文字色
                ._My非選択時_文字列 = m利用者負担額トグル_ボタン._My非選択時_文字列
                For Each data As cComboData In m利用者負担額トグル_ボタン.Items
                    .Items.Add(data)
                Next
                .SelectedIndex = m利用者負担額トグル_ボタン.SelectedIndex
                .BringToFront()
            End With
            AddHandler m利用者負担額トグル_ボタン_提供票ビュー用.SelectedIndexChanged, AddressOf クライアントForm_btn利用者負担額トグルボタンClick


            ' Positions both buttons and sets their visibility for the current user and month.
            layout介護のみ_医療のみトグルボタン()
        End If
    End Sub
    Private Sub layout介護のみ_医療のみトグルボタン()
        ' With the flag off, the medical home-nursing group is always hidden and the rest is
        ' skipped.
        If False = mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            Me.クライアントForm.grp医療訪問看護情報.Visible = False
        End If


        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            ' Medical is shown when the selected month has medical insurance or, failing that,
            ' medical public expense. No own office for service type 13 turns it off regardless.
            Dim 医療保険が有効 As Boolean = False
            Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.mSelected利用者Key)
            ' With a null target date neither insurance list is read, so medical stays hidden.
            If mAdo.isNullDate(propSelected_対象年月_年月日) = False Then
                Dim 医療保険 As List(Of cデータ_利用者_医療保険_被保) _
            = 利用者.GetHokensyoInf_IryoN(propSelected_対象年月_年月日)
                If 0 < 医療保険.Count Then
                    医療保険が有効 = True
                Else
                    Dim 医療公費 As List(Of cデータ_利用者_医療保険_公費) _
                    = 利用者.Get医療公費_n件分リスト(propSelected_対象年月_年月日, DateTime.MinValue)
                    If 0 < 医療公費.Count Then
                        医療保険が有効 = True
                    End If
                End If
            End If

            If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13) Then
                '訪問看護自社なしは医療非表示
                医療保険が有効 = False
            End If

            If Me.m利用者負担額トグル_ボタン IsNot Nothing Then
                With m利用者負担額トグル_ボタン
                    ' Both buttons sit 76 pixels right of their group's left edge and 1 pixel
                    ' above its top.
                    .Left = Me.クライアントForm.grp負担額情報.Left + 2 + 74
                    .Top = Me.クライアントForm.grp負担額情報.Top - 1
                End With
                Me.m利用者負担額トグル_ボタン.Visible = 医療保険が有効
                Me.クライアントForm.btn_療養費明細情報.Visible = 医療保険が有効
                Me.クライアントForm.grp医療訪問看護情報.Visible = 医療保険が有効
            End If

            If Me.m利用者負担額トグル_ボタン_提供票ビュー用 IsNot Nothing Then
                With m利用者負担額トグル_ボタン_提供票ビュー用
                    .Left = mGrp提供票View_負担額情報.Left + 2 + 74
                    .Top = mGrp提供票View_負担額情報.Top - 1
                    ' The provision-sheet button is visible only while the provision-sheet view is
                    ' shown.
                    If mView表示形式 = en.View表示形式.提供票 Then
                        .Visible = 医療保険が有効
                    Else
                        .Visible = False
                    End If
                End With
            End If

        End If
    End Sub
End Class
