' Opens the service-type popup (吹き出し) for a schedule item clicked on the monthly grid, or refuses
' it. The method first runs a chain of guards, and any guard that fails does four things: it sets
' Run.サービス種類吹き出し_戻り値 to Cancel, picks the post-cancel action in m吹き出しキャンセル後の処理, calls
' サービス種類吹き出し_Closed with a placeholder c請求_基本 while m吹き出し表示用データ briefly holds clickObj, and
' returns. Past the guards it may rewrite clickObj.対象_サービス種類 under the 小規模多機能 or 複合型 licences. It
' then builds a working c月間DB_データ from the stored row sharing clickObj.更新キー, the clicked times and
' the office, and derives add-on flags shared by many types. A Select Case on the numeric type
' builds a type-specific schedule object and popup and hands it to Run.Showサービス種類吹き出し, leaving
' m吹き出し表示用データ set to clickObj. Last, the priority, limit and 実施 controls are raised to the front.
Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本
    ''' <summary>
    ''' w日付リスト is used here only as the argument to make提供票_日付リスト for each popup. Isプランまたは実績 decides
    ''' which stored list the clicked row is searched in, and whether a fresh 更新キー is issued when it
    ''' disagrees with the screen mode.
    ''' </summary>
    Private Sub Show吹き出し_月間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通, _
                                         ByRef w日付リスト() As Integer, _
                                         ByVal Isプランまたは実績 As en.プランまたは実績)

        ' Read before the reset two lines down, so the rest of the method, including the 定期巡回, 71,
        ' 76 and 77 branches, still knows this click came from a service-type button.
        Dim Is新規登録 As Boolean = clickObj.Isサービス種類ボタンのクリックによる新規作成
        ' Kept on Run so code that reads it after this point sees the same flag; the type-76
        ' default end time below is one such reader.
        Run.吹き出し表示直前の_スケジュールは新規吹き出し = Is新規登録
        clickObj.Isサービス種類ボタンのクリックによる新規作成 = False '再度クリックがあると新規作成ボタンのクリックと認識されないように

        ' Day-service items are checked first. When is通所系サービス登録可 refuses the clicked start time,
        ' the item is cancelled before any other lookup happens.
        If clickObj.Is通所系スケジュール Then
            If is通所系サービス登録可(clickObj.サービス開始日時, True) Then
            Else
                Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                ' A newly created item gets 削除する as its post-cancel action and an existing one
                ' gets 変更前の時間に戻す. Every later cancel path in this method uses 削除する regardless of
                ' whether the item is new.
                If Is新規登録 Then
                    m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                Else
                    m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.変更前の時間に戻す
                End If
                ' Placeholder record: every text field is empty, the numeric field is 0 and the
                ' flags are False. Only the last argument carries the clicked service type, and
                ' this placeholder is the only argument the close handler receives.
                Dim dm = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)
                ' m吹き出し表示用データ is set to clickObj only around the サービス種類吹き出し_Closed call and reset
                ' to Nothing after it. Every cancel path below repeats this set, call, clear order
                ' before Exit Sub.
                m吹き出し表示用データ = clickObj
                サービス種類吹き出し_Closed(dm)
                m吹き出し表示用データ = Nothing
                Exit Sub
            End If
        End If

        ' Records whether the user can be scheduled under medical insurance. It starts False, and
        ' only the branches below can raise it; nothing lowers it again.
        Dim is医療_OK As Boolean = False
        Dim 事業所_訪問看護_医療 As cCashJigyosyo = Nothing
        ' Only the numbers 13 and 63 from fc.ToInt go through the medical check. For any other
        ' type, is医療_OK stays False and 事業所_訪問看護_医療 stays Nothing, which is what the 13 and 63
        ' branches later receive.
        If (13 = fc.ToInt(clickObj.対象_サービス種類, False)) OrElse (63 = fc.ToInt(clickObj.対象_サービス種類, False)) Then
            事業所_訪問看護_医療 = mRun_Welnolio.f_Get医療訪問看護_事業所情報()
            ' The medical office key and its 特別地域 detail must both be non-empty before any
            ' insurance lookup happens; otherwise is医療_OK stays False.
            If "" <> 事業所_訪問看護_医療.PK_サービス事業者 Then
                If "" <> 事業所_訪問看護_医療.詳細_訪問看護_医療_特別地域 Then
                    ' A medical insurance card covering the whole month settles the question at
                    ' once. Individual days are looked at only when that check fails.
                    If m請求計算情報_医療.Is医療保険証が存在_一ヶ月間() Then
                        is医療_OK = True
                    Else
                        ' Day range to check. With no start time, it spans day 1 to the last day
                        ' of the billing month, for example 1 to 30 in a 30-day month. With a
                        ' start time, it collapses to that single day, so the loop runs once.
                        Dim 開始日 As Integer = 1
                        Dim 終了日 As Integer = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)
                        If mAdo.isNullDate(clickObj.サービス開始日時) Then
                            '
                        Else
                            開始日 = fc.d日付関係.日付D_Int(clickObj.サービス開始日時)
                            終了日 = 開始日
                        End If

                        ' Each pass sets is医療_OK to True if an insured-person record exists.
                        ' Failing that, it sets it True if the first public-subsidy entry has a
                        ' non-empty 公費負担者番号. One success is enough because nothing in the loop
                        ' sets the flag back to False.
                        For i As Integer = 開始日 To 終了日
                            ' The lookup uses the user key held in m請求計算情報_医療 together with the
                            ' clicked start time.
                            Dim lst_利用者_医療保険_被保 As List(Of cデータ_利用者_医療保険_被保) = mCashManager.Get利用者情報(m請求計算情報_医療.FK_利用者).GetHokensyoInf_IryoN(clickObj.サービス開始日時)
                            ' A Nothing or empty insured-person list falls through to the
                            ' public-subsidy check. Only entry 0 of the subsidy list is inspected,
                            ' and an empty subsidy list leaves the flag as it was.
                            If lst_利用者_医療保険_被保 Is Nothing OrElse 0 = lst_利用者_医療保険_被保.Count Then
                                Dim p_18未満の全員の公費受給者の情報 As List(Of cデータ_利用者_医療保険_公費) = mCashManager.Get利用者情報(m請求計算情報_医療.FK_利用者).Get医療公費_n件分リスト(clickObj.サービス開始日時, clickObj.サービス開始日時)
                                If 0 < p_18未満の全員の公費受給者の情報.Count Then
                                    If "" <> p_18未満の全員の公費受給者の情報(0).公費負担者番号 Then
                                        is医療_OK = True
                                    End If
                                End If
                            Else
                                is医療_OK = True
                            End If
                        Next i
                    End If
                End If
            End If
        End If

        ' Starts True and is turned False whenever no service type was pre-selected. The 13 and 63
        ' branches later adjust it from the balloon kind before handing it to the medical helper.
        Dim is要介護表示_OK As Boolean = True

        ' Monthly per-user settings for the month selected in the month combo. Many branches below
        ' read their month-once values from it, such as 緊急時, 特別管理, 退院日, 減算指定 and 日割有無.
        Dim 請求_月単位情報 As c請求_月単位情報 = c請求_月単位情報.Find(mCmb対象年月リスト, propSelected_Cmb対象年月.内部キー)

        ' Passed to set吹き出し直前のサービス種類と要介護度決定 together with the two 日割 days. Whatever it holds
        ' afterwards is what the per-type constructors receive as select_サービス種類.
        Dim select_サービス種類 As String = ""
        Dim 日割_開始日 As Integer = 0
        Dim 日割_終了日 As Integer = 0

        ' The pre-selection call is skipped for 医療保険用 balloons, so for them select_サービス種類 stays ""
        ' and both 日割 days stay 0.
        If clickObj._p吹き出し_訪問看護_サービス別 <> c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then
            Me.set吹き出し直前のサービス種類と要介護度決定(0, clickObj, select_サービス種類, 日割_開始日, 日割_終了日)
        End If

        ' With no pre-selected type, the insurance-card notification check runs. The only
        ' exception is when the user qualified for medical insurance and the balloon is not the
        ' 介護保険用 kind.
        If "" = select_サービス種類 Then
            If Not is医療_OK OrElse clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用 Then

                ' Two cases skip the card check: type 71 items whose code name contains "基本", and
                ' type 99 items. The flag name is used as it stands.
                Dim is12_訪問入浴Skipチェック済み = False
                If 71 = fc.ToInt(clickObj.対象_サービス種類, False) Then
                    '71.夜間訪問介護基本の時（例外処理） '12時を跨いでいるためならない
                    If InStr(clickObj.サービスコード名称, "基本") > 0 Then
                        is12_訪問入浴Skipチェック済み = True
                    End If
                End If
                If is12_訪問入浴Skipチェック済み Then
                    '12 訪問入浴 ではskip
                ElseIf 99 = fc.ToInt(clickObj.対象_サービス種類, False) Then
                    '保険外の時もskipする
                Else
                    ' Checked against the selected user's care-insurance card for the selected
                    ' month. It fires only when the card has a HihoNo and its
                    ' SiteiJigyosyoNo43_KaisiBi is a null date.
                    Dim cash As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
                    Dim 保険証_訪問入浴 As cCashHokensyo = cash.GetHokensyoInf(請求_月単位情報.XX_対象年月_Date, False, "")
                    If "" <> 保険証_訪問入浴.HihoNo Then
                        If mAdo.isNullDate(保険証_訪問入浴.SiteiJigyosyoNo43_KaisiBi) Then
                            ' The date shown in the message falls back from JigyosyoNo43_KaisiBi_3
                            ' to _2 to _1. It takes the first one that is not a null date, and
                            ' shows the last one tried even if all three are null.
                            Dim 業所１の開始日 As Date = 保険証_訪問入浴.JigyosyoNo43_KaisiBi_3
                            If mAdo.isNullDate(業所１の開始日) Then
                                業所１の開始日 = 保険証_訪問入浴.JigyosyoNo43_KaisiBi_2
                                If mAdo.isNullDate(業所１の開始日) Then
                                    業所１の開始日 = 保険証_訪問入浴.JigyosyoNo43_KaisiBi_1
                                End If
                            End If
                            ' The message says the notification date is not in the current month.
                            ' After it, the item is cancelled with the 削除する action, even when the
                            ' clicked item already existed.
                            MsgBox("被保険者証の届出年月日が当月ではありません。" & Chr(13) _
                                 & "届出年月日：" & fc.d日付関係.和暦YMD(業所１の開始日, False))
                            Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                            m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                            Dim dm = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)
                            m吹き出し表示用データ = clickObj
                            サービス種類吹き出し_Closed(dm)
                            m吹き出し表示用データ = Nothing
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' Runs for every empty select_サービス種類, including the skipped 71 and 99 cases and the
            ' medical case, so those balloons also open without the care-level display.
            is要介護表示_OK = False
        End If

        ' Under a 小規模多機能 licence with a defined m小規模多機能サービス種別, the clicked type is folded into the
        ' matching 小規模多機能 type, unless the 複合型 licence is also present.
        If fc.Is小規模多機能版_認証済み Then
            If m小規模多機能サービス種別 <> en.小規模多機能サービス種別.未定義 Then
                If fc.Is複合型サービス版_認証済み Then
                    '通所介護・短期入所生活介護・短期入所入所医療の 小規模多機能に統合された定義は通常の生活に戻す
                Else
                    ' Mapping: 73, 11, 15 and 21 become "73.小規模多機能"; 75, 61, 65 and 24 become
                    ' "75.予防小規模多機能". Every other type is left unchanged.
                    If 73 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 75 = fc.ToInt(clickObj.対象_サービス種類, False) Then
                        If 73 = fc.ToInt(clickObj.対象_サービス種類, False) Then
                            clickObj.対象_サービス種類 = "73.小規模多機能"
                        Else
                            clickObj.対象_サービス種類 = "75.予防小規模多機能"
                        End If
                    ElseIf (11 = fc.ToInt(clickObj.対象_サービス種類, False)) OrElse (61 = fc.ToInt(clickObj.対象_サービス種類, False)) Then
                        If 11 = fc.ToInt(clickObj.対象_サービス種類, False) Then
                            clickObj.対象_サービス種類 = "73.小規模多機能"
                        Else
                            clickObj.対象_サービス種類 = "75.予防小規模多機能"
                        End If
                    ElseIf (15 = fc.ToInt(clickObj.対象_サービス種類, False)) OrElse (65 = fc.ToInt(clickObj.対象_サービス種類, False)) Then
                        If 15 = fc.ToInt(clickObj.対象_サービス種類, False) Then
                            clickObj.対象_サービス種類 = "73.小規模多機能"
                        Else
                            clickObj.対象_サービス種類 = "75.予防小規模多機能"
                        End If
                    ElseIf (21 = fc.ToInt(clickObj.対象_サービス種類, False)) OrElse (24 = fc.ToInt(clickObj.対象_サービス種類, False)) Then
                        If 21 = fc.ToInt(clickObj.対象_サービス種類, False) Then
                            clickObj.対象_サービス種類 = "73.小規模多機能"
                        Else
                            clickObj.対象_サービス種類 = "75.予防小規模多機能"
                        End If
                    End If
                End If
            End If
        End If

        ' With a 複合型 licence, types 11, 61, 15, 65, 21, 24, 13, 63, 73 and 75 are all renamed to
        ' the numbered name of type 77. All later type checks and intサービス種類 are taken from this
        ' rewritten name.
        If fc.Is複合型サービス版_認証済み Then
            If (fc.ToInt(clickObj.対象_サービス種類, False) = 11) OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 61) _
            OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 15) OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 65) _
            OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 21) OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 24) _
            OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 13) OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 63) Then
                clickObj.対象_サービス種類 = c請求_基本.Getサービス種類名称(77, en.Getサービス種類名称_オプション.番号つき)
            ElseIf (fc.ToInt(clickObj.対象_サービス種類, False) = 73) OrElse (fc.ToInt(clickObj.対象_サービス種類, False) = 75) Then
                clickObj.対象_サービス種類 = c請求_基本.Getサービス種類名称(77, en.Getサービス種類名称_オプション.番号つき)
            End If
        End If


        ' Types 71, 76 and 77 are refused for preventive users in two ways. The refusal is
        ' outright when the card is 予防 and Is月途中_居宅_予防 is not set. When the card changes mid-month
        ' in either direction, the refusal applies per day, as below.
        If (71 = fc.ToInt(clickObj.対象_サービス種類, False)) OrElse (76 = fc.ToInt(clickObj.対象_サービス種類, False)) OrElse (77 = fc.ToInt(clickObj.対象_サービス種類, False)) Then
            If m請求計算情報.保険証情報.Is予防 AndAlso Not m請求計算情報.保険証情報.Is月途中_居宅_予防 Then
                MsgBox("介護予防の利用者は、" & c請求_基本.Getサービス種類名称(fc.ToInt(clickObj.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号つき) & "をスケジュールできません。")
                Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                Dim dm = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)
                m吹き出し表示用データ = clickObj
                サービス種類吹き出し_Closed(dm)
                m吹き出し表示用データ = Nothing
                Exit Sub
            End If
            If m請求計算情報.保険証情報.Is月途中_居宅_予防 OrElse m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
                If Not mAdo.isNullDate(clickObj.サービス開始日時) Then
                    ' 要介護リスト is indexed by day of month. A start on the 15th reads 要介護リスト(15), and
                    ' an entry containing "要支援" blocks the item. With no start time, the per-day
                    ' check is skipped.
                    Dim day As Integer = fc.d日付関係.日付D_Int(clickObj.サービス開始日時)
                    If InStr(m請求計算情報.保険証情報.要介護リスト(day), "要支援") > 0 Then
                        MsgBox("予防の期間は、" & c請求_基本.Getサービス種類名称(fc.ToInt(clickObj.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号つき) & "をスケジュールできません。")
                        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                        m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                        Dim dm = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)
                        m吹き出し表示用データ = clickObj
                        サービス種類吹き出し_Closed(dm)
                        m吹き出し表示用データ = Nothing
                        Exit Sub
                    End If
                End If
            End If
        End If

        Dim frmSch2 As f予定管理_スケジュール_画面 = Me.クライアントForm
        ' From here on, m吹き出し表示用データ holds clickObj. The remaining cancel paths reassign and then
        ' clear it, while a successful path leaves it set after the method returns.
        m吹き出し表示用データ = clickObj

        Dim db月間スケジュール As c月間DB_データ = Nothing
        ' The clicked row is searched in the 実績 list whenever Isプランまたは実績 is 実績, whether the screen
        ' is in 実績 or プラン mode. In every other combination it is searched in the plan list.
        Dim lst月間DB_データ_プランまたは実績 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
        If Me.Is実績 AndAlso Isプランまたは実績 = en.プランまたは実績.実績 Then
            lst月間DB_データ_プランまたは実績 = m請求計算情報.DB月間実績_リスト
        ElseIf Me.Isプラン AndAlso Isプランまたは実績 = en.プランまたは実績.実績 Then
            lst月間DB_データ_プランまたは実績 = m請求計算情報.DB月間実績_リスト
        End If
        ' Matching is by 更新キー, and the first match wins. No match leaves db月間スケジュール as Nothing,
        ' which the Case branches treat as a new item needing initial values.
        For Each db月間DB_データ In lst月間DB_データ_プランまたは実績
            If db月間DB_データ.更新キー = clickObj.更新キー Then
                db月間スケジュール = db月間DB_データ
                Exit For
            End If
        Next

        ' For types 76 and 77, an existing item with no stored row is refused if the chosen list
        ' holds a 一月につき row running 00:00 to 23:59. That is the shape the code treats as an
        ' already registered multi-month line.
        If (76 = fc.ToInt(clickObj.対象_サービス種類, False)) OrElse (77 = fc.ToInt(clickObj.対象_サービス種類, False)) Then
            If db月間スケジュール Is Nothing AndAlso Not Is新規登録 Then
                'すでに作成済みの月間登録の場合
                '　dbの算定単位が一月につき の複数月対応
                Dim Is既に登録済みの複数月登録の明細行 As Boolean = False
                Dim lst予定DB_情報 As List(Of c請求_基本) = m請求計算情報.予定_月間スケジュールリスト
                If Me.Is実績 AndAlso Isプランまたは実績 = en.プランまたは実績.実績 Then
                    lst予定DB_情報 = m請求計算情報.実績_月間スケジュールリスト
                ElseIf Me.Isプラン AndAlso Isプランまたは実績 = en.プランまたは実績.実績 Then
                    lst予定DB_情報 = m請求計算情報.実績_月間スケジュールリスト
                End If

                ' The scan covers every row of the list, not only the clicked one, so any such row
                ' in the month blocks the edit. 時間HM output is compared as "HH:mm" text.
                For Each dbm As c請求_基本 In lst予定DB_情報
                    If dbm.算定単位 = en.スケジュール_算定単位.一月につき Then
                        If "00:00" = fc.d日付関係.時間HM(dbm.サービス開始_日時, False) Then
                            If "23:59" = fc.d日付関係.時間HM(dbm.サービス終了_日時, False) Then
                                Is既に登録済みの複数月登録の明細行 = True
                                Exit For
                            End If
                        End If
                    End If
                Next
                ' The message tells the user to create the item anew from the service-type button,
                ' and 削除する is chosen as the post-cancel action.
                If Is既に登録済みの複数月登録の明細行 Then
                    MsgBox("この行は変更できません。サービス種類ボタンから新規に作成してください。")
                    Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                    m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                    Dim dm = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)
                    m吹き出し表示用データ = clickObj
                    サービス種類吹き出し_Closed(dm)
                    m吹き出し表示用データ = Nothing
                    Exit Sub
                End If
            End If
        End If

        ' db is the working copy the rest of the method edits and passes into the constructors.
        ' db.Clone runs before any field is overwritten, so the assignments below sit on top of
        ' the matched row's values.
        Dim db As New c月間DB_データ
        ' Taken after the 小規模多機能 and 複合型 renames, so it reflects the rewritten type, for example
        ' 77 for a clicked 11 under the 複合型 licence.
        Dim intサービス種類 As Integer = fc.ToInt(clickObj.対象_サービス種類, False)
        If db月間スケジュール IsNot Nothing Then db.Clone(db月間スケジュール)

        ' Only the type 11 branch uses this result: there it clears the service code on the
        ' schedule object while the old code is still handed to the popup separately.
        Dim Isサービス開始時間が変わった As Boolean = False
        ' When the stored start is a null date, which happens when the click lands after the day
        ' area or the item is new, the item never counts as moved.
        If mAdo.isNullDate(db.サービス開始日時) Then
            '日付の後ろをクリックした場合
            'サービス開始時間が変わったとは判定しない
        Else
            ' For 通院乗降 rows only the start time is compared, so changing just the end does not
            ' count as a move. All other rows count a change at either end.
            If db.Is通院乗降 Then
                If db.サービス開始日時 <> clickObj.サービス開始日時 Then
                    Isサービス開始時間が変わった = True
                End If
            Else
                If db.サービス開始日時 <> clickObj.サービス開始日時 OrElse db.サービス終了日時 <> clickObj.サービス終了日時 Then
                    Isサービス開始時間が変わった = True
                End If
            End If
        End If
        ' The clicked times replace the stored ones unconditionally. A clicked block with zero
        ' width or zero height leaves both times as Nothing instead.
        db.サービス開始日時 = clickObj.サービス開始日時
        db.サービス終了日時 = clickObj.サービス終了日時
        If 0 = clickObj.width Or 0 = clickObj.height Then
            db.サービス開始日時 = Nothing
            db.サービス終了日時 = Nothing
        End If
        ' The clicked 更新キー is kept unless the screen mode and the requested plan/実績 side disagree.
        ' In that case a new GUID string replaces it, so db no longer shares a key with the
        ' clicked row.
        db.更新キー = clickObj.更新キー
        '@@@@@  更新キーの生成  @@@@
        If Me.Is実績 AndAlso Isプランまたは実績 <> en.プランまたは実績.実績 Then
            '実績データなのに実績データ以外の削除や挿入をしようとした場合
            db.更新キー = Guid.NewGuid.ToString()
        ElseIf Me.Isプラン AndAlso Isプランまたは実績 <> en.プランまたは実績.プラン Then
            'プランデータなのにプランデータ以外の削除や挿入をしようとした場合
            db.更新キー = Guid.NewGuid.ToString()
        End If

        ' The possibly rewritten type name is carried into db so every constructor below sees the
        ' same type as intサービス種類.
        db.対象_サービス種類 = clickObj.対象_サービス種類

        ' Diagnostic block, active only under the IsDebug_神奈川ケアさま setting in サービス提供モード. It records
        ' the clicked and stored office keys and, when the clicked key differs from the configured
        ' one, logs the message and shows it as well.
        If PropIni.IsDebug_神奈川ケアさま Then
            If fc.Isサービス提供モード Then
                '以下は変更しないでください 20150218
                m神奈川ケアさま調査用.吹き出し直前_ClickObj_FK_事業所 = clickObj.FK_サービス事業所
                m神奈川ケアさま調査用.吹き出し直前_sd_FK_事業所 = db.FK_サービス事業所
                If "" <> m神奈川ケアさま調査用.吹き出し直前_ClickObj_FK_事業所 Then
                    If m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 <> m神奈川ケアさま調査用.吹き出し直前_ClickObj_FK_事業所 Then
                        Dim strMsg As String = "神奈川ケアさま<1>:自社の事業所番号が違います org:" & m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 & " clickObj:" & m神奈川ケアさま調査用.吹き出し直前_ClickObj_FK_事業所 & " cur:" & db.FK_サービス事業所
                        PropLog.SqlLogPut(strMsg, True)
                        MsgBox(strMsg)
                    End If
                End If
            End If
        End If

        ' In both arms below, cjg ends up holding the office detail for db's office, and every
        ' Case constructor takes it.
        Dim cjg As cCashJigyosyo = Nothing


        ' The own office is assigned in two cases. The first is when the item has no office
        ' outside 居宅支援モード. The second is for 73, 75 and 77 under a 小規模多機能 licence, where it
        ' replaces any stored office.
        If (Not fc.Is居宅支援モード AndAlso "" = db.FK_サービス事業所) _
        OrElse (fc.Is小規模多機能版_認証済み AndAlso ((73 = intサービス種類) OrElse (75 = intサービス種類) OrElse (77 = intサービス種類))) Then
            db.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類)
            ' An empty result means the own company does not offer this type. The item is
            ' cancelled with a message naming the type, and 削除する is chosen.
            If "" = db.FK_サービス事業所 Then
                MsgBox("自社で、「" & c請求_基本.Getサービス種類名称(intサービス種類, en.Getサービス種類名称_オプション.番号つき) & "」のサービス提供を行っていないのでスケジュールできません。")
                Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                Dim dm = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)
                m吹き出し表示用データ = clickObj
                サービス種類吹き出し_Closed(dm)
                m吹き出し表示用データ = Nothing
                Exit Sub
            End If
            cjg = mCashManager.Get_サービス事業所情報_PK_Key(db.FK_サービス事業所)

            ' Second diagnostic. It records the resolved office, shows it when Shift is held down,
            ' and logs and shows any mismatch with the configured office key.
            If PropIni.IsDebug_神奈川ケアさま Then
                m神奈川ケアさま調査用.吹き出し直前_jjV2_Key = cjg.PK_サービス事業者
                m神奈川ケアさま調査用.吹き出し直前_jjV2_名称 = cjg.名称
                If m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 <> "" Then
                    If My.Computer.Keyboard.ShiftKeyDown Then
                        Dim str_mgs As String = "神奈川ケアさま<20>：現在のFK_事業所番号 " & cjg.PK_サービス事業者 & " " & cjg.GetKobetuMeisyo(11)
                        PropLog.SqlLogPut(str_mgs, True)
                        MsgBox(str_mgs)
                    End If
                End If
                If m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 <> m神奈川ケアさま調査用.吹き出し直前_jjV2_Key Then
                    Dim strMsg2 As String = "神奈川ケアさま<2>:自社の事業所番号が違います" & Chr(13) _
                        & " org:" & m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 _
                        & " sel:" & mFirstCare_共通情報.Selected事業所Key & " FK:" & db.FK_サービス事業所 & Chr(13) _
                        & " cur:" & m神奈川ケアさま調査用.吹き出し直前_jjV2_Key & " 名称:" & m神奈川ケアさま調査用.吹き出し直前_jjV2_名称
                    PropLog.SqlLogPut(strMsg2, True)
                    MsgBox(strMsg2)
                End If
            End If

            ' Day-service default hours are 09:00 to 17:00. For types 15, 16, 65, 66, 72 and 74
            ' the office detail can override the start and the end independently, whenever that
            ' detail time is not a null date.
            Dim str通所_開始時間 As String = "09:00"
            Dim str通所_終了時間 As String = "17:00"
            If 15 = intサービス種類 Then
                If Not mAdo.isNullDate(cjg.詳細_通所介護_開始時間) Then
                    str通所_開始時間 = fc.d日付関係.時間HM(cjg.詳細_通所介護_開始時間, False)
                End If
                If Not mAdo.isNullDate(cjg.詳細_通所介護_終了時間) Then
                    str通所_終了時間 = fc.d日付関係.時間HM(cjg.詳細_通所介護_終了時間, False)
                End If
            ElseIf 16 = intサービス種類 Then
                If Not mAdo.isNullDate(cjg.詳細_通所リハ_開始時間) Then
                    str通所_開始時間 = fc.d日付関係.時間HM(cjg.詳細_通所リハ_開始時間, False)
                End If
                If Not mAdo.isNullDate(cjg.詳細_通所リハ_終了時間) Then
                    str通所_終了時間 = fc.d日付関係.時間HM(cjg.詳細_通所リハ_終了時間, False)
                End If
            ElseIf 65 = intサービス種類 Then
                If Not mAdo.isNullDate(cjg.詳細_介護予防通所介護_開始時間) Then
                    str通所_開始時間 = fc.d日付関係.時間HM(cjg.詳細_介護予防通所介護_開始時間, False)
                End If
                If Not mAdo.isNullDate(cjg.詳細_介護予防通所介護_終了時間) Then
                    str通所_終了時間 = fc.d日付関係.時間HM(cjg.詳細_介護予防通所介護_終了時間, False)
                End If
            ElseIf 66 = intサービス種類 Then
                If Not mAdo.isNullDate(cjg.詳細_介護予防通所リハ_開始時間) Then
                    str通所_開始時間 = fc.d日付関係.時間HM(cjg.詳細_介護予防通所リハ_開始時間, False)
                End If
                If Not mAdo.isNullDate(cjg.詳細_介護予防通所リハ_終了時間) Then
                    str通所_終了時間 = fc.d日付関係.時間HM(cjg.詳細_介護予防通所リハ_終了時間, False)
                End If
            ElseIf 72 = intサービス種類 Then
                If Not mAdo.isNullDate(cjg.詳細_地域密着通所介護_開始時間) Then
                    str通所_開始時間 = fc.d日付関係.時間HM(cjg.詳細_地域密着通所介護_開始時間, False)
                End If
                If Not mAdo.isNullDate(cjg.詳細_地域密着通所介護_終了時間) Then
                    str通所_終了時間 = fc.d日付関係.時間HM(cjg.詳細_地域密着通所介護_終了時間, False)
                End If
            ElseIf 74 = intサービス種類 Then
                If Not mAdo.isNullDate(cjg.詳細_介護予防地域密着通所介護_開始時間) Then
                    str通所_開始時間 = fc.d日付関係.時間HM(cjg.詳細_介護予防地域密着通所介護_開始時間, False)
                End If
                If Not mAdo.isNullDate(cjg.詳細_介護予防地域密着通所介護_終了時間) Then
                    str通所_終了時間 = fc.d日付関係.時間HM(cjg.詳細_介護予防地域密着通所介護_終了時間, False)
                End If
            End If

            If (15 = intサービス種類) OrElse (16 = intサービス種類) _
             OrElse (65 = intサービス種類) OrElse (66 = intサービス種類) _
             OrElse (72 = intサービス種類) OrElse (74 = intサービス種類) Then
                ' With no date on the item, bare time strings are assigned. Otherwise the date
                ' part is kept and the office hours are attached, so a click at 10:30 on some day
                ' becomes that day 09:00 to 17:00 with the defaults.
                If mAdo.isNullDate(db.サービス開始日時) Then
                    db.サービス開始日時 = str通所_開始時間
                    db.サービス終了日時 = str通所_終了時間
                Else
                    db.サービス開始日時 = fc.d日付関係.西暦YMD(db.サービス開始日時) & " " & str通所_開始時間
                    ' The end uses the start just rewritten on the line before, so both ends fall
                    ' on the start's date even if the clicked end was on another day.
                    db.サービス終了日時 = fc.d日付関係.西暦YMD(db.サービス開始日時) & " " & str通所_終了時間
                End If
            End If

            ' 市町村独自加算 is filled from the office setting for the billing month only when the item's
            ' own value is 0, so a value already on the row is kept.
            If (71 = intサービス種類) Then
                If 0 = db.対象_71_夜間訪問_市町村独自加算 Then
                    db.対象_71_夜間訪問_市町村独自加算 = fc.ToInt(cjg.f_Get事象優先_事業所体制_地域密着_市町村独自加算(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False)
                End If
            End If
            If (73 = intサービス種類) OrElse (76 = intサービス種類) OrElse (77 = intサービス種類) Then
                If 0 = db.対象_7X_小規模多機能_市町村独自加算 Then
                    db.対象_7X_小規模多機能_市町村独自加算 = fc.ToInt(cjg.f_Get事象優先_事業所体制_地域密着_市町村独自加算(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False)
                End If
            End If

            ' For a new type-76 balloon with a start time, the end is set to the start plus
            ' 定期巡回_76_デフォルト分数 minutes. For example, with a default of 30, a 10:00 start ends at
            ' 10:30.
            If (76 = intサービス種類) AndAlso Run.吹き出し表示直前の_スケジュールは新規吹き出し Then
                If mAdo.isNullDate(db.サービス開始日時) Then
                    '
                Else
                    db.サービス終了日時 = DateAdd(DateInterval.Minute, mCashManager.m初期値情報.定期巡回_76_デフォルト分数, db.サービス開始日時)
                End If
            End If
        Else
            ' When the office is kept, cjg is looked up for whatever key db already holds, which
            ' may be an empty key in 居宅支援モード.
            cjg = mCashManager.Get_サービス事業所情報_PK_Key(db.FK_サービス事業所)
        End If

        ' These two stay 0. They are passed only as the last two arguments of the type-71 Make日割情報
        ' call.
        Dim uuu除外区分 As Integer = 0
        Dim day除外区分 As Integer = 0
        ' w除外区分(31) declares indices 0 to 31, so it can be indexed directly by day of month 1 to
        ' 31. It goes to Make日割情報 and to the 日割-aware constructors.
        Const days As Integer = 31
        Dim w除外区分(days) As String

        ' Unlike the lookup list above, this list depends only on the screen mode: the 実績 list in
        ' 実績 mode and the plan list otherwise. The same rule picks db月単位情報.
        Dim lst月間DB_データ As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
        If Me.Is実績 Then
            lst月間DB_データ = m請求計算情報.DB月間実績_リスト
        End If
        Dim db月単位情報 As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
        If Me.Is実績 Then db月単位情報 = m請求計算情報.DB月単位情報_実績
        ' The two 中山間 lists and the office list are built once for the current type and shared by
        ' several popups.
        Dim lst中山間地域事業所 As List(Of String) = Me.make中山間地域事業所リスト(intサービス種類)
        Dim lst中山間地域利用者KEY As List(Of String) = Me.make中山間地域利用者リスト(intサービス種類)
        ' Under the 中山間 debug setting, the user list is replaced by at most the item's own office
        ' key. The key is added only when fc.ToInt of the item's 中山間地域利用者加算 is 2.
        If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
            lst中山間地域利用者KEY.Clear()
            If 2 = fc.ToInt(db.対象_XX_中山間地域利用者加算, False) Then
                lst中山間地域利用者KEY.Add(db.FK_サービス事業所)
            End If
        End If
        Dim lst月間スケジュール事業所 As List(Of String) = make月間スケジュール事業所リスト(intサービス種類)
        ' Used only as an argument to Set欠員または超過_減算状況 below.
        Dim 初回加算 As String = ""
        Dim 減算状況 As String = ""
        Dim str体制強化加算 As String = ""
        Dim 中山間地域事業所加算 As String = ""
        Dim is中山間地域事業所 As Boolean = False
        Dim is中山間地域に住んでいる As Boolean = False

        ' The 処遇改善 setting is defaulted from the office for the billing month only when the item
        ' has none and its office is the own office for the type. A foreign office leaves it
        ' blank.
        If "" = db.対象_XX_介護職員処遇改善加算 Then
            If "" <> db.FK_サービス事業所 Then
                If db.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(db.Intサービス種類) Then
                    db.対象_XX_介護職員処遇改善加算 = cjg.f_Get事象優先_事業所体制_介護職員処遇改善加算(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
                End If
            End If
        End If

        ' Office-side 中山間 flag for types 11, 61, 12, 62, 13, 63, 17, 67 and 76. It starts from db.
        ' When the item has no 中山間地域事業所加算 and the office is the own office, the billing-month 実績
        ' setting decides it.
        If 11 = intサービス種類 OrElse 61 = intサービス種類 _
        OrElse 12 = intサービス種類 OrElse 62 = intサービス種類 _
        OrElse 13 = intサービス種類 OrElse 63 = intサービス種類 _
        OrElse 17 = intサービス種類 OrElse 67 = intサービス種類 _
        OrElse 76 = intサービス種類 Then
            is中山間地域事業所 = db.Is中山間地域事業所
            If "" = db.対象_XX_中山間地域事業所加算 Then
                If "" <> db.FK_サービス事業所 Then
                    If db.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類) Then
                        中山間地域事業所加算 = mCashManager.GetJissekiJisyo_Inf_中山間事業所(intサービス種類, False, m請求計算情報.請求年月_月初)
                        ' Trace: a value that fc.ToInt reads as 2 sets the flag True, 1 sets it
                        ' False with no fallback, and 0 defers to the office's own 中山間小規模事業所加算
                        ' setting, again counting only 2 as on.
                        is中山間地域事業所 = (2 = fc.ToInt(中山間地域事業所加算, False))

                        If 0 = fc.ToInt(中山間地域事業所加算, False) Then
                            is中山間地域事業所 = (2 = fc.ToInt(cjg.f_Get事象優先_事業所体制_中山間小規模事業所加算(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False))
                        End If
                    End If
                End If
            End If
        End If

        ' User-side 中山間 flag for a wider set that also includes 14, 64, 15, 65, 16 and 66. It
        ' starts from db and is raised only for the own office, when the 中山間 user list is empty,
        ' the user lives in a 中山間 area and the address is outside the office's service area.
        If 11 = intサービス種類 OrElse 61 = intサービス種類 _
        OrElse 12 = intサービス種類 OrElse 62 = intサービス種類 _
        OrElse 13 = intサービス種類 OrElse 63 = intサービス種類 _
        OrElse 14 = intサービス種類 OrElse 64 = intサービス種類 _
        OrElse 15 = intサービス種類 OrElse 65 = intサービス種類 _
        OrElse 16 = intサービス種類 OrElse 66 = intサービス種類 _
        OrElse 17 = intサービス種類 OrElse 67 = intサービス種類 _
        OrElse 76 = intサービス種類 Then
            is中山間地域に住んでいる = db.Is中山間地域利用者

            If "" <> db.FK_サービス事業所 Then
                If db.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類) Then
                    If Not is中山間地域に住んでいる Then
                        If 0 = lst中山間地域利用者KEY.Count Then
                            If m請求計算情報.Is中山間地域に居住 Then
                                If Not cjg.Isサービス提供地域内(m請求計算情報.住所) Then
                                    is中山間地域に住んでいる = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' サービス提供体制強化加算: the item's value wins when non-empty. Otherwise, for the own office, the
        ' billing-month 実績 setting is used, and a 0 from it falls back to the office's setting for
        ' the month.
        If (12 = intサービス種類) OrElse (62 = intサービス種類) OrElse (13 = intサービス種類) OrElse (63 = intサービス種類) OrElse (14 = intサービス種類) OrElse (64 = intサービス種類) _
           OrElse (15 = intサービス種類) OrElse (65 = intサービス種類) OrElse (16 = intサービス種類) OrElse (66 = intサービス種類) OrElse (72 = intサービス種類) OrElse (74 = intサービス種類) _
           OrElse (71 = intサービス種類) OrElse (73 = intサービス種類) OrElse (75 = intサービス種類) OrElse (76 = intサービス種類) OrElse (77 = intサービス種類) Then
            str体制強化加算 = db.対象_XX_サービス提供体制強化加算
            If "" = db.対象_XX_サービス提供体制強化加算 Then
                If "" <> db.FK_サービス事業所 Then
                    If db.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類) Then
                        str体制強化加算 = mCashManager.GetJissekiJisyo_Inf_サービス提供体制強化(intサービス種類, False, m請求計算情報.請求年月_月初)
                        If 0 = fc.ToInt(str体制強化加算, False) Then
                            str体制強化加算 = cjg.f_Get事象優先_事業所体制_サービス提供体制加算(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
                        End If
                    End If
                End If
            End If
        End If

        ' 減算状況 starts from the item's 減算指定. Only items with no service code name and the own
        ' office go to Set欠員または超過_減算状況, together with 初回加算. Items with no office are left
        ' untouched, as the inner comment notes.
        If (15 = intサービス種類) OrElse (65 = intサービス種類) OrElse (16 = intサービス種類) OrElse (66 = intサービス種類) OrElse (72 = intサービス種類) OrElse (74 = intサービス種類) _
        OrElse (73 = intサービス種類) OrElse (75 = intサービス種類) OrElse (77 = intサービス種類) Then
            減算状況 = db.対象_XX_減算指定
            If "" = db.対象_サービスコード名称 Then
                If "" = db.FK_サービス事業所 Then
                    'まだ事業所が登録されていない状態では如何なる計算もできないので放置する
                Else
                    If db.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類) Then
                        c月間DB_データ.Set欠員または超過_減算状況(intサービス種類, db.FK_サービス事業所, m請求計算情報.請求年月_月初, 減算状況, 初回加算)
                    End If
                End If
            End If
        End If
        ' Passed to several popups; like lst月間DB_データ, it depends on the screen mode only.
        Dim lst月間DB_データ_プランorプランと実績 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
        If Me.Is実績 Then
            lst月間DB_データ_プランorプランと実績 = m請求計算情報.DB月間実績_リスト
        End If

        ' Dispatch on the numeric type. Each branch builds a type-specific schedule object from db
        ' and the shared flags and shows a matching popup. A type not listed shows nothing, and
        ' the method still goes on to raise the buttons.
        Select Case intサービス種類
            Case 11
                '***********訪問介護****************
                Dim 対象_11_介護内容区分 As String = db.対象_11_介護内容区分
                ' db月間スケジュール Is Nothing marks a new item. Such an item takes 介護内容区分 from the
                ' configured initial values and the サービス提供責任者 setting from the office for the
                ' billing month.
                If db月間スケジュール Is Nothing Then
                    '新規の場合 初期値登録
                    対象_11_介護内容区分 = mCashManager.m初期値情報.val対象_11_介護内容区分
                End If
                Dim 対象_11_サービス提供責任者減算 As String = db.対象_11_サービス提供責任者減算
                Dim 対象_11_事業所加算 As String = db.対象_11_事業所加算
                If db月間スケジュール Is Nothing Then
                    '新規の場合 一律の値を登録
                    対象_11_サービス提供責任者減算 = cjg.f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
                    ' For a new own-office item, 事業所加算 comes from the office detail only when the
                    ' billing-month 特定事業所加算 reads as 0. For any other office, it is taken from the
                    ' office when the item's value reads as at most 1.
                    If "" <> db.FK_サービス事業所 AndAlso db.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(11) Then
                        Dim v As String = mCashManager.GetJissekiJisyo_Inf_11_特定事業所加算(m請求計算情報.請求年月_月初)
                        If 0 = fc.ToInt(v, False) Then
                            対象_11_事業所加算 = cjg.詳細_訪問介護_事業所加算
                        End If
                    ElseIf 1 >= fc.ToInt(対象_11_事業所加算, False) Then
                        対象_11_事業所加算 = cjg.詳細_訪問介護_事業所加算 '20110930_2 
                    End If
                End If

                Dim dbm As New c月間スケジュール11_訪問介護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                    m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, db.対象_サービスコード, _
                    対象_11_介護内容区分, 対象_11_事業所加算, db.対象_11_二人訪問, db.対象_11_緊急時訪問加算, db.対象_11_初回加算, db.対象_11_実サービス時間数, 対象_11_サービス提供責任者減算, db.対象_11_生活機能向上連携加算, _
                    is中山間地域事業所, is中山間地域に住んでいる, db.対象_XX_介護職員処遇改善加算, db.Is同一建物居住減算)

                ' The old code is saved before clearing. The popup therefore still receives it as
                ' wk_単位数コード, while dbm starts with an empty code whenever the visit time moved.
                Dim wk_単位数コード As String = db.対象_サービスコード
                If Isサービス開始時間が変わった Then
                    dbm.サービスコード = ""
                End If


                Dim pkg2 As New c吹き出し_月間_11_訪問介護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), wk_単位数コード, _
                                                          Me.make月間_訪問介護_訪問看護_初回加算事業所リスト(intサービス種類), lst中山間地域事業所, lst中山間地域利用者KEY, lst月間スケジュール事業所, lst月間DB_データ_プランorプランと実績, Nothing)
                Run.Showサービス種類吹き出し(pkg2)


            Case 12
                '***********訪問入浴****************
                Dim 対象_12_清拭又は部分浴 As String = db.対象_12_清拭又は部分浴
                Dim 対象_12_介護職員3人 As String = db.対象_12_介護職員3人
                ' New type-12 items take 清拭又は部分浴 and the three-staff setting from the configured
                ' initial values; existing items keep db's values.
                If db月間スケジュール Is Nothing Then
                    対象_12_清拭又は部分浴 = mCashManager.m初期値情報.val対象_12_清拭又は部分浴 '新規時 なし
                    対象_12_介護職員3人 = mCashManager.m初期値情報.val対象_12_介護職員３人
                End If
                Dim dbm As New c月間スケジュール12_訪問入浴(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                    m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, 対象_12_清拭又は部分浴, 対象_12_介護職員3人, str体制強化加算, _
                    is中山間地域事業所, is中山間地域に住んでいる, db.対象_XX_介護職員処遇改善加算, db.Is同一建物居住減算)
                Dim pkg2 As New c吹き出し_月間_12_訪問入浴(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), _
                                                           lst中山間地域事業所, lst中山間地域利用者KEY, lst月間スケジュール事業所)
                Run.Showサービス種類吹き出し(pkg2)

            Case 62
                '***********介護予防訪問入浴****************
                Dim 対象_62_清拭又は部分浴 As String = db.対象_12_清拭又は部分浴
                ' The 62 branch starts from db's type-12 清拭又は部分浴 field and its own 介護職員２人 field.
                ' Only new items replace both with the 62 initial values.
                Dim 対象_62_介護職員２人 As String = db.対象_62_介護職員２人
                If db月間スケジュール Is Nothing Then
                    対象_62_清拭又は部分浴 = mCashManager.m初期値情報.val対象_62_清拭又は部分浴 '新規時 なし
                    対象_62_介護職員２人 = mCashManager.m初期値情報.val対象_62_介護職員２人
                End If

                Dim dbm As New c月間スケジュール62_予防訪問入浴(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                    m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, 対象_62_清拭又は部分浴, 対象_62_介護職員２人, str体制強化加算, _
                    is中山間地域事業所, is中山間地域に住んでいる, db.対象_XX_介護職員処遇改善加算, db.Is同一建物居住減算)
                Dim pkg2 As New c吹き出し_月間_62_予防訪問入浴(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), _
                                                           lst中山間地域事業所, lst中山間地域利用者KEY, lst月間スケジュール事業所)
                Run.Showサービス種類吹き出し(pkg2)

            Case 13

                ' New items take 資格者区分 from the configured initial value; existing ones keep db's.
                Dim 対象_13_資格者区分 As String = db.対象_13_資格者区分
                If db月間スケジュール Is Nothing Then
                    対象_13_資格者区分 = mCashManager.m初期値情報.val対象_13_資格者区分
                End If


                Dim str週1回緊急時訪問 As String = ""
                Dim str週1回特別管理加算 As String = ""
                Dim str週1回退院時共同 As String = ""
                Dim str週1回ターミナル As String = ""

                ' Month-once add-ons come from the monthly settings. A non-empty value is passed
                ' on as is. "該当", or a value equal to this item's office, is replaced by the
                ' office key, and for 緊急時 and 特別管理 that key is also written to db.
                Dim TEMP受渡_緊急時 As String = 請求_月単位情報.対象_13_緊急時訪問
                Dim TEMP受渡_特別管理 As String = 請求_月単位情報.対象_13_特別管理
                Dim TEMP受渡_退院時共同 As String = 請求_月単位情報.対象_13_退院時共同
                Dim TEMP受渡_ターミナルケア As String = 請求_月単位情報.対象_13_ターミナル
                If "" <> TEMP受渡_緊急時 Then
                    str週1回緊急時訪問 = TEMP受渡_緊急時
                    ' Trace: a monthly 緊急時 value of "該当" for an item at office K sets
                    ' db.対象_13_月１回_緊急時訪問 to K. The constructor then gets "2.該当", because that
                    ' field is no longer empty.
                    If "該当" = str週1回緊急時訪問 OrElse db.FK_サービス事業所 = str週1回緊急時訪問 Then
                        db.対象_13_月１回_緊急時訪問 = db.FK_サービス事業所
                        str週1回緊急時訪問 = db.FK_サービス事業所
                    End If
                End If
                If "" <> TEMP受渡_特別管理 Then
                    str週1回特別管理加算 = TEMP受渡_特別管理
                    If "該当" = str週1回特別管理加算 OrElse db.FK_サービス事業所 = str週1回特別管理加算 Then
                        db.対象_13_月１回_特別管理 = db.FK_サービス事業所
                        str週1回特別管理加算 = db.FK_サービス事業所
                    End If
                End If
                If "" <> TEMP受渡_ターミナルケア Then
                    str週1回ターミナル = TEMP受渡_ターミナルケア
                    If "該当" = str週1回ターミナル OrElse db.FK_サービス事業所 = str週1回ターミナル Then
                        str週1回ターミナル = db.FK_サービス事業所
                    End If
                End If

                ' A new 13 item inherits hh and the 介護連携強化加算 attendance day from the first stored
                ' 13 or 63 row of the same office, in list order; with no such row, both stay as
                ' they are.
                If db月間スケジュール Is Nothing Then
                    Dim lst月間DB_データ_プランor実績 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                    If Me.Is実績 Then
                        lst月間DB_データ_プランor実績 = m請求計算情報.DB月間実績_リスト
                    End If
                    For Each db_old As c月間DB_データ In lst月間DB_データ_プランor実績
                        If (13 = db_old.Intサービス種類) OrElse (63 = db_old.Intサービス種類) Then
                            If db.FK_サービス事業所 = db_old.FK_サービス事業所 Then
                                db.hh = db_old.hh
                                db.対象_13_介護連携強化加算_出席日 = db_old.対象_13_介護連携強化加算_出席日
                                Exit For
                            End If
                        End If
                    Next
                End If

                Dim dbm As c月間スケジュール13_訪問看護 = Nothing
                ' 定期巡回 balloons take a separate path. A new one is set to 訪問 service, Make日割情報
                ' adds the mid-month part, and a c介護保険_13訪問看護_定期巡回 is filled and shown. The
                ' medical helper is not called on this path.
                If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用 Then
                    '13.訪問看護・定期巡回
                    '***********訪問看護・定期巡回****************
                    If Is新規登録 Then
                        db.対象_13_サービス種別 = en.enumToString(en.訪問看護_定期巡回用サービス種別.訪問, True)
                    End If
                    '日割の月の途中部分を付与する
                    c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)

                    Dim dbm_定期巡回 As New c介護保険_13訪問看護_定期巡回()
                    dbm_定期巡回.s_set月間スケジュール等To介護保険情報(mSelected利用者Key, db月間スケジュール Is Nothing, m請求計算情報.保険証情報.要介護リスト, lst月間DB_データ_プランorプランと実績, db, m請求計算情報._p予定または実績_月単位情報DBデータ, Nothing)
                    ' The service-kind buttons are locked whenever the stored kind is anything
                    ' other than 通常の訪問看護.
                    dbm_定期巡回._pIs吹き出し_サービス種別固定化 = (en.訪問看護_定期巡回用サービス種別.通常の訪問看護 <> dbm_定期巡回._t訪問看護_サービス種別)

                    Dim pkg2_定期巡回 As New c吹き出し_月間_13_訪問看護_定期巡回(dbm_定期巡回, m請求計算情報, make提供票_日付リスト(w日付リスト))
                    Run.Showサービス種類吹き出し(pkg2_定期巡回)
                Else
                    ' For other 13 balloons, the kind overrides is要介護表示_OK: False for 医療保険用 and
                    ' True for 介護保険用. Any other kind leaves it unchanged.
                    If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then
                        is要介護表示_OK = False
                    ElseIf clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用 Then
                        is要介護表示_OK = True
                    End If

                    Dim dbm_医療 As c医療_月間DB_データ = Nothing
                    ' The medical helper is given dbm_医療 first, then the item and all the flags. A
                    ' 医療保険用 balloon that still has no dbm_医療 afterwards gets an empty
                    ' c医療_月間DB_データ, which selects the medical popup below.
                    Me.Show吹き出し_月間スケジュールExtractedFor医療(dbm_医療, clickObj, db, db月間スケジュール, is要介護表示_OK, is医療_OK, cjg, 事業所_訪問看護_医療, w日付リスト, lst月間DB_データ_プランまたは実績)
                    If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 AndAlso dbm_医療 Is Nothing Then
                        dbm_医療 = New c医療_月間DB_データ
                    End If
                    ' With no start time on a 医療保険用 balloon, cjg is swapped for the medical office
                    ' found at the top, so the schedule object is built against that office.
                    If mAdo.isNullDate(clickObj.サービス開始日時) Then
                        If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then
                            cjg = 事業所_訪問看護_医療
                        End If
                    End If

                    ' The monthly 緊急時 flag is passed as "2.該当" when db carries a 月１回_緊急時訪問 office
                    ' key, else as "1.非該当". The 退院時共同 office, type and day for the first and
                    ' second occurrence come from the monthly settings.
                    dbm = New c月間スケジュール13_訪問看護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                       m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, 対象_13_資格者区分, db.対象_13_ターミナルケア, "1.非該当", db.対象_13_死亡日, _
                       db.対象_13_二人訪問, db.対象_13_二人訪問_複１, db.対象_13_時間延長, IIf("" <> db.対象_13_月１回_緊急時訪問, "2.該当", "1.非該当"), db.対象_13_区分_特別管理, db.対象_13_夜朝_深夜加算, str週1回緊急時訪問, str週1回特別管理加算, _
                       請求_月単位情報.対象_13_特別管理加算区分, 請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_サービス種類_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_2回目, 請求_月単位情報.対象_XX_退院時共同指導加算_サービス種類_2回目, 請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_2回目, _
                       str週1回ターミナル, str体制強化加算, _
                       is中山間地域事業所, is中山間地域に住んでいる, db.対象_13_初回加算, db.hh, db.対象_13_一日での２回超, db.対象_13_強制でリハビリ2超, db.Is同一建物居住減算, db.対象_13_介護連携強化加算_出席日, _
                       dbm_医療)


                    ' A non-Nothing dbm_医療 picks the medical popup made by the factory. Otherwise
                    ' the care-insurance 13 popup is shown with the same lists.
                    If dbm_医療 IsNot Nothing Then
                        Dim pkg_医療 As c吹き出し_画面_共通 = c吹き出し_画面クラス_医療訪問看護_Factory.createInstance月間(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域事業所, lst中山間地域利用者KEY, _
                                                              make月間_訪問介護_訪問看護_初回加算事業所リスト(intサービス種類), lst月間スケジュール事業所, m請求計算情報_医療, lst月間DB_データ_プランorプランと実績, Nothing)

                        Run.Showサービス種類吹き出し(pkg_医療)
                    Else
                        Dim pkg_介護 As New c吹き出し_月間_13_訪問看護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域事業所, lst中山間地域利用者KEY, _
                                                                make月間_訪問介護_訪問看護_初回加算事業所リスト(intサービス種類), lst月間スケジュール事業所, m請求計算情報_医療, lst月間DB_データ_プランorプランと実績, Nothing)
                        Run.Showサービス種類吹き出し(pkg_介護)
                    End If
                End If


            ' Type 63 repeats the 13 flow without the 定期巡回 path and without the hh copy. It uses
            ' the same month-once handling on the 63 fields, the same medical helper call and the
            ' same popup choice.
            Case 63
                '***********訪問看護・介護予防****************
                Dim 対象_63_資格者区分 As String = db.対象_13_資格者区分
                If db月間スケジュール Is Nothing Then
                    対象_63_資格者区分 = mCashManager.m初期値情報.val対象_63_資格者区分
                End If

                Dim str週1回緊急時訪問 As String = ""
                Dim str週1回特別管理加算 As String = ""
                Dim str週1回退院時共同 As String = ""
                Dim str週1回ターミナル As String = ""

                Dim TEMP受渡_緊急時 As String = 請求_月単位情報.対象_63_緊急時訪問
                Dim TEMP受渡_特別管理 As String = 請求_月単位情報.対象_63_特別管理
                Dim TEMP受渡_退院時共同 As String = 請求_月単位情報.対象_63_退院時共同
                Dim TEMP受渡_ターミナルケア As String = 請求_月単位情報.対象_63_ターミナル
                If "" <> TEMP受渡_緊急時 Then
                    str週1回緊急時訪問 = TEMP受渡_緊急時
                    If "該当" = str週1回緊急時訪問 OrElse db.FK_サービス事業所 = str週1回緊急時訪問 Then
                        db.対象_63_月１回_緊急時訪問 = db.FK_サービス事業所
                        str週1回緊急時訪問 = db.FK_サービス事業所
                    End If
                End If
                If "" <> TEMP受渡_特別管理 Then
                    str週1回特別管理加算 = TEMP受渡_特別管理
                    If "該当" = str週1回特別管理加算 OrElse db.FK_サービス事業所 = str週1回特別管理加算 Then
                        db.対象_63_月１回_特別管理 = db.FK_サービス事業所
                        str週1回特別管理加算 = db.FK_サービス事業所
                    End If
                End If
                If "" <> TEMP受渡_ターミナルケア Then
                    str週1回ターミナル = TEMP受渡_ターミナルケア
                    If "該当" = str週1回ターミナル OrElse db.FK_サービス事業所 = str週1回ターミナル Then
                        str週1回ターミナル = db.FK_サービス事業所
                    End If
                End If

                Dim dbm As c月間スケジュール63_予防訪問看護 = Nothing
                Dim dbm_医療 As c医療_月間DB_データ = Nothing
                ' Here only the 医療保険用 kind changes is要介護表示_OK; a 介護保険用 balloon keeps the value
                ' from the checks above, unlike in the 13 branch.
                If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then
                    is要介護表示_OK = False
                End If
                Me.Show吹き出し_月間スケジュールExtractedFor医療(dbm_医療, clickObj, db, db月間スケジュール, is要介護表示_OK, is医療_OK, cjg, 事業所_訪問看護_医療, w日付リスト, lst月間DB_データ_プランまたは実績)
                If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 AndAlso dbm_医療 Is Nothing Then
                    dbm_医療 = New c医療_月間DB_データ
                End If
                If mAdo.isNullDate(clickObj.サービス開始日時) Then
                    If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then
                        cjg = 事業所_訪問看護_医療
                    End If
                End If


                dbm = New c月間スケジュール63_予防訪問看護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                   m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, 対象_63_資格者区分, db.対象_13_二人訪問, db.対象_13_二人訪問_複１, db.対象_13_時間延長, IIf("" <> db.対象_63_月１回_緊急時訪問, "2.該当", "1.非該当"), db.対象_63_区分_特別管理, db.対象_13_夜朝_深夜加算, str週1回緊急時訪問, str週1回特別管理加算, _
                   請求_月単位情報.対象_63_特別管理加算区分, 請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_サービス種類_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_2回目, 請求_月単位情報.対象_XX_退院時共同指導加算_サービス種類_2回目, 請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_2回目, _
                   str体制強化加算, _
                   is中山間地域事業所, is中山間地域に住んでいる, db.対象_13_初回加算, db.対象_13_一日での２回超, db.対象_13_強制でリハビリ2超, db.Is同一建物居住減算, _
                   dbm_医療)

                If dbm_医療 IsNot Nothing Then
                    Dim pkg2_医療 As c吹き出し_画面_共通 = c吹き出し_画面クラス_医療訪問看護_Factory.createInstance月間(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域事業所, lst中山間地域利用者KEY, make月間_訪問介護_訪問看護_初回加算事業所リスト(intサービス種類), lst月間スケジュール事業所, m請求計算情報_医療, lst月間DB_データ_プランorプランと実績, Nothing)

                    Run.Showサービス種類吹き出し(pkg2_医療)
                Else
                    Dim pkg2_介護 As New c吹き出し_月間_63_予防訪問看護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域事業所, lst中山間地域利用者KEY, _
                                                              make月間_訪問介護_訪問看護_初回加算事業所リスト(intサービス種類), lst月間スケジュール事業所, m請求計算情報_医療, db月単位情報, lst月間DB_データ_プランorプランと実績)

                    Run.Showサービス種類吹き出し(pkg2_介護)
                End If


            ' Type 14 copies the monthly 退院日 onto db first. The 訪問介護連携加算 is passed as True only
            ' when fc.ToInt of its value is 2.
            Case 14
                db.対象_14_月単位_退院日 = 請求_月単位情報.対象_14_退院日
                Dim dbm As New c月間スケジュール14_訪問リハ(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                   m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, db.対象_14_短期集中, db.対象_14_月単位_退院日, str体制強化加算, _
                   is中山間地域に住んでいる, 2 = fc.ToInt(db.対象_14_訪問介護連携加算, False), db.Is同一建物居住減算)
                Dim pkg2 As New c吹き出し_月間_14_訪問リハ(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), _
                                                           lst中山間地域利用者KEY, lst月間スケジュール事業所, lst月間DB_データ_プランorプランと実績, Nothing)
                Run.Showサービス種類吹き出し(pkg2)

            ' Same as type 14, using the 64 fields for 退院日, 集中リハビリ and 訪問介護連携加算.
            Case 64
                '***********訪問リハ 介護予防****************
                db.対象_64_月単位_退院日 = 請求_月単位情報.対象_64_退院日
                Dim dbm As New c月間スケジュール64_予防訪問リハ(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                   m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, db.対象_64_集中リハビリ, db.対象_64_月単位_退院日, str体制強化加算, _
                   is中山間地域に住んでいる, 2 = fc.ToInt(db.対象_64_訪問介護連携加算, False), db.Is同一建物居住減算)
                Dim pkg2 As New c吹き出し_月間_64_予防訪問リハ(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), _
                                                           lst中山間地域利用者KEY, lst月間スケジュール事業所, lst月間DB_データ_プランorプランと実績, Nothing)
                Run.Showサービス種類吹き出し(pkg2)

            ' New type-15 items take the 入浴, 機能訓練, 栄養改善, 口腔 and 若年性認知症 settings from the type-15
            ' initial values; existing items keep db's values.
            Case 15

                '通所介護＝通所入浴介護
                Dim 対象_通所_入浴 As String = db.対象_通所_入浴
                Dim 対象_通所_個別機能訓練 As String = db.対象_15_機能訓練
                Dim 対象_通所_栄養改善サービス As String = db.対象_通所_栄養改善サービス
                Dim 対象_通所_口腔機能向上 As String = db.対象_通所_口腔機能向上
                Dim is若年性認知症受入加算 As Boolean = db.Is若年性認知症受入加算

                If db月間スケジュール Is Nothing Then
                    対象_通所_入浴 = mCashManager.m初期値情報.val対象_15_入浴介助加算
                    対象_通所_個別機能訓練 = mCashManager.m初期値情報.val対象_15_個別機能訓練加算
                    対象_通所_栄養改善サービス = mCashManager.m初期値情報.val対象_15_栄養改善加算
                    対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_15_口腔機能向上
                    is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_15_若年性認知症利用者受入加算
                End If


                ' 日常生活上の世話 defaults to "2.あり" for new and existing items alike, and only a
                ' non-empty db value overrides it.
                Dim 対象_通所_日常生活上の世話 As String = "2.あり"
                If "" <> db.対象_通所_日常生活上の世話 Then
                    対象_通所_日常生活上の世話 = db.対象_通所_日常生活上の世話
                End If

                Dim dbm As c月間スケジュール15_通所介護
                dbm = New c月間スケジュール15_通所介護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                                                    m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                                                    select_サービス種類, 対象_通所_日常生活上の世話, _
                                                    対象_通所_入浴, 対象_通所_個別機能訓練, _
                                                    対象_通所_栄養改善サービス, 対象_通所_口腔機能向上, 減算状況, str体制強化加算, _
                                                    is中山間地域に住んでいる, is若年性認知症受入加算, db.対象_XX_通所_送迎減算, db.対象_XX_介護職員処遇改善加算)
                ' The popup is told whether the item is new through db月間スケジュール Is Nothing.
                Dim pkg2 As New c吹き出し_月間_15_通所介護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), _
                                                           lst中山間地域利用者KEY, lst月間スケジュール事業所, db月間スケジュール Is Nothing)
                Run.Showサービス種類吹き出し(pkg2)

            ' Type 72 mirrors 15 with the 72 initial values. Its constructor takes select_サービス種類
            ' ahead of the times, and its popup gets no 中山間 or office lists.
            Case 72
                '***********認知症通所介護****************
                Dim 対象_通所_入浴 As String = db.対象_通所_入浴 '実績と一致
                Dim 対象_通所_個別機能訓練 As String = db.対象_15_機能訓練
                Dim 対象_通所_栄養改善サービス As String = db.対象_通所_栄養改善サービス
                Dim 対象_通所_口腔機能向上 As String = db.対象_通所_口腔機能向上
                Dim is若年性認知症受入加算 As Boolean = db.Is若年性認知症受入加算

                '既存のデータがない場合に限り 初期値設定モードに変更する
                If db月間スケジュール Is Nothing Then
                    対象_通所_入浴 = mCashManager.m初期値情報.val対象_72_入浴 '新規時 なし '実績と異なる
                    対象_通所_個別機能訓練 = mCashManager.m初期値情報.val対象_72_機能訓練
                    対象_通所_栄養改善サービス = mCashManager.m初期値情報.val対象_72_栄養改善加算
                    対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_72_口腔機能向上
                    is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_72_若年性認知症利用者受入加算
                End If


                Dim 対象_通所_日常生活上の世話 As String = "2.あり"
                If "" <> db.対象_通所_日常生活上の世話 Then
                    対象_通所_日常生活上の世話 = db.対象_通所_日常生活上の世話
                End If

                Dim dbm As c月間スケジュール72_認知症通所介護

                dbm = New c月間スケジュール72_認知症通所介護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                                                                m請求計算情報.公費リスト, _
                                                                select_サービス種類, 対象_通所_日常生活上の世話, _
                                                                db.サービス開始日時, db.サービス終了日時, _
                                                                減算状況, _
                                                                対象_通所_入浴, _
                                                                対象_通所_個別機能訓練, _
                                                                対象_通所_栄養改善サービス, _
                                                                対象_通所_口腔機能向上, _
                                                                str体制強化加算, _
                                                                is若年性認知症受入加算, _
                                                                db.対象_XX_通所_送迎減算, db.対象_XX_介護職員処遇改善加算)

                Dim pkg2 As New c吹き出し_月間_72_認知症通所介護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), _
                                                           db月間スケジュール Is Nothing)
                Run.Showサービス種類吹き出し(pkg2)

            ' Type 74 follows 72 step for step, using the 74 initial values.
            Case 74
                '***********介護予防認知症通所介護****************
                Dim 対象_通所_入浴 As String = db.対象_通所_入浴 '実績と一致
                Dim 対象_通所_個別機能訓練 As String = db.対象_15_機能訓練
                Dim 対象_通所_栄養改善サービス As String = db.対象_通所_栄養改善サービス
                Dim 対象_通所_口腔機能向上 As String = db.対象_通所_口腔機能向上
                Dim is若年性認知症受入加算 As Boolean = db.Is若年性認知症受入加算
                '既存のデータがない場合に限り 初期値設定モードに変更する
                If db月間スケジュール Is Nothing Then
                    対象_通所_入浴 = mCashManager.m初期値情報.val対象_74_入浴 '新規時 なし 実績と異なる
                    対象_通所_個別機能訓練 = mCashManager.m初期値情報.val対象_74_機能訓練
                    対象_通所_栄養改善サービス = mCashManager.m初期値情報.val対象_74_栄養改善加算
                    対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_74_口腔機能向上
                    is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_74_若年性認知症利用者受入加算
                End If

                Dim 対象_通所_日常生活上の世話 As String = "2.あり"
                If "" <> db.対象_通所_日常生活上の世話 Then
                    対象_通所_日常生活上の世話 = db.対象_通所_日常生活上の世話
                End If

                Dim dbm As c月間スケジュール74_予防認知症通所介護

                dbm = New c月間スケジュール74_予防認知症通所介護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                                                                m請求計算情報.公費リスト, _
                                                                select_サービス種類, _
                                                                対象_通所_日常生活上の世話, _
                                                                db.サービス開始日時, db.サービス終了日時, _
                                                                減算状況, _
                                                                対象_通所_入浴, _
                                                                対象_通所_個別機能訓練, _
                                                               対象_通所_栄養改善サービス, _
                                                               対象_通所_口腔機能向上, _
                                                               str体制強化加算, _
                                                               is若年性認知症受入加算, _
                                                               db.対象_XX_通所_送迎減算, db.対象_XX_介護職員処遇改善加算)

                Dim pkg2 As New c吹き出し_月間_74_予防認知症通所介護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), _
                                                           db月間スケジュール Is Nothing)
                Run.Showサービス種類吹き出し(pkg2)

            ' For new items, type 16 defaults リハビリマネジメント, 個別リハ, 認知症短期集中 and the shared 通所 add-ons
            ' from the 16 initial values.
            Case 16
                '通所リハ
                Dim 対象_16_リハビリマネジメント As String = db.対象_16_リハビリマネジメント
                Dim 対象_16_個別リハビリ As String = db.対象_16_個別リハ
                Dim 対象_16_認知症短期集中リハビリ加算 As String = db.対象_16_認知症短期集中

                Dim 対象_通所_入浴 As String = db.対象_通所_入浴
                Dim 対象_通所_栄養改善サービス As String = db.対象_通所_栄養改善サービス
                Dim 対象_通所_口腔機能向上 As String = db.対象_通所_口腔機能向上
                Dim is若年性認知症受入加算 As Boolean = db.Is若年性認知症受入加算

                If db月間スケジュール Is Nothing Then
                    対象_16_リハビリマネジメント = mCashManager.m初期値情報.val対象_16_リハビリ管理  '新規時 なし
                    対象_16_個別リハビリ = mCashManager.m初期値情報.val対象_16_個別リハビリ実施加算
                    対象_16_認知症短期集中リハビリ加算 = mCashManager.m初期値情報.val対象_16_認知症短期集中リハビリ加算

                    対象_通所_入浴 = mCashManager.m初期値情報.val対象_16_入浴介助加算
                    対象_通所_栄養改善サービス = mCashManager.m初期値情報.val対象_16_栄養改善加算
                    対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_16_口腔機能向上
                    is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_16_若年性認知症利用者受入加算
                End If

                '月１回訪問指導
                Dim str週1回訪問指導 As String = ""
                Dim TEMP受渡_訪問指導 As String = 請求_月単位情報.対象_16_訪問指導
                ' The monthly 訪問指導 value is passed on as is. It is written to db.対象_16_月１回_訪問指導
                ' only when it equals this item's office key; unlike 13 and 63, "該当" is not
                ' accepted here.
                If "" <> TEMP受渡_訪問指導 Then
                    str週1回訪問指導 = TEMP受渡_訪問指導
                    If db.FK_サービス事業所 = str週1回訪問指導 Then
                        db.対象_16_月１回_訪問指導 = db.FK_サービス事業所
                    End If
                End If

                Dim 対象_通所_日常生活上の世話 As String = "2.あり"
                If "" <> db.対象_通所_日常生活上の世話 Then
                    対象_通所_日常生活上の世話 = db.対象_通所_日常生活上の世話
                End If
                Dim dbm As c月間スケジュール16_通所リハ
                ' The 訪問指導 flag becomes "2.該当" when db carries an office key. The monthly 退院日 is
                ' passed straight from 請求_月単位情報.
                dbm = New c月間スケジュール16_通所リハ(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  select_サービス種類, 対象_通所_日常生活上の世話, IIf("" <> db.対象_16_月１回_訪問指導, "2.該当", "1.非該当"), 対象_通所_入浴, 対象_16_リハビリマネジメント, db.対象_16_短期集中リハ, _
                  対象_通所_栄養改善サービス, 対象_通所_口腔機能向上, 減算状況, 請求_月単位情報.対象_16_退院日, str週1回訪問指導, _
                  対象_16_認知症短期集中リハビリ加算, 対象_16_個別リハビリ, db.対象_16_療法士体制強化, _
                  str体制強化加算, _
                  is中山間地域に住んでいる, is若年性認知症受入加算, db.対象_16_重度療養管理加算, _
                  db.対象_XX_通所_送迎減算, db.対象_XX_介護職員処遇改善加算, db.対象_16_重度療養加算_摘要_利用者の状態)

                Dim pkg2 As New c吹き出し_月間_16_通所リハ(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域利用者KEY, lst月間スケジュール事業所, _
                                                           db月間スケジュール Is Nothing, lst月間DB_データ_プランorプランと実績)
                Run.Showサービス種類吹き出し(pkg2)

            ' Type 61's 介護費区分 comes from db, or else from the monthly setting. A new item then
            ' overrides it with the 61 initial value, and also takes the office's サービス提供責任者
            ' setting.
            Case 61
                '***********訪問介護・介護予防****************
                Dim 対象_61_予防訪問介護_介護費区分 As String = db.対象_61_予防訪問介護_介護費区分
                If "" = 対象_61_予防訪問介護_介護費区分 Then
                    対象_61_予防訪問介護_介護費区分 = 請求_月単位情報.対象_61_訪問介護費区分
                End If

                Dim 対象_11_サービス提供責任者減算 As String = db.対象_11_サービス提供責任者減算
                If db月間スケジュール Is Nothing Then
                    対象_61_予防訪問介護_介護費区分 = mCashManager.m初期値情報.val対象_61_予防訪問介護費区分 '新規時 なし
                    対象_11_サービス提供責任者減算 = cjg.f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
                End If

                '日割の月の途中部分を付与する
                c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)

                Dim 対象_61_予防訪問介護_介護費区分2 As String = db.対象_61_予防訪問介護_介護費区分
                If "" = 対象_61_予防訪問介護_介護費区分2 Then
                    対象_61_予防訪問介護_介護費区分2 = 請求_月単位情報.対象_61_訪問介護費区分
                End If
                ' 日割 start, end and w除外区分 are read from db after Make日割情報 has run, and are passed
                ' together with the monthly 日割有無 flag.
                Dim dbm As New c月間スケジュール61_予防訪問介護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, select_サービス種類, db.サービス開始日時, db.サービス終了日時, _
                  対象_61_予防訪問介護_介護費区分, db.対象_11_初回加算, 請求_月単位情報.対象_61_給付単位_日割有無, db.対象_XX_日割開始日, db.対象_XX_日割終了日, w除外区分, _
                  is中山間地域事業所, is中山間地域に住んでいる, _
                  対象_11_サービス提供責任者減算, db.対象_11_生活機能向上連携加算, _
                  db.対象_XX_介護職員処遇改善加算, _
                  db.Is同一建物居住減算)
                Dim pkg2 As New c吹き出し_月間_61_予防訪問介護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), Me.make月間_訪問介護_訪問看護_初回加算事業所リスト(intサービス種類), lst中山間地域事業所, lst中山間地域利用者KEY, lst月間スケジュール事業所, lst月間DB_データ_プランorプランと実績, Nothing)
                Run.Showサービス種類吹き出し(pkg2)


            ' New 65 items take 運動器, 栄養, 口腔, 若年性認知症, 事業所評価 and グループ活動 from the 65 initial values;
            ' the 日割 part is added next.
            Case 65
                '通所介護・認知症は別途定義行う72
                '***********介護予防通所介護****************
                Dim 対象_通所_運動器機能 As String = db.対象_6X_運動器機能
                Dim 対象_通所_栄養改善 As String = db.対象_6X_栄養改善
                Dim 対象_通所_口腔機能向上 As String = db.対象_6X_口腔機能向上
                Dim is若年性認知症受入加算 As Boolean = db.Is若年性認知症受入加算
                Dim str事業所評価加算 As String = db.対象_6X_事業所評価
                Dim str生活機能向上グループ活動加算 As String = db.対象_65_生活機能向上グループ活動加算
                If db月間スケジュール Is Nothing Then
                    対象_通所_運動器機能 = mCashManager.m初期値情報.val対象_65_運動器機能向上 '新規時 なし
                    対象_通所_栄養改善 = mCashManager.m初期値情報.val対象_65_栄養改善加算
                    対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_65_口腔機能向上
                    is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_65_若年性認知症利用者受入加算
                    str事業所評価加算 = mCashManager.m初期値情報.val対象_65_事業所評価
                    str生活機能向上グループ活動加算 = mCashManager.m初期値情報.val対象_65_グループ活動加算
                End If

                '日割の月の途中部分を付与する
                c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)

                ' Unlike the shared 減算 call above, this one is keyed on the item's start time and
                ' handed the item's and the month's type-65 減算指定 fields.
                c月間DB_データ.Set欠員または超過_減算状況(intサービス種類, db.FK_サービス事業所, db.サービス開始日時, db.対象_65_月単位_減算指定, 請求_月単位情報.対象_65_減算指定)

                Dim dbm As New c月間スケジュール65_予防通所介護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, select_サービス種類, db.サービス開始日時, db.サービス終了日時, _
                  減算状況, 対象_通所_運動器機能, 対象_通所_栄養改善, 対象_通所_口腔機能向上, str事業所評価加算, 請求_月単位情報.対象_65_給付単位_日割有無, db.対象_XX_日割開始日, db.対象_XX_日割終了日, w除外区分, _
                  is中山間地域に住んでいる, str体制強化加算, is若年性認知症受入加算, str生活機能向上グループ活動加算, _
                  db.対象_6X_選択的サービス複数実施加算, db.対象_XX_通所_送迎減算, db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_65_予防通所介護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域利用者KEY, lst月間スケジュール事業所)
                Run.Showサービス種類吹き出し(pkg2)


            ' Type 66 follows 65 without the グループ活動 add-on, using the 66 initial values and the 66
            ' 減算指定 fields.
            Case 66
                '***********介護予防通所リハ****************
                Dim 対象_通所_運動器機能 As String = db.対象_6X_運動器機能
                Dim 対象_通所_栄養改善 As String = db.対象_6X_栄養改善
                Dim 対象_通所_口腔機能向上 As String = db.対象_6X_口腔機能向上
                Dim is若年性認知症受入加算 As Boolean = db.Is若年性認知症受入加算
                Dim str事業所評価加算 As String = db.対象_6X_事業所評価

                If db月間スケジュール Is Nothing Then
                    対象_通所_運動器機能 = mCashManager.m初期値情報.val対象_66_運動器機能向上 '新規時 なし
                    対象_通所_栄養改善 = mCashManager.m初期値情報.val対象_66_栄養改善加算
                    対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_66_口腔機能向上
                    is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_66_若年性認知症利用者受入加算
                    str事業所評価加算 = mCashManager.m初期値情報.val対象_66_事業所評価
                End If

                '日割の月の途中部分を付与する
                c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)

                c月間DB_データ.Set欠員または超過_減算状況(intサービス種類, db.FK_サービス事業所, db.サービス開始日時, db.対象_66_月単位_減算指定, 請求_月単位情報.対象_66_減算指定)

                Dim dbm As New c月間スケジュール66_予防通所リハ(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, select_サービス種類, db.サービス開始日時, db.サービス終了日時, _
                  減算状況, 対象_通所_運動器機能, 対象_通所_栄養改善, 対象_通所_口腔機能向上, str事業所評価加算, 請求_月単位情報.対象_66_給付単位_日割有無, db.対象_XX_日割開始日, db.対象_XX_日割終了日, w除外区分, _
                  is中山間地域に住んでいる, str体制強化加算, is若年性認知症受入加算, _
                  db.対象_6X_選択的サービス複数実施加算, db.対象_XX_通所_送迎減算, db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_66_予防通所リハ(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域利用者KEY, lst月間スケジュール事業所)
                Run.Showサービス種類吹き出し(pkg2)

            ' An undated 福祉用具 item is given the 日割 day range from the pre-selection call. This
            ' happens only when that start day is above 0 and the card changes mid-month in either
            ' direction.
            Case 17
                '***********福祉用具****************
                If mAdo.isNullDate(db.サービス開始日時) Then
                    If 0 < 日割_開始日 Then
                        If m請求計算情報.保険証情報.Is月途中_居宅_予防 OrElse m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
                            db.サービス開始日時 = fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, 日割_開始日)
                            db.サービス終了日時 = fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, 日割_終了日)
                        End If
                    End If
                End If
                ' Year 1 is what a Date left at Nothing reports, so 1 = sel_年 below means the item
                ' still has no date.
                Dim sel_年 As Integer = fc.d日付関係.西暦Y_Int(db.サービス開始日時)
                Dim sel_月 As Integer = fc.d日付関係.西暦M_Int(db.サービス開始日時)
                Dim sel_日 As Integer = fc.d日付関係.日付D_Int(db.サービス開始日時)
                Dim sel_日_最終日 As Integer = fc.d日付関係.日付D_Int(db.サービス終了日時)
                Dim dt開始日時 As Date
                Dim dt終了日時 As Date
                ' With an office chosen, an undated item spans the whole billing month, while a
                ' dated item keeps its own times.
                If "" <> cjg.PK_サービス事業者 Then
                    '事業所が選択されている場合
                    If 1 = sel_年 Then
                        dt開始日時 = m請求計算情報.請求年月_月初
                        dt終了日時 = m請求計算情報.請求年月_月末
                    Else
                        dt開始日時 = db.サービス開始日時
                        dt終了日時 = db.サービス終了日時
                    End If
                Else
                    '事業所が選択されていない場合 20130801
                    sel_年 = fc.d日付関係.西暦Y_Int(m請求計算情報.請求年月_月初)
                    sel_月 = fc.d日付関係.西暦M_Int(m請求計算情報.請求年月_月初)
                    ' Without an office, the billing month's year and month are used. An undated
                    ' item covers day 1 to month end. A one-day item runs from its day to month
                    ' end, for example day 10 to 30 in a 30-day month. Anything else keeps its own
                    ' times.
                    If mAdo.isNullDate(db.サービス開始日時) Then
                        sel_日_最終日 = fc.d日付関係.日付D_Int(fc.d日付関係.月末(m請求計算情報.請求年月_月初))
                        dt開始日時 = DateSerial(sel_年, sel_月, 1)
                        dt終了日時 = DateSerial(sel_年, sel_月, sel_日_最終日)
                    ElseIf (sel_日 = sel_日_最終日) AndAlso "" = cjg.PK_サービス事業者 Then
                        dt開始日時 = DateSerial(sel_年, sel_月, sel_日)
                        dt終了日時 = DateSerial(sel_年, sel_月, fc.d日付関係.日付D_Int(fc.d日付関係.月末(m請求計算情報.請求年月_月初)))
                    Else
                        dt開始日時 = db.サービス開始日時
                        dt終了日時 = db.サービス終了日時
                    End If
                End If

                Dim dbm As New c月間スケジュール17_福祉用具(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, dt開始日時, dt終了日時, select_サービス種類, db.対象_サービスコード, _
                  db.対象_17_貸与品の種類, db.対象_17_貸与品の価格, db.課金_17_運搬費, db.対象_17_商品コード, db.対象_17_連番, _
                  is中山間地域事業所, is中山間地域に住んでいる, db.対象_17_登録コード)
                Dim pkg2 As New c吹き出し_月間_17_福祉用具(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域事業所, lst中山間地域利用者KEY, lst月間スケジュール事業所)
                Run.Showサービス種類吹き出し(pkg2)
            ' Type 67 applies exactly the date rules of 17 and builds the preventive 福祉用具 object.
            Case 67
                '***********介護予防 福祉用具****************
                If mAdo.isNullDate(db.サービス開始日時) Then
                    If 0 < 日割_開始日 Then
                        If m請求計算情報.保険証情報.Is月途中_居宅_予防 OrElse m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
                            db.サービス開始日時 = fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, 日割_開始日)
                            db.サービス終了日時 = fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, 日割_終了日)
                        End If
                    End If
                End If
                Dim sel_年 As Integer = fc.d日付関係.西暦Y_Int(db.サービス開始日時)
                Dim sel_月 As Integer = fc.d日付関係.西暦M_Int(db.サービス開始日時)
                Dim sel_日 As Integer = fc.d日付関係.日付D_Int(db.サービス開始日時)
                Dim sel_日_最終日 As Integer = fc.d日付関係.日付D_Int(db.サービス終了日時)
                Dim dt開始日時 As Date
                Dim dt終了日時 As Date
                If "" <> cjg.PK_サービス事業者 Then
                    '事業所が選択されている場合
                    If 1 = sel_年 Then
                        dt開始日時 = m請求計算情報.請求年月_月初
                        dt終了日時 = m請求計算情報.請求年月_月末
                    Else
                        dt開始日時 = db.サービス開始日時
                        dt終了日時 = db.サービス終了日時
                    End If
                Else
                    '事業所が選択されていない場合 20130801
                    sel_年 = fc.d日付関係.西暦Y_Int(m請求計算情報.請求年月_月初)
                    sel_月 = fc.d日付関係.西暦M_Int(m請求計算情報.請求年月_月初)
                    If mAdo.isNullDate(db.サービス開始日時) Then
                        sel_日_最終日 = fc.d日付関係.日付D_Int(fc.d日付関係.月末(m請求計算情報.請求年月_月初))
                        dt開始日時 = DateSerial(sel_年, sel_月, 1)
                        dt終了日時 = DateSerial(sel_年, sel_月, sel_日_最終日)
                    ElseIf (sel_日 = sel_日_最終日) AndAlso "" = cjg.PK_サービス事業者 Then
                        dt開始日時 = DateSerial(sel_年, sel_月, sel_日)
                        dt終了日時 = DateSerial(sel_年, sel_月, fc.d日付関係.日付D_Int(fc.d日付関係.月末(m請求計算情報.請求年月_月初)))
                    Else
                        dt開始日時 = db.サービス開始日時
                        dt終了日時 = db.サービス終了日時
                    End If
                End If
                Dim dbm As New c月間スケジュール67_予防福祉用具(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, dt開始日時, dt終了日時, select_サービス種類, db.対象_サービスコード, _
                  db.対象_17_貸与品の種類, db.対象_17_貸与品の価格, db.課金_17_運搬費, db.対象_17_商品コード, db.対象_17_連番, _
                  is中山間地域事業所, is中山間地域に住んでいる, db.対象_17_登録コード)
                Dim pkg2 As New c吹き出し_月間_67_予防福祉用具(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), lst中山間地域事業所, lst中山間地域利用者KEY, lst月間スケジュール事業所)
                Run.Showサービス種類吹き出し(pkg2)


            ' The short-stay and facility types 21 to 39 take every setting straight from db and
            ' select_サービス種類, with no initial-value or month-once handling. Their popups get only
            ' the object, the billing info and the date list.
            Case 21
                '***********短期生活****************
                Dim dbm As New c月間スケジュール21_短期生活(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, select_サービス種類, db.対象_短期_居住の種類, _
                  db.対象_21_機能訓練, db.対象_21_在宅中重度者受入, db.対象_短期_療養食, db.対象_短期_送迎, _
                  db.対象_21_看護体制1, db.対象_21_看護体制2, db.対象_短期_夜勤職員配置, db.対象_短期_認知症行動心理症状緊急対応, db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, db.対象_短期_夜勤勤務条件基準外, db.対象_短期_ユニットケア体制未整備, db.対象_XX_サービス提供体制強化加算, db.Is若年性認知症受入加算, _
                  db.対象_短期_緊急短期入所受入加算, _
                  db.対象_21_緊急短期入所体制確保加算, _
                  db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_21_短期生活(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)

            ' Type 24 is the 21 call without 在宅中重度者受入, 看護体制, 夜勤職員配置 and the two 緊急短期 fields.
            Case 24
                '***********介護予防短期生活****************
                Dim dbm As New c月間スケジュール24_予防短期生活(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, select_サービス種類, db.対象_短期_居住の種類, _
                  db.対象_21_機能訓練, db.対象_短期_療養食, db.対象_短期_送迎, _
                  db.対象_短期_認知症行動心理症状緊急対応, db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, db.対象_短期_夜勤勤務条件基準外, db.対象_短期_ユニットケア体制未整備, db.対象_XX_サービス提供体制強化加算, db.Is若年性認知症受入加算, _
                  db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_24_予防短期生活(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))

                Run.Showサービス種類吹き出し(pkg2)

            ' Types 22 and 25 use the cNew classes and both pass the 個別リハ date information and
            ' 体制維持. Type 22 alone adds 認知症ケア, 日帰りショート, 緊急短期入所受入 and 重度療養管理.
            Case 22
                '***********短期療養介護****************
                '20120103
                Dim dbm As New cNew月間スケジュール22_短期老健(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                                               m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, select_サービス種類, db.対象_短期_居住の種類, _
                                               db.対象_22_リハ機能強化, db.対象_22_個別リハ, db.対象_短期老健_個別リハ日付情報, db.対象_22_認知症ケア, db.対象_短期_日帰りショート, db.対象_短期_療養食, db.対象_短期_送迎, _
                                               db.対象_短期_夜勤職員配置, db.対象_短期_認知症行動心理症状緊急対応, db.対象_短期_30日超過フラグ, _
                                               db.対象_XX_減算指定, _
                                               db.対象_短期_夜勤勤務条件基準外, db.対象_短期_ユニットケア体制未整備, db.対象_22_体制維持, db.対象_XX_サービス提供体制強化加算, db.Is若年性認知症受入加算, _
                                               db.対象_短期_緊急短期入所受入加算, db.対象_22_重度療養管理加算, db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New cNew吹き出し_月間_22_短期老健(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))

                Run.Showサービス種類吹き出し(pkg2)
            Case 25
                '***********介護予防短期療養介護****************
                '20120103
                Dim dbm As New cNew月間スケジュール25_予防短期老健(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                                             m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, select_サービス種類, db.対象_短期_居住の種類, _
                                             db.対象_22_リハ機能強化, db.対象_22_個別リハ, db.対象_短期老健_個別リハ日付情報, db.対象_短期_療養食, db.対象_短期_送迎, _
                                             db.対象_短期_夜勤職員配置, db.対象_短期_認知症行動心理症状緊急対応, db.対象_短期_30日超過フラグ, _
                                             db.対象_XX_減算指定, db.対象_短期_夜勤勤務条件基準外, db.対象_短期_ユニットケア体制未整備, db.対象_22_体制維持, db.対象_XX_サービス提供体制強化加算, db.Is若年性認知症受入加算, _
                                             db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New cNew吹き出し_月間_25_予防短期老健(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))

                Run.Showサービス種類吹き出し(pkg2)

            ' The 施設区分 comes from a fresh office lookup by db's office key: the 短期医療 detail for 23
            ' and the 介護予防短期医療 detail for 26.
            Case 23
                '***********短期医療****************
                Dim cash_Jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(db.FK_サービス事業所)
                '介護療養型医療施設の施設区分
                Dim 詳細_介護療養型医療施設_施設区分 As String = cash_Jigyosyo.詳細_短期医療_施設区分

                Dim dbm As New c月間スケジュール23_短期医療(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, 詳細_介護療養型医療施設_施設区分, _
                  db.サービス開始日時, db.サービス終了日時, select_サービス種類, db.対象_短期_居住の種類, _
                  db.対象_短期_認知症行動心理症状緊急対応, db.対象_短期_日帰りショート, db.対象_短期_療養食, db.対象_短期_送迎, _
                  db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, db.対象_短期_夜勤勤務条件基準外, db.対象_短期_ユニットケア体制未整備, db.対象_XX_サービス提供体制強化加算, db.Is若年性認知症受入加算, _
                  db.対象_短期_緊急短期入所受入加算, db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_23_短期医療(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))

                Run.Showサービス種類吹き出し(pkg2)

            Case 26
                '***********短期医療（予防）****************
                Dim cash_Jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(db.FK_サービス事業所)
                '介護療養型医療施設の施設区分
                Dim 詳細_介護療養型医療施設_施設区分 As String = cash_Jigyosyo.詳細_介護予防短期医療_施設区分

                Dim dbm As New c月間スケジュール26_予防短期医療(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, 詳細_介護療養型医療施設_施設区分, _
                  db.サービス開始日時, db.サービス終了日時, select_サービス種類, db.対象_短期_居住の種類, _
                  db.対象_短期_認知症行動心理症状緊急対応, db.対象_短期_療養食, db.対象_短期_送迎, _
                  db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, db.対象_短期_夜勤勤務条件基準外, db.対象_短期_ユニットケア体制未整備, db.対象_XX_サービス提供体制強化加算, db.Is若年性認知症受入加算, db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_26_予防短期医療(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))

                Run.Showサービス種類吹き出し(pkg2)

            ' Types 27 and 28 pass the same field set, including the type-27 夜間看護体制 field for
            ' both.
            Case 27
                '***********特定施設・介護予防特定施設****************
                Dim dbm As New c月間スケジュール27_特定施設短期(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  select_サービス種類, _
                  db.対象_27_夜間看護体制加算, _
                  db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, _
                  db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_27_特定施設短期(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)

            Case 28
                '***********地域密着特定施設****************
                Dim dbm As New c月間スケジュール28_地域密着特定施設短期(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  select_サービス種類, _
                  db.対象_27_夜間看護体制加算, _
                  db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, _
                  db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_28_地域密着型特定施設短期(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)

            ' Types 38 and 39 differ in 医療連携, which only 38 passes; both take 夜間ケア加算 and the
            ' shared short-stay flags.
            Case 38
                '***********GH****************
                Dim dbm As New c月間スケジュール38_GH短期(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  select_サービス種類, _
                  db.対象_3X_医療連携, db.対象_3X_夜間ケア加算, _
                  db.対象_短期_認知症行動心理症状緊急対応, _
                  db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, db.対象_短期_夜勤勤務条件基準外, _
                  db.対象_XX_サービス提供体制強化加算, db.Is若年性認知症受入加算, db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_38_GH短期(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)

            Case 39
                '***********介護予防GH****************
                Dim dbm As New c月間スケジュール39_予防GH短期(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  select_サービス種類, _
                  db.対象_3X_夜間ケア加算, _
                  db.対象_短期_認知症行動心理症状緊急対応, _
                  db.対象_短期_30日超過フラグ, _
                  db.対象_XX_減算指定, db.対象_短期_夜勤勤務条件基準外, _
                  db.対象_XX_サービス提供体制強化加算, _
                  db.Is若年性認知症受入加算, db.対象_XX_介護職員処遇改善加算)
                Dim pkg2 As New c吹き出し_月間_39_予防GH短期(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)

            ' New 31 and 34 items take 資格者区分 from 療養_資格者区分 and 療養_34_資格者区分 respectively; the other
            ' 療養管理 fields always come from db.
            Case 31
                'ここで療養管理資格 の初期値を再設定する20111115
                Dim 対象_3X_療養管理_資格者区分 As String = db.対象_3X_療養管理_資格者区分
                If db月間スケジュール Is Nothing Then
                    対象_3X_療養管理_資格者区分 = mCashManager.m初期値情報.療養_資格者区分  '新規時 なし
                End If


                Dim dbm As New c月間スケジュール31_療養指導(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  対象_3X_療養管理_資格者区分, db.対象_3X_療養管理_指導費区分, db.対象_3X_療養管理_薬学的管理指導, _
                  db.対象_3X_療養管理_がん患者, db.対象_3X_療養管理_医療機関または薬局の薬剤師, db.対象_3X_療養管理_准看護師, _
                  db.Is同一建物居住減算)
                Dim pkg2 As New c吹き出し_月間_31_療養指導(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)
            Case 34
                'ここで療養管理資格 の初期値を再設定する20111115
                Dim 対象_3X_療養管理_資格者区分 As String = db.対象_3X_療養管理_資格者区分
                If db月間スケジュール Is Nothing Then
                    対象_3X_療養管理_資格者区分 = mCashManager.m初期値情報.療養_34_資格者区分  '新規時 なし
                End If

                Dim dbm As New c月間スケジュール34_予防療養指導(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  対象_3X_療養管理_資格者区分, db.対象_3X_療養管理_指導費区分, db.対象_3X_療養管理_薬学的管理指導, _
                  db.対象_3X_療養管理_がん患者, db.対象_3X_療養管理_医療機関または薬局の薬剤師, db.対象_3X_療養管理_准看護師, _
                  db.Is同一建物居住減算)
                Dim pkg2 As New c吹き出し_月間_34_予防療養指導(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)
            ' Make日割情報 runs only when the monthly 日割有無 flag is on, with uuu除外区分 and day除外区分 as its
            ' last two arguments. If db still has no 日割 start afterwards, the pre-selection days
            ' are copied in when the start day is above 0.
            Case 71
                '***********夜間訪問介護****************
                If 請求_月単位情報.対象_71_給付単位_日割有無 Then
                    c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, uuu除外区分, day除外区分)
                    If 0 = db.対象_XX_日割開始日 AndAlso 0 < 日割_開始日 Then
                        db.対象_XX_日割開始日 = 日割_開始日
                        db.対象_XX_日割終了日 = 日割_終了日
                    End If
                End If
                ' 市町村独自加算 is taken from the first stored 夜間訪問 基本 row of the same office, so rows
                ' of that office share one value. With no such row, db's value stays.
                Dim 夜間訪問_市町村独自加算 As Integer = db.対象_71_夜間訪問_市町村独自加算
                Dim lst月間DB_データ_夜間訪問 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                If Me.Is実績 Then lst月間DB_データ_夜間訪問 = m請求計算情報.DB月間実績_リスト
                For Each db旧データ As c月間DB_データ In lst月間DB_データ_夜間訪問
                    If cjg.PK_サービス事業者 = db旧データ.FK_サービス事業所 AndAlso db旧データ.Is夜間訪問_基本 Then
                        夜間訪問_市町村独自加算 = db旧データ.対象_71_夜間訪問_市町村独自加算
                        Exit For
                    End If
                Next

                Dim dbm As New c月間スケジュール71_夜間訪問介護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  db.対象_71_夜間訪問_介護費区分, db.対象_71_夜間訪問_サービス区分, db.対象_71_夜間訪問_２４時間通報対応加算, 夜間訪問_市町村独自加算, 請求_月単位情報.対象_71_給付単位_日割有無, db.対象_XX_日割開始日, db.対象_XX_日割終了日, w除外区分, str体制強化加算, db.対象_XX_介護職員処遇改善加算, db.Is同一建物居住減算)
                ' The 71 popup gets Is新規登録, the button-click flag. The 通所 and 小規模多機能 popups
                ' instead get the no-stored-row test.
                Dim pkg2 As New c吹き出し_月間_71_夜間訪問介護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), Is新規登録)
                Run.Showサービス種類吹き出し(pkg2)

            ' A new 76 item takes the configured 訪問介護看護費区分 and the 日割 part; the stored 日割 ranges
            ' are then collected next.
            Case 76
                '***********定期巡回・随時対応****************
                If Is新規登録 Then
                    db.対象_76_訪問介護看護_訪問介護看護費区分 = mCashManager.m初期値情報.定期巡回_76_訪問介護看護費区分
                    '複数月も戻す機能を組み込み 20120608
                    '日割の月の途中部分を付与する
                    c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)

                    Dim sqlstr As New cSqlString
                    ' Each row with a 日割 start above 0 is given to sqlstr.Add as "start-end" text,
                    ' for example "1-10" and "21-31". With two or more entries in sqlstr.List and
                    ' no 日割 day from the pre-selection call, db's 日割 days are reset to 0.
                    For Each db_work In lst月間DB_データ
                        If 0 < db_work.対象_XX_日割開始日 Then
                            sqlstr.Add(String.Format("{0}-{1}", db_work.対象_XX_日割開始日, db_work.対象_XX_日割終了日), True, "'", ",", "")
                        End If
                    Next
                    If sqlstr.IsEmpty OrElse sqlstr.List.Length < 2 Then
                    Else
                        If 0 = 日割_開始日 Then
                            db.対象_XX_日割開始日 = 0
                            db.対象_XX_日割終了日 = 0
                        End If
                    End If
                End If

                Dim 初回_週1回緊急時訪問 As String = ""
                Dim 初回_週1回特別管理加算 As String = ""
                Dim 初回_週1回退院時共同 As String = ""
                Dim 初回_週1回ターミナル As String = ""

                ' Month-once add-ons follow the type-13 rule on the 7X fields. The 76 constructor
                ' below then tests them for equality with the office key, not for being non-empty.
                Dim TEMP受渡_緊急時 As String = 請求_月単位情報.対象_76_緊急時訪問
                Dim TEMP受渡_特別管理 As String = 請求_月単位情報.対象_76_特別管理
                Dim TEMP受渡_ターミナルケア As String = 請求_月単位情報.対象_76_ターミナル
                If "" <> TEMP受渡_緊急時 Then
                    初回_週1回緊急時訪問 = TEMP受渡_緊急時
                    If "該当" = 初回_週1回緊急時訪問 OrElse db.FK_サービス事業所 = 初回_週1回緊急時訪問 Then
                        db.対象_7X_月１回_緊急時訪問 = db.FK_サービス事業所
                        初回_週1回緊急時訪問 = db.FK_サービス事業所
                    End If
                End If
                If "" <> TEMP受渡_特別管理 Then
                    初回_週1回特別管理加算 = TEMP受渡_特別管理
                    If "該当" = 初回_週1回特別管理加算 OrElse db.FK_サービス事業所 = 初回_週1回特別管理加算 Then
                        db.対象_7X_月１回_特別管理 = db.FK_サービス事業所
                        初回_週1回特別管理加算 = db.FK_サービス事業所
                    End If
                End If
                If "" <> TEMP受渡_ターミナルケア Then
                    初回_週1回ターミナル = TEMP受渡_ターミナルケア
                    If "該当" = 初回_週1回ターミナル OrElse db.FK_サービス事業所 = 初回_週1回ターミナル Then
                        初回_週1回ターミナル = db.FK_サービス事業所
                    End If
                End If

                ' 特別管理 is passed as db's 区分 only when db's 月１回_特別管理 equals the item's office;
                ' otherwise "1.なし" is passed.
                Dim dbm As New c月間スケジュール76_定期巡回随時訪問介護看護(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, _
                  select_サービス種類, db.サービス開始日時, db.サービス終了日時, _
                  db.対象_76_訪問介護看護_訪問介護看護費区分, _
                  fc.ToInt(db.対象_7X_小規模多機能_サービス種別, False), _
                  db.対象_76_訪問介護看護_看護サービス, _
                  db.対象_76_訪問介護看護_資格者区分, _
                  db.対象_7X_ターミナルケア, _
                  "1.非該当", _
                  db.対象_7X_死亡日, _
                  IIf(db.FK_サービス事業所 = db.対象_7X_月１回_緊急時訪問, "2.該当", "1.非該当"), _
                  IIf(db.FK_サービス事業所 = db.対象_7X_月１回_特別管理, db.対象_7X_区分_特別管理, "1.なし"), _
                  初回_週1回緊急時訪問, 初回_週1回特別管理加算, _
                  請求_月単位情報.対象_76_特別管理加算区分, 請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_サービス種類_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目, 請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_2回目, 請求_月単位情報.対象_XX_退院時共同指導加算_サービス種類_2回目, 請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_2回目, _
                  初回_週1回ターミナル, 請求_月単位情報.対象_76_給付単位_日割有無, db.対象_XX_日割開始日, db.対象_XX_日割終了日, w除外区分, _
                  db.対象_7X_小規模多機能_市町村独自加算, db.対象_76_訪問介護看護_通所利用減算, _
                  is中山間地域事業所, is中山間地域に住んでいる, _
                  db.対象_76_施設区分, _
                  str体制強化加算, _
                  db.対象_XX_介護職員処遇改善加算)

                Dim pkg2 As New c吹き出し_月間_76_定期巡回随時訪問介護看護(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)

            ' A new 77 item under the 初期加算 category gets no 日割 part; every other 77 item does.
            Case 77
                '***********複合型サービス****************
                Dim dbm As c介護保険_77複合型サービス = Nothing
                If Is新規登録 AndAlso en.小規模多機能サービス種別.初期加算 = m小規模多機能サービス種別 Then
                    '初回加算の時は、日割を生成しない
                Else
                    '日割の月の途中部分を付与する
                    c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)
                End If
                ' With no preset category, a 宿泊 schedule click stores the category as the enum's
                ' numeric value, a dot and its name.
                If en.小規模多機能サービス種別.未定義 = m小規模多機能サービス種別 AndAlso clickObj.Is小規模多機能_宿泊スケジュール Then
                    db.対象_7X_小規模多機能_サービス種別 = en.小規模多機能サービス種別.宿泊 & "." & en.小規模多機能サービス種別.宿泊.ToString
                End If
                ' New 77 items always start with their 日割 days cleared, after Make日割情報 has already
                ' run.
                If db月間スケジュール Is Nothing Then
                    db.対象_XX_日割開始日 = 0 : db.対象_XX_日割終了日 = 0 'ここでのクリア 20111223
                End If
                dbm = New c介護保険_77複合型サービス()
                dbm.s_set月間スケジュール等To介護保険情報(mSelected利用者Key, db月間スケジュール Is Nothing, m請求計算情報.保険証情報.要介護リスト, lst月間DB_データ_プランorプランと実績, db, m請求計算情報._p予定または実績_月単位情報DBデータ, Nothing)

                ' A preset category is written into dbm only for new items, while any preset at
                ' all locks the category buttons.
                If en.小規模多機能サービス種別.未定義 = m小規模多機能サービス種別 Then
                Else
                    If Is新規登録 Then
                        dbm.dbサービス種別 = en.enumToString(m小規模多機能サービス種別, True)
                    End If
                End If
                '吹き出し 固定化の時は サービス種別の選択ボタンには制約が発生する
                dbm._pIs吹き出し_サービス種別固定化 = (en.小規模多機能サービス種別.未定義 <> m小規模多機能サービス種別)

                ' For 初期加算 and 訪問看護特別指示減算, the popup does not start in 日割 mode.
                If en.小規模多機能サービス種別.初期加算 = dbm._t小規模多機能系_サービス種別() _
                OrElse en.小規模多機能サービス種別.訪問看護特別指示減算 = dbm._t小規模多機能系_サービス種別() Then
                    dbm._pIs吹き出し表示_初期値は日割 = False
                End If

                Dim pkg2 As New c吹き出し_月間_77_複合型サービス(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))

                Run.Showサービス種類吹き出し(pkg2)

            ' Type 73 always gets the 日割 part and takes 減算指定 from the monthly setting. A 宿泊 click
            ' sets the category to "3.宿泊".
            Case 73
                '***********小規模多機能****************
                '日割の月の途中部分を付与する
                c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)
                db.対象_7X_月単位_減算指定 = 請求_月単位情報.対象_73_減算指定
                If clickObj.Is小規模多機能_宿泊スケジュール Then
                    db.対象_7X_小規模多機能_サービス種別 = "3.宿泊"
                End If
                Dim is特別な意味のサービス種別 As Boolean = False

                ' A preset category marks the item as special. For new items it also replaces the
                ' category with the preset's name, overriding a 宿泊 set just above.
                If en.小規模多機能サービス種別.未定義 <> m小規模多機能サービス種別 Then
                    is特別な意味のサービス種別 = True
                    If Is新規登録 Then
                        db.対象_7X_小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(m小規模多機能サービス種別)
                    End If
                End If
                Dim str小規模多機能_認知症加算 As String = db.対象_7X_小規模多機能_認知症加算
                Dim クリア前_過少サービス減算 As String = db.対象_7X_小規模多機能_過少サービス減算あり
                Dim 事業開始時支援加算 As String = db.対象_7X_小規模多機能_事業開始時支援加算
                Dim 看護職員配置加算 As String = db.対象_7X_小規模多機能_看護職員配置加算

                ' New items start with 認知症加算 "1.なし", the configured 過少サービス減算 and the office's
                ' 看護職員配置加算. They take 事業開始時支援加算 from the initial values only when the office
                ' setting for the month is 2.
                If db月間スケジュール Is Nothing Then
                    str小規模多機能_認知症加算 = "1.なし"

                    クリア前_過少サービス減算 = mCashManager.m初期値情報.val対象_73_過少サービス減算
                    If 2 = fc.ToInt(cjg.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then
                        事業開始時支援加算 = mCashManager.m初期値情報.val対象_73_事業開始時支援加算
                    End If
                    看護職員配置加算 = cjg.詳細_小規模多機能_看護職員配置加算
                End If
                ' Under the licence, cjg is re-read for the own office of type 73 before the
                ' object is built.
                If fc.Is小規模多機能版_認証済み Then
                    cjg = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類))
                End If
                ' The 過少サービス減算 flag is True when the text starts with "2", so "2.あり" gives True
                ' and "1.なし" gives False.
                Dim dbm As New c月間スケジュール73_小規模多機能(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, select_サービス種類, db.サービス開始日時, db.サービス終了日時, _
                  減算状況, db.対象_7X_小規模多機能_サービス種別, _
                  請求_月単位情報.対象_73_給付単位_日割有無, db.対象_XX_日割開始日, db.対象_XX_日割終了日, w除外区分, _
                  "2" = Mid(クリア前_過少サービス減算, 1, 1), _
                  str小規模多機能_認知症加算, 看護職員配置加算, 事業開始時支援加算, cjg.詳細_小規模多機能_事業開始日, _
                  db.対象_7X_小規模多機能_市町村独自加算, _
                  str体制強化加算, db.対象_XX_介護職員処遇改善加算, db.Is同一建物居住減算, is特別な意味のサービス種別)
                Dim pkg2 As New c吹き出し_月間_73_小規模多機能(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), db月間スケジュール Is Nothing)

                Run.Showサービス種類吹き出し(pkg2)

            ' Type 75 mirrors 73 without 認知症加算, 看護職員配置加算 and 市町村独自加算, using the 75 initial values
            ' and 減算指定.
            Case 75
                '***********予防小規模多機能****************
                '日割の月の途中部分を付与する
                c月間DB_データ.Make日割情報(True, m請求計算情報, db, lst月間DB_データ, w除外区分, db月単位情報, 日割_開始日, 日割_終了日)
                db.対象_75_月単位_減算指定 = 請求_月単位情報.対象_75_減算指定
                If clickObj.Is小規模多機能_宿泊スケジュール Then
                    db.対象_7X_小規模多機能_サービス種別 = "3.宿泊"
                End If

                Dim is特別な意味のサービス種別_予防 As Boolean = False
                If en.小規模多機能サービス種別.未定義 <> m小規模多機能サービス種別 Then
                    is特別な意味のサービス種別_予防 = True
                    If Is新規登録 Then
                        db.対象_7X_小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(m小規模多機能サービス種別)
                    End If
                End If
                Dim クリア前_過少サービス減算 As String = db.対象_7X_小規模多機能_過少サービス減算あり
                Dim 事業開始時支援加算 As String = db.対象_7X_小規模多機能_事業開始時支援加算
                If db月間スケジュール Is Nothing Then
                    クリア前_過少サービス減算 = mCashManager.m初期値情報.val対象_75_過少サービス減算
                    If 2 = fc.ToInt(cjg.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(intサービス種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then
                        事業開始時支援加算 = mCashManager.m初期値情報.val対象_75_事業開始時支援加算
                    End If
                End If
                Dim dbm As New c月間スケジュール75_予防小規模多機能(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, select_サービス種類, db.サービス開始日時, db.サービス終了日時, _
                  減算状況, db.対象_7X_小規模多機能_サービス種別, _
                  請求_月単位情報.対象_75_給付単位_日割有無, db.対象_XX_日割開始日, db.対象_XX_日割終了日, w除外区分, _
                  "2" = Mid(クリア前_過少サービス減算, 1, 1), _
                  事業開始時支援加算, cjg.詳細_介護予防小規模多機能_事業開始日, _
                  str体制強化加算, db.対象_XX_介護職員処遇改善加算, db.Is同一建物居住減算, is特別な意味のサービス種別_予防)
                Dim pkg2 As New c吹き出し_月間_75_予防小規模多機能(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト), db月間スケジュール Is Nothing)

                Run.Showサービス種類吹き出し(pkg2)
            ' 時間指定区分 becomes "2.あり" when the stored value does not start with "1" and the item has
            ' a start time. A value starting with "1" is kept even when a time exists.
            Case 99
                '***********保険外****************
                Dim str対象_99_時間指定区分 As String = db.対象_99_時間指定区分
                If "1" <> Mid(db.対象_99_時間指定区分, 1, 1) Then
                    If Not mAdo.isNullDate(db.サービス開始日時) Then
                        str対象_99_時間指定区分 = "2.あり"
                    End If
                End If
                Dim dbm As New c月間スケジュール99_保険外(fc.ToInt(db.対象_サービス種類, False), True, db.更新キー, cjg, _
                  m請求計算情報.公費リスト, db.サービス開始日時, db.サービス終了日時, _
                  db.対象_99_保険外コード, _
                  db.対象_99_サービス単位, _
                  str対象_99_時間指定区分, _
                  db.対象_99_時間重複チェック, db.対象_99_単価, db.対象_99_保険外事業所名)
                Dim pkg2 As New c吹き出し_月間_99_保険外(dbm, m請求計算情報, make提供票_日付リスト(w日付リスト))
                Run.Showサービス種類吹き出し(pkg2)
        End Select

        ' After the popup is shown, each control in m優先ボタン_List, m制限給付ボタン_List and
        ' m実施チェックボックス_List is raised to the front of the z-order, in that order. Nothing entries
        ' are skipped, and this also runs when no Case matched.
        Dim btn優先 As MyButton
        For Each btn優先 In m優先ボタン_List
            If btn優先 Is Nothing Then Continue For
            btn優先.BringToFront()
        Next
        Dim btn制限給付 As MyButton
        For Each btn制限給付 In m制限給付ボタン_List
            If btn制限給付 Is Nothing Then Continue For
            btn制限給付.BringToFront()
        Next
        Dim cbox実施 As CheckBox
        For Each cbox実施 In m実施チェックボックス_List
            If cbox実施 Is Nothing Then Continue For
            cbox実施.BringToFront()
        Next

    End Sub
End Class
