' Validates a month of plan or result schedules before they are saved and holds the client form's
' event handlers. IsDataOK runs its checks in order: two warnings about medical visiting nursing,
' a count of initial add-on days, and the pairwise overlap test in f_Is期間のAll重複チェック, which uses
' f_Is月間DB存在チェック and f_Call重複メッセージ. It ends with the per-month service checks. A Yes/No prompt
' lets the user either stop the save or accept the issue and go on. calc請求可能な実回数 reads the eighth
' row of a bill line's date list to count billable occurrences.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Collections.Generic


Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region " 変数定義  "

#End Region

    '*****************************************************************************************************
    '摘要  : 算定単位 と 日付リストより 設定可能なサービス回数を計算する 
    '*****************************************************************************************************
    Private Function calc請求可能な実回数(ByVal sd As c請求_基本, _
                                ByVal kaisiBi As Date, ByVal syuryoBi As Date) As Integer

        ' The result is a sum of the eighth row of 日付リスト.サービス日 over day-of-month indexes, or a 0/1
        ' flag when the unit is a monthly limit.
        Dim i As Integer
        Dim ret請求可能な実回数 As Integer = 0

        Dim zenPartSum As Integer = 0

        Dim tuki算定単位 As Integer '月につき　月１回限度？

        With sd
            ' Per-time and per-day units count every occurrence from the start day through the end
            ' day. If the end day is earlier than the start day, only the start day is counted.
            If .算定単位 = en.スケジュール_算定単位.一回につき OrElse .算定単位 = en.スケジュール_算定単位.一日につき Then

                '開始日の分
                If .日付リスト.サービス日(8, fc.d日付関係.日付D_Int(kaisiBi)) <> 0 Then
                    ret請求可能な実回数 = .日付リスト.サービス日(8, fc.d日付関係.日付D_Int(kaisiBi))
                End If

                For i = fc.d日付関係.日付D_Int(kaisiBi) + 1 To fc.d日付関係.日付D_Int(syuryoBi)
                    If .日付リスト.サービス日(8, i) <> 0 Then ret請求可能な実回数 += .日付リスト.サービス日(8, i)
                Next

            Else

                ' For welfare equipment lines the count is fixed at 1 whatever the date list
                ' holds.
                If .Is福祉用具 Then
                    ret請求可能な実回数 = 1
                Else

                    ' Any unit not listed below, for example a once-a-month unit, keeps the
                    ' default limit of 1.
                    tuki算定単位 = 1
                    Select Case .算定単位

                        Case en.スケジュール_算定単位.月2回限度 : tuki算定単位 = 2
                        Case en.スケジュール_算定単位.月3回限度 : tuki算定単位 = 3
                        Case en.スケジュール_算定単位.月4回限度 : tuki算定単位 = 4
                        Case en.スケジュール_算定単位.月6回限度 : tuki算定単位 = 6
                        Case en.スケジュール_算定単位.月7回限度 : tuki算定単位 = 7
                        Case en.スケジュール_算定単位.月8回限度 : tuki算定単位 = 8
                        Case en.スケジュール_算定単位.月13日限度 : tuki算定単位 = 13
                        Case en.スケジュール_算定単位.月30日限度 : tuki算定単位 = 30

                    End Select

                    '前月の分を集計
                    For i = fc.d日付関係.日付D_Int(kaisiBi) - 1 To 1 Step -1
                        ' Only days before the start day are summed; the start day itself is not.
                        ' Example: with 月4回限度, start day 10 and three occurrences on days 1 to 9,
                        ' the sum is 3 < 4 and the result is 1; with four occurrences the result
                        ' is 0.
                        zenPartSum += .日付リスト.サービス日(8, i)
                    Next
                    If zenPartSum < tuki算定単位 Then
                        ret請求可能な実回数 = 1
                    Else
                        ret請求可能な実回数 = 0
                    End If

                End If
            End If

        End With

        Return ret請求可能な実回数

    End Function

    Public Overloads Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
        'クライアントFormは、終了時に常に処分・メモリ解放
    End Sub
    Public Overloads Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overloads Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Returns False to cancel the save. Each warning in plan mode only informs, and the checks go
    ''' on.
    ''' </summary>
    Public Overloads Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        '069 指摘
        If is医療訪問看護_期間内チェックOK() = False Then
            If Me.Is実績 Then
                MsgBox("医療訪問看護のスケジュールが指示書期間の範囲外のため、保存できません。", MsgBoxStyle.OkOnly, Nothing)
                ' For results the save stops here, unless Shift is held while the message is
                ' closed, which lets it continue.
                If Not My.Computer.Keyboard.ShiftKeyDown Then Return False
            Else
                '医療訪問看護のスケジュールが指示書期間の範囲外のため、保存はできますが、確定はできないので注意してください。
                MsgBox("医療訪問看護のスケジュールが指示書期間の範囲外のため、" & vbCr & _
                       "「保存」は可能ですが、「確定」はできないので注意してください。", MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
        '073 指摘
        If f_Is介護と医療加算OK_訪問看護() = False Then
            If Me.Is実績 Then
                MsgBox("【訪問看護】重複算定不可の加算が介護と医療の両方で算定されているため、保存できません。", MsgBoxStyle.OkOnly, Nothing)
                If Not My.Computer.Keyboard.ShiftKeyDown Then Return False
            Else
                '【訪問看護】重複算定できない加算が、介護と医療に設定されているため保存はできますが、確定はできないので注意してください。
                MsgBox("【訪問看護】重複算定不可の加算が介護と医療の両方で算定されているため、" & vbCr & _
                       "「保存」は可能ですが、「確定」はできないので注意してください。", MsgBoxStyle.OkOnly, Nothing)
            End If
        End If

        Dim sdDB As c月間DB_データ
        Dim sdDB2 As c月間DB_データ
        Dim sd小規模1 As cCashJigyosyo
        Dim sdリスト As List(Of c月間DB_データ)
        ' The results list is used in results mode and the plan list otherwise; every later check
        ' in this method works on this list.
        sdリスト = m請求計算情報.DB月間プラン_リスト
        If Me.Is実績 Then
            sdリスト = m請求計算情報.DB月間実績_リスト
        End If

        Dim i As Integer
        ' Initial add-on days are flagged only when they are strictly more than 30.
        Dim tCnt As Integer = 30
        Dim sType As Integer = 0
        ' Indexed directly by service type number, so types must lie between 0 and 100.
        Dim sTypeCnt(100) As Integer

        '初期加算チェック
        For Each sdDB In sdリスト
            If sdDB.Is地域密着型_7X_初期加算行 Then
                ' Only the day-of-month numbers are used. Example: a row from the 1st to the 31st
                ' adds 31 days, which exceeds the limit.
                sTypeCnt(sdDB.Intサービス種類) += sdDB.サービス終了日時.Day - sdDB.サービス開始日時.Day + 1
            End If
        Next

        Dim sTypeATK() As Integer = {73, 75, 76, 77}
        ' When several of these types exceed the limit, the last one in this array is the one
        ' named in the message.
        For Each i In sTypeATK
            If tCnt < sTypeCnt(i) Then
                sType = i
            End If
        Next

        If sType <> 0 Then
            '030 指摘
            If MsgBox("「" & c請求_基本.Getサービス種類名称(sType, en.Getサービス種類名称_オプション.番号つき) & _
                "」の初期加算が３０日を超えて登録されています。続行しますか？", MsgBoxStyle.YesNo, Nothing) _
                = MsgBoxResult.No Then
                Return False
            End If
        End If
        '------------------------------------------------------

        sdDB = Nothing
        sdDB2 = Nothing
        sd小規模1 = Nothing

        ' The overlap check is skipped when the flag says it has already been done. Passing True
        ' makes the initial add-on and overnight rows take part.
        If mIs期間の重複チェック済み = False Then
            If Me.f_Is期間のAll重複チェック(sdリスト, True) Then
                Return False
            End If
        End If

        Dim リスト2 As List(Of String)
        ' Each month-unit service type is checked in turn. Only the first message returned for a
        ' type is shown, and answering No cancels the save.
        For Each service As Object In [Enum].GetValues(GetType(en.月単位_サービス種類))
            リスト2 = Me.m請求計算情報._p予定または実績_月単位情報DBデータ.f_Check日割期間_月単位サービス(CInt(service), Me.m請求計算情報._p予定または実績_月間DBデータ_リスト, Me.m請求計算情報.保険証情報, c請求_公費情報.f_Get公費月途中_日付(Me.m請求計算情報.公費リスト, Me.m請求計算情報.請求年月_月初), c請求_月単位情報.enチェックオプション_月単位サービス.全てをチェック, Nothing)
            If リスト2.Count > 0 Then
                If (New MsgBox_FC(リスト2(0), MsgBoxStyle.YesNo, "月間個人予定(実績)" & c請求_基本.Getサービス種類名称(CInt(service), en.Getサービス種類名称_オプション.番号つき), "", "", "OK", True)).ShowDialog() = Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If
        Next

        Return True
    End Function


    ''' <summary>
    ''' Returns True only when the user answers No to an overlap prompt. It returns False when no
    ''' overlap is found or when every overlap was accepted.
    ''' </summary>
    Private Function f_Is期間のAll重複チェック(ByVal i月間DB_リスト As List(Of c月間DB_データ), Optional ByVal iIs小規模_宿泊_初期加算チェック As Boolean = False) As Boolean

        Dim wc対象部 As c月間DB_データ = Nothing
        Dim wc重複した相手 As c月間DB_データ = Nothing
        ' Rows already used as the outer item. An inner row found here is skipped, so each pair is
        ' prompted once rather than twice.
        Dim wc = New List(Of c月間DB_データ)

        Debug.Print("期間の重複チェックでは、他の期間ものもチェックから除外すべき？")

        ' Outer rows skipped here are never compared as the first item. They can still be reached
        ' as the inner item unless the inner filters exclude them too.
        For Each c As c月間DB_データ In i月間DB_リスト

            If c.is医療スケジュールかつ情報提供Orターミナル Then Continue For

            If c.Is福祉用具 OrElse c.Is夜間訪問_基本 Then
                Continue For
            ElseIf Not iIs小規模_宿泊_初期加算チェック And _
                  (c.Is地域密着型_7X_初期加算行 OrElse c.Is小規模多機能_宿泊スケジュール) Then
                Continue For
            ElseIf 99 = ToInt(c.対象_サービス種類, False) AndAlso Mid(c.対象_99_時間重複チェック, 1, 1) <> "2" Then
                Continue For
                '99＝特定診療費
            End If

            Dim wc対象_開始日時 As DateTime
            Dim wc対象_終了日時 As DateTime

            wc対象_開始日時 = c.サービス開始日時
            wc対象_終了日時 = c.サービス終了日時
            ' Period schedules are narrowed: the start moves to 00:00 of the next day and the end
            ' to 23:59:59 of the day before the stored end day.
            If c.Is期間あり_スケジュール Then
                'サービス期間： 1日～5日 の場合、開始日時＝１日　　　　　終了日時＝６日 と入っている
                wc対象_開始日時 = DateSerial(d日付関係.西暦Y_Int(c.サービス開始日時), d日付関係.西暦M_Int(c.サービス開始日時), d日付関係.日付D_Int(c.サービス開始日時) + 1)
                wc対象_終了日時 = CStr(DateSerial(d日付関係.西暦Y_Int(c.サービス終了日時), d日付関係.西暦M_Int(c.サービス終了日時), d日付関係.日付D_Int(c.サービス終了日時) - 1)) & " 23:59:59"
                ' Example: stored from the 1st to the 2nd, the narrowed start (2nd 00:00) would
                ' fall after the narrowed end (1st 23:59:59), so the row becomes a zero-length
                ' point at its stored start.
                If wc対象_開始日時 > wc対象_終了日時 Then
                    wc対象_開始日時 = c.サービス開始日時 '暫定  開始日時で
                    wc対象_終了日時 = wc対象_開始日時
                End If
            End If
            ' Hospital-visit boarding rows are treated as lasting only 5 minutes from their start,
            ' whatever end time is stored.
            If c.Is通院乗降 Then
                wc対象_終了日時 = DateAdd(DateInterval.Minute, 5, wc対象_開始日時)
                '通院乗降　1日におけるA1、A2の時間重複はない
            End If
            ' Initial add-on rows cover whole days, from 00:00 of the start day to 23:59:59 of the
            ' end day.
            If c.Is地域密着型_7X_初期加算行 Then
                wc対象_開始日時 = DateSerial(d日付関係.西暦Y_Int(c.サービス開始日時), d日付関係.西暦M_Int(c.サービス開始日時), d日付関係.日付D_Int(c.サービス開始日時))
                wc対象_終了日時 = CStr(DateSerial(d日付関係.西暦Y_Int(c.サービス終了日時), d日付関係.西暦M_Int(c.サービス終了日時), d日付関係.日付D_Int(c.サービス終了日時))) & " 23:59:59"
            End If

            ' The inner filters mirror the outer ones and use the same time normalisation, so both
            ' rows are compared on the same terms.
            For Each d As c月間DB_データ In i月間DB_リスト

                If d.is医療スケジュールかつ情報提供Orターミナル Then Continue For

                ' Skips rows already handled as an outer item and the row itself, matched by 更新キー.
                If f_Is月間DB存在チェック(d, wc) Then Continue For Else If c.更新キー = d.更新キー Then Continue For '同一

                If d.Is福祉用具 OrElse d.Is夜間訪問_基本 Then
                    Continue For
                ElseIf iIs小規模_宿泊_初期加算チェック And c.Is地域密着型_7X_初期加算行 And d.Is地域密着型_7X_初期加算行 OrElse _
                   (c.Is小規模多機能_宿泊スケジュール And d.Is小規模多機能_宿泊スケジュール) Then
                ElseIf c.Is地域密着型_7X_初期加算行 OrElse c.Is小規模多機能_宿泊スケジュール OrElse _
                       d.Is地域密着型_7X_初期加算行 OrElse _
                       d.Is小規模多機能_宿泊スケジュール OrElse _
                       c.Is地域密着型_7X_減算独立行 OrElse _
                       d.Is地域密着型_7X_減算独立行 Then '日時重複を許す >>> continue
                    ' A pair of initial add-on rows is still compared when the flag is set, and a
                    ' pair of overnight rows is always compared. Any other pair with one of these
                    ' rows, or with a reduction row, may overlap freely.
                    Continue For
                End If
                If 99 = ToInt(d.対象_サービス種類, False) AndAlso Mid(d.対象_99_時間重複チェック, 1, 1) <> "2" Then
                    Continue For
                End If

                Dim wd比較_開始日時 As DateTime
                Dim wd比較_終了日時 As DateTime

                wd比較_開始日時 = d.サービス開始日時
                wd比較_終了日時 = d.サービス終了日時
                If d.Is期間あり_スケジュール Then
                    'サービス期間： 1日～5日 の場合、開始日時＝１日　　　　　終了日時＝６日 と入っている
                    wd比較_開始日時 = DateSerial(d日付関係.西暦Y_Int(d.サービス開始日時), d日付関係.西暦M_Int(d.サービス開始日時), d日付関係.日付D_Int(d.サービス開始日時) + 1)
                    wd比較_終了日時 = CStr(DateSerial(d日付関係.西暦Y_Int(d.サービス終了日時), d日付関係.西暦M_Int(d.サービス終了日時), d日付関係.日付D_Int(d.サービス終了日時) - 1)) & " 23:59:59"
                    If wd比較_開始日時 > wd比較_終了日時 Then
                        wd比較_開始日時 = d.サービス開始日時 '暫定  開始日時で
                        wd比較_終了日時 = wd比較_開始日時
                    End If
                End If
                If d.Is通院乗降 Then
                    wd比較_終了日時 = DateAdd(DateInterval.Minute, 5, wd比較_開始日時)
                    '通院乗降　1日におけるA1、A2の時間重複はない
                End If
                If d.Is地域密着型_7X_初期加算行 Then
                    wd比較_開始日時 = DateSerial(d日付関係.西暦Y_Int(d.サービス開始日時), d日付関係.西暦M_Int(d.サービス開始日時), d日付関係.日付D_Int(d.サービス開始日時))
                    wd比較_終了日時 = CStr(DateSerial(d日付関係.西暦Y_Int(d.サービス終了日時), d日付関係.西暦M_Int(d.サービス終了日時), d日付関係.日付D_Int(d.サービス終了日時))) & " 23:59:59"
                End If


                '通院乗降は実績入力時に、サービス開始日時におけるA1、A2の時間重複を判定する
                If ((wd比較_開始日時 <= wc対象_開始日時) AndAlso (wc対象_開始日時 < wd比較_終了日時)) OrElse _
                   ((wd比較_開始日時 < wc対象_終了日時) AndAlso (wc対象_終了日時 <= wd比較_終了日時)) Then '対象の開始日時が、比較の期間(開始日時～終了日時)に含まれる
                ElseIf (wc対象_開始日時 <= wd比較_開始日時) AndAlso (wd比較_開始日時 < wc対象_終了日時) Then '対象の開始日時～終了日時内に、比較の期間(開始日時～終了日時)が存在する
                Else
                    ' Intervals are treated as half-open, so rows that only touch do not overlap.
                    ' Example: target 10:00–11:00 against compared 11:00–12:00 fails all three
                    ' tests and is skipped, while 10:00–11:30 against 11:00–12:00 matches on its
                    ' end time.
                    Continue For
                End If

                wc対象部 = c
                wc重複した相手 = d
                ' The user sees the overlap. No ends the whole scan with True; Yes keeps scanning
                ' for further pairs.
                If f_Call重複メッセージ(c, d, False) = False Then
                    Return True
                End If

            Next

            '次へ
            wc.Add(c)

        Next

        ' Reached when every pair either did not overlap or was accepted by the user.
        Return False

    End Function
    ''' <summary>
    ''' Linear search by 更新キー; an empty list returns False.
    ''' </summary>
    Private Function f_Is月間DB存在チェック(ByVal i月間DB_データ As c月間DB_データ, ByVal i月間DB_リスト As List(Of c月間DB_データ)) As Boolean

        For Each a As c月間DB_データ In i月間DB_リスト
            If i月間DB_データ.更新キー = a.更新キー Then
                Return True
            End If
        Next

        Return False

    End Function
    Private Function f_Call重複メッセージ(ByVal i重複1_スケジュール As c月間DB_データ, ByVal i重複2_スケジュール As c月間DB_データ, Optional ByVal isNew As Boolean = False) As Boolean

        Dim c As cCashJigyosyo

        Dim s比較 As String

        ' Period schedules show a date range with weekdays; other schedules show the date, weekday
        ' and start and end times.
        s比較 = "スケジュール1："
        If i重複1_スケジュール.Is期間あり_スケジュール Then
            s比較 &= d日付関係.和暦MD(i重複1_スケジュール.サービス開始日時, False) & "(" & d日付関係.曜日_String(i重複1_スケジュール.サービス開始日時) & ")"
            s比較 &= "～" & d日付関係.和暦MD(i重複1_スケジュール.サービス終了日時, False) & "(" & d日付関係.曜日_String(i重複1_スケジュール.サービス終了日時) & ")"
        Else
            s比較 &= d日付関係.和暦MD(i重複1_スケジュール.サービス開始日時, False) & "(" & d日付関係.曜日_String(i重複1_スケジュール.サービス開始日時) & ")" & d日付関係.時間HM(i重複1_スケジュール.サービス開始日時, False)
            s比較 &= "～" & d日付関係.時間HM(i重複1_スケジュール.サービス終了日時, False)
        End If
        c = mCashManager.Get_サービス事業所情報_PK_Key(i重複1_スケジュール.FK_サービス事業所)
        ' For service types 73, 75 and 77 a sub-type label is appended. An overnight row replaces
        ' the text built so far with its date and weekday only.
        If (73 = i重複1_スケジュール.Intサービス種類 OrElse 75 = i重複1_スケジュール.Intサービス種類 OrElse 77 = i重複1_スケジュール.Intサービス種類) Then
            Select Case c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(i重複1_スケジュール.対象_7X_小規模多機能_サービス種別)
                Case en.小規模多機能サービス種別.通所 : s比較 &= "(通い) "
                Case en.小規模多機能サービス種別.訪問 : If Is複合型サービス版_認証済み Then s比較 &= "(訪問介護) " Else s比較 &= "(訪問) "
                Case en.小規模多機能サービス種別.複合型サービス_訪問看護
                    s比較 &= "(訪問看護) "
                Case en.小規模多機能サービス種別.宿泊 : s比較 = "スケジュール1：" & d日付関係.和暦MD(i重複1_スケジュール.サービス開始日時, False) & "(" & d日付関係.曜日_String(i重複1_スケジュール.サービス開始日時) & ")(宿泊)"
                Case en.小規模多機能サービス種別.初期加算 : s比較 &= "(初期)"
            End Select
        End If
        ' The name comes from the office cache entry for the schedule's service office, keyed by
        ' its service type.
        s比較 &= " " & c.GetKobetuMeisyo(ToInt(i重複1_スケジュール.対象_サービス種類, False))

        Dim s新規 As String
        s新規 = "スケジュール2："
        If i重複2_スケジュール.Is期間あり_スケジュール Then
            s新規 &= d日付関係.和暦MD(i重複2_スケジュール.サービス開始日時, False) & "(" & d日付関係.曜日_String(i重複2_スケジュール.サービス開始日時) & ")"
            s新規 &= "～" & d日付関係.和暦MD(i重複2_スケジュール.サービス終了日時, False) & "(" & d日付関係.曜日_String(i重複2_スケジュール.サービス終了日時) & ")"
        Else
            s新規 &= d日付関係.和暦MD(i重複2_スケジュール.サービス開始日時, False) & "(" & d日付関係.曜日_String(i重複2_スケジュール.サービス開始日時) & ")" & d日付関係.時間HM(i重複2_スケジュール.サービス開始日時, False)
            s新規 &= "～" & d日付関係.時間HM(i重複2_スケジュール.サービス終了日時, False)
        End If
        c = mCashManager.Get_サービス事業所情報_PK_Key(i重複2_スケジュール.FK_サービス事業所)
        If (73 = i重複2_スケジュール.Intサービス種類 OrElse 75 = i重複2_スケジュール.Intサービス種類 OrElse 77 = i重複2_スケジュール.Intサービス種類) Then
            ' The second schedule's sub-type is matched on raw integers, whereas the first uses
            ' the enum cast; the labels produced are the same.
            Select Case ToInt(i重複2_スケジュール.対象_7X_小規模多機能_サービス種別, False)
                Case 1 : s新規 &= "(通い) "
                Case 2 : If Is複合型サービス版_認証済み Then s新規 &= "(訪問介護) " Else s新規 &= "(訪問) "
                Case 6 : s新規 &= "(訪問看護) "
                Case 3 : s新規 = "スケジュール2：" & d日付関係.和暦MD(i重複2_スケジュール.サービス開始日時, False) & "(" & d日付関係.曜日_String(i重複2_スケジュール.サービス開始日時) & ")(宿泊)"
                Case 4 : s新規 &= "(初期)"
            End Select
        End If
        s新規 &= " " & c.GetKobetuMeisyo(ToInt(i重複2_スケジュール.対象_サービス種類, False))

        Dim s表示 As String
        ' Both lines follow two blank lines so that they sit under the message text.
        s表示 = vbCr & vbCr & s比較 & vbCr & s新規

        If isNew Then
            '重複を行わないサービスと時間で処理する事はできません。
            PropMsg.Show("7310", MsgBoxStyle.OkOnly, s表示)
        Else
            ' Returns False only on No. The isNew path shows an OK-only message and always returns
            ' True; the calls in this class pass False.
            Select Case PropMsg.Show("3532", MsgBoxStyle.YesNo, s表示)
                Case MsgBoxResult.No
                    Return False
            End Select
        End If

        Return True

    End Function


    '***************************************************************
    'サービス種類ボタンのクリックイベントハンドル
    '***************************************************************
    Private Sub クライアントForm_Setサービス種類_モード(ByVal sender As Object, ByVal e As System.EventArgs)

        With CType(sender, MyButton) '全てのサービス種類ボタンが適用

            Dim sType As Integer
            ' The service type is the number in the last two characters of the button name.
            ' Example: a name ending in "11" sets type 11; a non-numeric ending goes through
            ' ToInt.
            sType = ToInt(Mid(.Name, .Name.Length - 1), False)
            Me.mサービス種類 = sType

            Me.dispボタン_サービス種類()

        End With

    End Sub

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Exit Sub
        ' The category list is shown when the client form is visible and hidden when it is not.
        If クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub クライアントForm_cmb対象年月_Clicking(ByVal sender As System.Object, ByRef isCancel As Boolean)

        With クライアントForm
            ' The category list may cancel the click; focus handlers are added again, and the
            ' month row is reloaded, only when it does not.
            Call Me.カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel = False Then
                Call Me.AddHandler_Focusイベント()
            End If

            If isCancel = False Then
                ' Before switching months, the row that was selected is reloaded from the database
                ' so that the combo shows its saved state. Plan rows come from DB_TBL_NAME and
                ' result rows from the results table.
                If mOldSelected_Cmb対象年月 IsNot Nothing Then

                    Dim ado As cAdo
                    Dim dbName As String
                    Dim goris As String

                    Dim pType As en.プランまたは実績
                    pType = en.プランまたは実績.プラン
                    dbName = DB_TBL_NAME

                    If Me.Is実績 Then
                        pType = en.プランまたは実績.実績
                        dbName = "T_実績管理_月単位情報"
                    End If

                    ado = AdoObj_Seq
                    ' Single quotes in the key are doubled so that it can sit inside a SQL string
                    ' literal.
                    goris = String.Format("[更新キー] = '{0}'", Replace(mOldSelected_Cmb対象年月.内部キー, "'", "''"))
                    ado.GetRs_SelectAll(dbName, goris, "")
                    If ado.EOF = False Then
                        Dim wk_月単位情報 As c請求_月単位情報
                        wk_月単位情報 = c請求_月単位情報.Find(mCmb対象年月リスト, mOldSelected_Cmb対象年月.内部キー)
                        If wk_月単位情報 IsNot Nothing Then
                            wk_月単位情報.LoadData_Ado(ado, pType)
                            Dim c As cComboData
                            c = wk_月単位情報.MakeCombo行情報
                            ' The row is replaced in place, matched by its internal key. The combo
                            ' is hidden during the swap, and the stored selection then points to
                            ' the new item.
                            For i As Integer = 0 To .cmb対象年月.Items.Count - 1

                                If CType(.cmb対象年月.Items(i), cComboData).内部キー = mOldSelected_Cmb対象年月.内部キー Then
                                    .cmb対象年月.Visible = False
                                    .cmb対象年月.Items(i) = c
                                    .cmb対象年月.Visible = True
                                    Exit For
                                End If
                            Next
                            mOldSelected_Cmb対象年月 = c
                        End If
                    End If

                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Receives the button that gained or lost focus and its on/off state, and passes both
    ''' unchanged to set座標_開始_btnドラッグ中サービス種類.
    ''' </summary>
    Private Sub クライアントForm_Focusサービス種類_ボタン(ByVal sender As MyButton, ByVal isOn As Boolean)
        '選択されたquick_objを一旦保管し、スケジュール登録行　グレー色表示　ドラッグイベントハンドル実施
        Call set座標_開始_btnドラッグ中サービス種類(sender, isOn)
    End Sub

End Class
