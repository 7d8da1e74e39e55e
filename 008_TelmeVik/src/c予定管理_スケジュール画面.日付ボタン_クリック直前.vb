' Backs the schedule screen's click handling: it prepares medical visiting-nursing data for weekly
' and monthly balloons, refreshes the monthly list after weekly schedule changes, and validates a
' provision-sheet date-button click before it goes ahead. The two Extracted helpers return their
' results through ByRef arguments (the medical monthly schedule and the jjV2 office cache), then
' seed the multiple-visit addition initial values from the medical plan or actual lists. The
' pre-click handler rejects a click only by setting its ByRef isCancel after a message box. It
' relies on the day-care delete/register helpers and the month-unit/daily check, and reads the
' shared billing state in m請求計算情報, m請求計算情報_医療 and Is実績.
Option Strict Off
Option Explicit On
Imports TelmeVik.c画面_基本

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region "event : 週間スケジュールクリック時の処理"

    ''' <summary>
    ''' Fills w医療_訪問看護スケジュール and may replace jjV2 for a weekly schedule click; both are ByRef
    ''' outputs, so when neither branch below matches (WeekPlan present but no medical weekly data),
    ''' the caller's values pass through unchanged.
    ''' </summary>
    Private Sub Show吹き出し_週間スケジュールExtractedFor医療(ByRef w医療_訪問看護スケジュール As c医療_月間DB_データ, _
                                                               ByVal clickObj As c表示用スケジュール_共通, _
                                                               ByVal wWeekPlan As c週間DB_データ, ByVal WeekPlan As c週間DB_データ, _
                                                               ByVal is介護_スケジュール作成可能 As Boolean, _
                                                               ByVal is医療_訪問看護スケジュール作成可能 As Boolean, _
                                                               ByRef jjV2 As cCashJigyosyo, _
                                                               ByVal jjV2_医療事業所 As cCashJigyosyo)

        ' No weekly plan and no medical weekly data: a blank medical schedule is built only when
        ' the care-insurance path will not build one, and the medical office cache is swapped in
        ' only in provision mode when medical scheduling is possible.
        If WeekPlan Is Nothing = True AndAlso wWeekPlan._医療_週間DB_データ Is Nothing = True Then

            '２重処理になる可能性がある為、処理するならcreate月間スケジュールから
            If is介護_スケジュール作成可能 = False Then
                w医療_訪問看護スケジュール = New c医療_月間DB_データ( _
                    wWeekPlan.FK_利用者, _
                    wWeekPlan.FK_プラン_メイン)
            End If
        
            '医療保険で作った訪問看護を使う時は、事業所情報を変えたキャッシュ(jjV2)を使う。それ以外は(jj)を使う。
            If Is提供モード Then
                If is医療_訪問看護スケジュール作成可能 = True Then
                    jjV2 = jjV2_医療事業所
                End If
            End If

        ElseIf Not wWeekPlan._医療_週間DB_データ Is Nothing Then
            
            ' Medical weekly data exists, so it is converted into a monthly schedule, and the
            ' medical office cache is used unconditionally, whether or not WeekPlan is Nothing.
            w医療_訪問看護スケジュール = wWeekPlan._医療_週間DB_データ.Create週間スケジュールから月間スケジュール()

            '医療保険で作った訪問看護を使う時は、事業所情報を変えたキャッシュ(jjV2)を使う。それ以外は(jj)を使う。
            jjV2 = jjV2_医療事業所
        End If

        ' Multiple-visit addition initial values are computed only for balloons classed as
        ' medical-insurance ones, against the weekly plan's own target year-month and the medical
        ' weekly plan list.
        If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then
            
            Dim cal複数回訪問加算初期値 As New c医療_複数回訪問加算_初期値計算(wWeekPlan._対象年月)

            cal複数回訪問加算初期値.calculate週間(wWeekPlan, _
                                          m請求計算情報_医療.DB週間予定_リスト, _
                                          w医療_訪問看護スケジュール)
        End If

    End Sub

    ''' <summary>
    ''' Monthly counterpart of the weekly helper, with the same ByRef outputs; unlike the weekly one
    ''' it reuses the month plan's medical data object directly instead of converting it, and folds
    ''' in month-unit additions from other days.
    ''' </summary>
    Private Sub Show吹き出し_月間スケジュールExtractedFor医療(ByRef w医療_訪問看護スケジュール As c医療_月間DB_データ, _
                                                               ByVal clickObj As c表示用スケジュール_共通, _
                                                               ByVal wMonthPlan As c月間DB_データ, ByVal monthPlan As c月間DB_データ, _
                                                               ByVal is介護_スケジュール作成可能 As Boolean, _
                                                               ByVal is医療_訪問看護スケジュール作成可能 As Boolean, _
                                                               ByRef jjV2 As cCashJigyosyo, _
                                                               ByVal jjV2_医療事業所 As cCashJigyosyo, _
                                                               ByVal w日付リスト() As Integer, _
                                                               ByVal wList As List(Of c月間DB_データ))

        ' With no existing month plan, this mirrors the weekly case: a blank schedule is built
        ' unless the care path builds one, and the cache is swapped only in provision mode.
        If monthPlan Is Nothing = True Then

            '２重処理になる可能性がある為、処理するならcreate月間スケジュールから
            If is介護_スケジュール作成可能 = False Then
                w医療_訪問看護スケジュール = New c医療_月間DB_データ(wMonthPlan.FK_利用者, wMonthPlan.FK_XXメイン)
            End If

            '医療保険で作った訪問看護を使う時は、事業所情報を変えたキャッシュ(jjV2)を使う。それ以外は(jj)を使う。
            If Is提供モード Then
                If is医療_訪問看護スケジュール作成可能 = True Then
                    jjV2 = jjV2_医療事業所
                End If
            End If

        Else

            ' An existing month plan without medical data leaves both outputs untouched.
            If wMonthPlan._医療_月間DB_データ Is Nothing Then
            Else
                w医療_訪問看護スケジュール = wMonthPlan._医療_月間DB_データ
                '医療保険で作った訪問看護を使う時は、事業所情報を変えたキャッシュ(jjV2)を使う。それ以外は(jj)を使う。
                jjV2 = jjV2_医療事業所

                ' Each index whose entry in w日付リスト is positive is matched against the
                ' d日付関係.西暦D_Int value of every entry in wList, and the matching entries' medical
                ' data has its month-unit additions applied to the output schedule; index 0 is
                ' scanned as well.
                If w日付リスト Is Nothing = False Then
                    For i日付 As Integer = 0 To UBound(w日付リスト)
                        If 0 < w日付リスト(i日付) Then
                            For Each w月間 As c月間DB_データ In wList
                                If i日付 = d日付関係.西暦D_Int(w月間.サービス開始日時) Then
                                    If w月間._医療_月間DB_データ IsNot Nothing Then
                                        s_SetOn医療_月単位加算(w医療_訪問看護スケジュール, w月間._医療_月間DB_データ)
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            End If

        End If

        If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then
            ' Actual-mode screens use the medical actual list, other screens the medical plan
            ' list; the year-month comes from the billing month start rather than from the plan.
            Dim list月間スケージュール As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
            If Is実績 = True Then
                list月間スケージュール = m請求計算情報_医療.DB月間実績_リスト
            End If

            Dim cal複数回訪問加算初期値 As New c医療_複数回訪問加算_初期値計算( _
                        d日付関係.西暦YM_Int(m請求計算情報_医療.請求年月_月初))

            cal複数回訪問加算初期値.calculate月間(wMonthPlan, _
                                          list月間スケージュール, _
                                          w医療_訪問看護スケジュール)
        End If

    End Sub
#End Region

#Region "週間スケジュールの変更を受け付けた時の処理"

    ''' <summary>
    ''' Clearing the small multi-function service type on a weekly click means the next monthly
    ''' operation starts with no type selected; the list is then repainted.
    ''' </summary>
    Private Sub クライアントForm_Click週間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)

        If Is小規模多機能版_認証済み Then
            m小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義
        End If

        With クライアントForm
            .lst種類別_月間スケジュール.Refresh()
        End With

    End Sub

    ''' <summary>
    ''' A change is processed exactly like a double-click on the weekly schedule, and the monthly
    ''' list is repainted only after that handler has finished.
    ''' </summary>
    Private Sub クライアントForm_Changed週間スケジュール(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)

        With クライアントForm
            クライアントForm_DoubleClick週間スケジュール(sender, 変更スケジュール)
            .lst種類別_月間スケジュール.Refresh()
        End With

    End Sub
#End Region '週間スケジュールの変更を受け付けた時の処理

    ''' <summary>
    ''' Returns False when a month-unit service's clicked schedule disagrees with the month's
    ''' daily-rate setting for that service type. Example: type 65, DB月単位情報 flag 対象_65_給付単位_日割有無
    ''' True, clickObj.Is日割タイプ False gives False.
    ''' </summary>
    Private Function is月単位_日割スケジュールチェック(ByVal clickObj As c請求_基本) As Boolean
        Dim iサービス種類 As Integer = fc.ToInt(clickObj.サービス種類, False)

        Select Case iサービス種類
            ' Only types 61, 65, 66, 73 and 75 are checked, and schedules inside the small
            ' multi-function initial-addition period are exempt; every other type returns True.
            Case 61, 65, 66, 73, 75
                If clickObj.Is小規模多機能_初期加算の期間_スケジュール = True Then
                Else
                    ' Month-unit information is taken from the actual side in actual mode,
                    ' otherwise from the plan side.
                    Dim i月単位 As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
                    If Is実績 = True Then
                        i月単位 = m請求計算情報.DB月単位情報_実績
                    End If

                    Dim iSchAsNitigaku As Boolean = False

                    Select Case iサービス種類
                        Case 61
                            If i月単位.対象_61_給付単位_日割有無 = True Then
                                iSchAsNitigaku = True
                            End If
                        Case 65
                            If i月単位.対象_65_給付単位_日割有無 = True Then
                                iSchAsNitigaku = True
                            End If
                        Case 66
                            If i月単位.対象_66_給付単位_日割有無 = True Then
                                iSchAsNitigaku = True
                            End If
                        Case 73
                            If i月単位.対象_73_給付単位_日割有無 = True Then
                                iSchAsNitigaku = True
                            End If
                        Case 75
                            If i月単位.対象_75_給付単位_日割有無 = True Then
                                iSchAsNitigaku = True
                            End If
                    End Select

                    If clickObj.Is日割タイプ <> iSchAsNitigaku Then
                        Return False
                    End If
                End If
            Case Else
                Return True
        End Select

        Return True

    End Function

    ''' <summary>
    ''' Runs before a date button's action; setting isCancel True stops the action and, as the
    ''' comment says, also the screen reload, so every rejection path shows a message first, except
    ''' the day-care helper calls whose message can be suppressed.
    ''' </summary>
    Private Sub クライアントForm_Click提供票_日付ボタン_クリック直前(ByVal sender As Object, ByVal clickObj As c請求_基本, ByVal action As en.提供票_日付ボタン, ByRef isCancel As Boolean)
        'cancelにすると、画面の読み直し等も行われない。

        If clickObj.Is通所系スケジュール = False Then
            'チェックは通所系のみ、今のところ。
        Else
            ' For day-care schedules, deletion is checked only on actual screens, while new
            ' registration is always checked, although the helper itself only restricts it in
            ' actual mode.
            If action = en.提供票_日付ボタン.削除 Then
                If Is実績 = True Then
                    If is通所系サービス削除可(clickObj.サービス開始_日時, , "") = False Then
                        isCancel = True
                        Return
                    End If
                End If
            ElseIf action = en.提供票_日付ボタン.新規 OrElse action = en.提供票_日付ボタン.吹き出し表示_新規 Then
                If is通所系サービス登録可(clickObj.サービス開始_日時) = False Then
                    isCancel = True 'キャンセルにする。
                    Return
                End If
            End If
        End If

        ' Deletion skips all of the insurance, care-level and overlap checks below.
        If action = en.提供票_日付ボタン.削除 Then

        Else
            With clickObj
                Dim is月単位_予防対象その他 As Boolean = False
                Dim iサービス種類 As Integer = fc.ToInt(.サービス種類, False)

                Select Case iサービス種類
                    ' Service types 13 and 63 return at the end of this case, so the
                    ' care-insurance certificate, care-level and day-care overlap checks below
                    ' never run for them.
                    Case 13, 63
                        If mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then


                            Dim cash利用者 As cCashRiyosya = mCashManager.Get利用者情報(mSelected利用者Key)
                            Dim w被保険者証リスト_実績 As cデータ_利用者_医療保険_被保 = cash利用者.GetHokensyoInf_Iryo(clickObj.サービス開始_日時, True, "")
                            Dim w被保険者証 As cデータ_利用者_医療保険_被保

                            ' A medical visit is refused only when there is neither a medical
                            ' insured certificate nor any medical public-expense entry for the
                            ' service date; the latest certificate, looked up with a far-future
                            ' date, is added to the message when one exists.
                            If w被保険者証リスト_実績.記号_番号 = "" Then
                                Dim which公費 As List(Of cデータ_利用者_医療保険_公費) = cash利用者.Get医療公費_n件分リスト(.サービス開始_日時, .サービス開始_日時)
                                If which公費.Count = 0 Then
                                    w被保険者証 = cash利用者.GetHokensyoInf_Iryo(#12/31/2099#, False, "")
                                    MsgBox(d日付関係.和暦YMD(clickObj.サービス開始_日時, False) & "の医療被保険者証がありません" _
                                             & IIf(w被保険者証.記号_番号 <> "", vbCr & " 最新の被保険者証(" & d日付関係.和暦YMD(w被保険者証.kaisiBi(False), False) & " ～ " & d日付関係.和暦YMD(w被保険者証.syuryoBi(False), False) & ")", ""))
                                    isCancel = True 'キャンセルにする。
                                End If
                            End If
                        End If

                        If isCancel = False Then
                            If action = en.提供票_日付ボタン.新規 OrElse action = en.提供票_日付ボタン.吹き出し表示_新規 Then
                                ' A date object with only the clicked day of month flagged 1 lets
                                ' the same-day care/medical check look at that single day.
                                Dim w日付 As New c請求_基本.c請求_日付()
                                w日付.サービス日(0, d日付関係.日付D_Int(clickObj.サービス開始_日時)) = 1
                                c吹き出し_月間_13_訪問看護.check訪問看護_介護と医療_同日算定(List月間スケジュール, clickObj, w日付, isCancel)

                                If isCancel = False And mAdo_Welnolio.Is医療訪問看護_サービスコード(.サービスコード) Then
                                    Dim w医療月間リスト As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
                                    If Is実績 Then w医療月間リスト = m請求計算情報_医療.DB月間実績_リスト

                                    ' A non-empty result names a basic care fee already assigned
                                    ' on that day in the medical plan or actual list, which blocks
                                    ' the new visit.
                                    Dim w割当済み As String = Lib医療訪問看護.check基本療養費_割当済み_At予定スケジュール画面(w医療月間リスト, clickObj)
                                    If Not String.IsNullOrEmpty(w割当済み) Then
                                        MsgBox(d日付関係.日付D_Int(clickObj.サービス開始_日時) & "日は、「" & w割当済み & "」が割り当て済みです")
                                        isCancel = True 'キャンセルにする。
                                    End If
                                End If
                            End If
                        End If
                        Return
                End Select

                Dim cash利用者_介護 As cCashRiyosya = mCashManager.Get利用者情報(mSelected利用者Key)
                Dim w被保険者証_介護 As cCashHokensyo = cash利用者_介護.GetHokensyoInf(clickObj.サービス開始_日時, True, "")

                ' An empty care insured number means there is no care-insurance certificate for
                ' the service date.
                If w被保険者証_介護.HihoNo = "" Then
                    Dim w最新被保険者証 As cCashHokensyo = cash利用者_介護.GetHokensyoInf(#12/31/2099#, False, "")

                    ' Type 99 is rejected only if the medical certificate and the medical public
                    ' expense are both missing too, and processing continues; any other type is
                    ' rejected at once and returns.
                    If iサービス種類 = 99 Then
                        Dim w医療被保険者証 As cデータ_利用者_医療保険_被保 = cash利用者_介護.GetHokensyoInf_Iryo(clickObj.サービス開始_日時, True, "")
                        If w医療被保険者証.記号_番号 = "" Then
                            Dim w医療公費 As List(Of cデータ_利用者_医療保険_公費) = cash利用者_介護.Get医療公費_n件分リスト(.サービス開始_日時, .サービス開始_日時)
                            If w医療公費.Count = 0 Then
                                Dim w最新医療被保険者証 As cデータ_利用者_医療保険_被保 = cash利用者_介護.GetHokensyoInf_Iryo(#12/31/2099#, False, "")
                                MsgBox(d日付関係.和暦YMD(clickObj.サービス開始_日時, False) & "の被保険者証がありません" _
                                         & IIf(w最新被保険者証.HihoNo <> "", vbCr & " 最新の被保険者証(" & d日付関係.和暦YMD(w最新被保険者証.hyojiKaisiBi, False) & " ～ " & d日付関係.和暦YMD(w最新被保険者証.hyojiSyuryoBi, False) & ")", "") _
                                         & IIf(w最新医療被保険者証.記号_番号 <> "", vbCr & " 最新の医療被保険者証(" & d日付関係.和暦YMD(w最新医療被保険者証.kaisiBi(False), False) & " ～ " & d日付関係.和暦YMD(w最新医療被保険者証.syuryoBi(False), False) & ")", ""))
                                isCancel = True 'キャンセルにする。
                            End If
                        End If
                    Else
                        MsgBox(d日付関係.和暦YMD(clickObj.サービス開始_日時, False) & "の被保険者証がありません" _
                                 & IIf(w最新被保険者証.HihoNo <> "", vbCr & " 最新の被保険者証(" & d日付関係.和暦YMD(w最新被保険者証.hyojiKaisiBi, False) & " ～ " & d日付関係.和暦YMD(w最新被保険者証.hyojiSyuryoBi, False) & ")", ""))
                        isCancel = True 'キャンセルにする。
                        Return
                    End If
                End If

                ' Types 61 to 67, 34, 74 and 75 are treated as the month-unit or preventive group
                ' that the care-level check below requires for days whose level contains "支援".
                If (61 <= iサービス種類 AndAlso iサービス種類 <= 67) OrElse _
                   iサービス種類 = 34 OrElse _
                   iサービス種類 = 74 OrElse _
                   iサービス種類 = 75 Then

                    is月単位_予防対象その他 = True

                End If

                '介護保険用
                If iサービス種類 <> 99 Then
                    ' The day's care level must match the service group: a "支援" level with a
                    ' service outside the group is refused, and so is a non-"支援" level with a
                    ' service inside it; only when they agree is the month-unit/daily mix checked.
                    If InStr(m請求計算情報.保険証情報.要介護リスト(d日付関係.日付D_Int(.サービス開始_日時)), "支援") > 0 AndAlso _
                    is月単位_予防対象その他 = False Then
                        MsgBox("要介護度が異なるので、" & d日付関係.日付D_Int(.サービス開始_日時) & "日は、クリックできません。")
                        isCancel = True 'キャンセルにする。
                    ElseIf InStr(m請求計算情報.保険証情報.要介護リスト(d日付関係.日付D_Int(.サービス開始_日時)), "支援") = 0 AndAlso _
                           is月単位_予防対象その他 = True Then
                        MsgBox("要介護度が異なるので、" & d日付関係.日付D_Int(.サービス開始_日時) & "日は、クリックできません。")
                        isCancel = True 'キャンセルにする。
                    Else
                        If is月単位_日割スケジュールチェック(clickObj) = False Then
                            MsgBox("月単位と日割のスケジュールは、混在して登録できません")
                            isCancel = True
                        End If
                    End If
                End If

                If isCancel = False Then
                    If clickObj.Is通所系スケジュール = True Then
                        Dim w月間 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                        If Is実績 Then w月間 = m請求計算情報.DB月間実績_リスト

                        ' The first overlapping day-care schedule in the plan or actual month list
                        ' cancels the click, and its time span and numbered service name are
                        ' shown; displaying an existing balloon is never cancelled by an overlap.
                        For Each cool As c月間DB_データ In w月間
                            If cool.Is通所系スケジュール Then
                                If d日付関係.Isお互いの期間が重なっている( _
                                    clickObj.サービス開始_日時, clickObj.サービス終了_日時, _
                                    cool.サービス開始日時, cool.サービス終了日時, True) Then
                                    If action = en.提供票_日付ボタン.吹き出し表示_既存 Then
                                        '既存を表示しようとしている場合。
                                    Else
                                        MsgBox("同日に通所系のスケジュールが存在するので、クリックできません。" & vbCr & _
                                               "　(" & _
                                               d日付関係.和暦MM月DD日空白HH_colon_MM(cool.サービス開始日時) & _
                                               " ～ " & _
                                               d日付関係.時間HM(cool.サービス終了日時, False) & _
                                               " " & _
                                               c請求_基本.Getサービス種類名称(cool.Intサービス種類, en.Getサービス種類名称_オプション.番号つき) & _
                                               ")")
                                        isCancel = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next

                    End If
                End If
            End With

        End If

    End Sub


#Region ""

    ''' <summary>
    ''' Deletion is allowed when no closing record exists for the date, or when one exists together
    ''' with a stop-or-cancel record; only a closing record on its own blocks it.
    ''' </summary>
    Private Function is通所系サービス削除可(ByVal i対象年月日 As Date, _
                                 Optional ByVal isメッセージあり As Boolean = True, _
                                 Optional ByVal iメッセージPrefix As String = "") As Boolean
        Dim w As cデータ_サービス開始終了記録

        w = m請求計算情報.f_Findサービス〆記録(i対象年月日)
        If w Is Nothing Then
            'ok
        Else
            w = m請求計算情報.f_Findサービス中止かキャンセル記録(i対象年月日)
            If w IsNot Nothing Then
                'ok
            Else
                If isメッセージあり Then MsgBox(String.Format("「〆({0})」記録があるので、削除できません。({1}{2})", _
                                                            en.サービス開始終了記録.終了.ToString, _
                                                            iメッセージPrefix, _
                                                            d日付関係.和暦MD(i対象年月日, False)), MsgBoxStyle.Exclamation)
                Return False
            End If
        End If
        Return True

    End Function

    ''' <summary>
    ''' Outside actual mode registration is always allowed; in actual mode it is refused only when
    ''' the date has both a closing record and a stop-or-cancel record, and the message shows that
    ''' second record's type.
    ''' </summary>
    Private Function is通所系サービス登録可(ByVal i対象年月日 As Date, _
                                 Optional ByVal isメッセージあり As Boolean = True) As Boolean
        If Is実績 = False Then
            'ok
        Else
            Dim w As cデータ_サービス開始終了記録

            w = m請求計算情報.f_Findサービス〆記録(i対象年月日)
            If w Is Nothing Then
                'ok
            Else
                w = m請求計算情報.f_Findサービス中止かキャンセル記録(i対象年月日)
                If w Is Nothing Then
                    'ok
                Else
                    If isメッセージあり Then MsgBox(String.Format("「〆({0})」記録があるので、登録できません。({1})", w._p記録区分.ToString, d日付関係.和暦MD(i対象年月日, False)), MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If
        End If

        Return True

    End Function

#End Region
    
End Class
