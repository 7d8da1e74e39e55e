' Handles the closing of the service-kind popup on the schedule screen, acting on the result the
' popup left in Run: Cancel undoes the on-screen edit, 削除 removes the matching weekly, monthly and
' medical records, and OK rebuilds the edited schedule and merges it into the weekly and monthly
' lists. Throughout, Is実績 decides whether the plan or the actual lists inside m請求計算情報 and
' m請求計算情報_医療 are used. mView表示形式 decides which lists are touched and which view control is
' redrawn. After OK, service codes and additions of rows that share the edited service kind and
' office are recomputed. After delete or OK, the billing calculation is rerun through calc請求計算 and
' the current view is redrawn from the updated lists.
Option Strict Off
Option Explicit On

Imports FcBilling.en請求関連
Imports fc
Imports FcBilling.FcCash
Imports FcBilling

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    ''' <summary>
    ''' iスケジュールデータ_基本 is passed ByRef because the night-visit branch near the end can replace it
    ''' with a newly built schedule, and the caller then holds that new object. Its FK_事業所 and 日割
    ''' start and end days are read after that replacement, when the office of the 減算 and 初期加算 rows
    ''' is changed.
    ''' </summary>
    Public Overrides Sub サービス種類吹き出し_Closed(ByRef iスケジュールデータ_基本 As c請求_基本)
        ' The selected user and plan keys are captured once here. They are stamped onto every
        ' weekly and monthly record built in the OK branch.
        Dim SelectedRiyoshaKey As String = mSelected利用者Key
        ' Looks up the month entry of mCmb対象年月リスト whose internal key matches the selected combo
        ' item, and takes its PK_XXメイン as the plan key for new records.
        Dim SelectedKikan As String = c請求_月単位情報.Find(mCmb対象年月リスト, propSelected_Cmb対象年月.内部キー).PK_XXメイン
        ' Becomes True only when at least one weekly or monthly row is actually removed in the
        ' delete branch. It gates the month-total reset and the final "削除しました" message.
        Dim IsOK_delete As Boolean = False
        ' The cancel mode and the right-click flag are copied into locals before the fields are
        ' reset below, so the rest of this method still sees the values set when the popup was
        ' opened.
        Dim iView吹き出し_キャンセル後の処理 As en.定義_吹き出しキャンセル後の処理 = m吹き出しキャンセル後の処理
        Dim iIs提供票で右クリックによる吹き出し表示 As Boolean = mIs提供票形式で右クリックによる吹き出し表示
        ' These fields are reset before any branch runs, so the next popup starts with 何もしない, no
        ' right-click flag and an undefined small-multifunction kind, whatever result this popup
        ' returned.
        m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.何もしない
        mIs提供票形式で右クリックによる吹き出し表示 = False
        m小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義
        ' Three popup results are handled: Cancel here, then 削除 and OK in the Else part. Any
        ' result other than Cancel also reaches the shared recalculation and redraw steps at the
        ' end.
        If (Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel) Then
            Dim myList表示用スケジュール As List(Of c表示用スケジュール_共通) = Nothing
            ' Picks the display list whose item matches the popup's 更新キー, so the item can be
            ' restored or removed.
            Select Case mView表示形式
                Case en.View表示形式.週間
                    myList表示用スケジュール = クライアントForm.My週間ビュー1._My表示ViewManager.表示用スケジュールリスト
                Case en.View表示形式.月間
                    ' In the monthly view, the edited item may sit either in the short-stay and
                    ' equipment view or in the ordinary monthly view.
                    Dim IsExistボタン表示中 As Boolean = False
                    myList表示用スケジュール = クライアントForm.My月間_短期系_福祉用具ビュー1._My表示ViewManager.表示用スケジュールリスト
                    ' If any item in the short-stay and equipment list is in the 選択中 state, that
                    ' list is used. Otherwise the ordinary monthly schedule list is searched.
                    For Each WK As c表示用スケジュール_共通 In myList表示用スケジュール
                        If WK.Isボタン_状態 = en.ボタン_状態.選択中 Then
                            IsExistボタン表示中 = True
                            Exit For
                        End If
                    Next
                    If IsExistボタン表示中 = False Then
                        myList表示用スケジュール = クライアントForm.My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト
                    End If
                ' The 提供票 view has no display list to restore. Only the provisional row created
                ' for the right-click popup is dropped from the plan or actual monthly list.
                Case en.View表示形式.提供票
                    Dim myList As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                    If Is実績 Then
                        myList = m請求計算情報.DB月間実績_リスト
                    End If

                    ' Finds the DB row with the popup's 更新キー. The loop exits right after any
                    ' Remove, so the list is not enumerated again after it has been changed.
                    For Each WK As c月間DB_データ In myList
                        If m吹き出し表示用データ.更新キー = WK.更新キー Then
                            ' Only a row flagged as a provisional new 提供票 schedule is removed. An
                            ' existing row that was being edited stays as it is.
                            If WK.Is提供票で仮の新規スケジュール Then
                                myList.Remove(WK)
                            End If
                            Exit For
                        End If
                    Next

                    クライアントForm.Myビュー_提供票1.Refresh()
                    ' An empty list makes the restore loop below do nothing for the 提供票 view.
                    myList表示用スケジュール = New List(Of c表示用スケジュール_共通)
            End Select

            ' Only the first display item with the popup's 更新キー is handled, and the loop exits
            ' after the redraw. Because of that, removing it inside this For Each does not disturb
            ' the enumeration.
            For Each WK As c表示用スケジュール_共通 In myList表示用スケジュール
                If m吹き出し表示用データ.更新キー = WK.更新キー Then
                    ' The cancel mode 削除する drops the item from the view, as for a schedule that
                    ' only existed on screen. Any other mode puts the item back as it was.
                    If iView吹き出し_キャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する Then
                        myList表示用スケジュール.Remove(WK)
                    Else
                        With WK
                            ' The restore only happens when a pre-edit start time was recorded. If
                            ' it holds the null date, the item keeps its current times and weekday
                            ' and only loses its 変更中 flag.
                            If Not mAdo.isNullDate(.更新直前_開始時間) Then
                                '更新直前のデータで他で変更したい項目を置換える(開始時間,終了時間,曜日)
                                .サービス開始日時 = .更新直前_開始時間
                                .サービス終了日時 = .更新直前_終了時間

                                .対象_曜日 = .更新直前_曜日

                            End If

                            ' Clearing this flag ends the editing state of the item whether or not
                            ' its times were restored.
                            .Is変更中スケジュール = False

                        End With
                    End If

                    ' The control that holds the item is refreshed and focused. In the monthly
                    ' view, period or small-multifunction stay schedules live in the short-stay
                    ' view and everything else lives in the ordinary monthly view.
                    Select Case mView表示形式
                        Case en.View表示形式.週間
                            クライアントForm.My週間ビュー1.Refresh()
                            クライアントForm.My週間ビュー1.Focus()
                        Case en.View表示形式.月間
                            If WK.Is期間あり_スケジュール OrElse WK.Is小規模多機能_宿泊スケジュール Then
                                クライアントForm.My月間_短期系_福祉用具ビュー1.Refresh()
                                クライアントForm.My月間_短期系_福祉用具ビュー1.Focus()
                            Else
                                クライアントForm.My月間_スケジュールビュー1.Refresh()
                                クライアントForm.My月間_スケジュールビュー1.Focus()
                            End If

                        Case en.View表示形式.提供票
                            クライアントForm.Myビュー_提供票1.Refresh()
                            クライアントForm.Myビュー_提供票1.Focus()
                    End Select
                    ' Stops after the first matching item, so at most one display item is restored
                    ' or removed.
                    Exit For
                End If
            Next
        Else
            '20160301
            If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除 Then
                ' Weekly rows to delete are gathered first and removed afterwards, so DB週間プラン_リスト
                ' is not changed while it is being enumerated.
                Dim wkList As List(Of c週間DB_データ) = New List(Of c週間DB_データ)
                If mView表示形式 = en.View表示形式.週間 Then
                    ' Only the weekly view deletes weekly plan rows. In the other views wkList
                    ' stays empty.
                    For Each WK In m請求計算情報.DB週間プラン_リスト
                        With WK
                            ' Every weekly row that matches the popup's schedule data is
                            ' collected, so one delete can remove several weekday rows.
                            If .Equals_スケジュール一致(Run.サービス種類吹き出し_スケジュールデータ, False) Then
                                wkList.Add(WK)
                            End If

                        End With
                    Next
                    ' Removing a weekly row also removes its linked medical weekly row from
                    ' m請求計算情報_医療, which keeps the two lists in step.
                    For Each WK As c週間DB_データ In wkList
                        m請求計算情報.DB週間プラン_リスト.Remove(WK)
                        If WK._医療_週間DB_データ IsNot Nothing Then
                            m請求計算情報_医療.DB週間予定_リスト.Remove(WK._医療_週間DB_データ)
                        End If
                        IsOK_delete = True

                    Next
                End If

                ' myList collects the monthly rows to delete. DB月間 is the plan list, or the actual
                ' list when Is実績.
                Dim myList As List(Of c月間DB_データ) = New List(Of c月間DB_データ)
                Dim DB月間 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                If Is実績 Then
                    DB月間 = m請求計算情報.DB月間実績_リスト
                End If

                ' Each monthly row is tested against the rule of the current view. Weekly view:
                ' rows that match a deleted weekly row. 提供票 view: key or line-delete match.
                ' Monthly view: key match.
                For Each WK As c月間DB_データ In DB月間

                    If mView表示形式 = en.View表示形式.提供票 Then
                        ' Welfare-equipment rows in the 提供票 are matched by 更新キー only. Other rows
                        ' use the line-delete match, which compares the row with the popup
                        ' schedule.
                        If WK.Is福祉用具 Then
                            If WK.更新キー = Run.サービス種類吹き出し_スケジュールデータ.更新キー Then
                                myList.Add(WK)
                            End If
                        Else
                            If WK.Equals_提供票_行削除用_スケジュール一致(Run.サービス種類吹き出し_スケジュールデータ, WK) Then
                                '４）施設系サービスで「月中～月末に退所」の場合
                                'つまり、利用者マスタに退所日が入っていて、退所日＜＝月末　の場合は、
                                '提供票[実績]での右クリックには　「行の削除」は出せないようにする。
                                'つまり、月末退所・・・　入院・外泊加算の増減、あるいは（一時）退所日数の増減しか出来ない。

                                If iIs提供票で右クリックによる吹き出し表示 Then
                                    Dim Is日付あり As Boolean = False
                                    ' When the popup came from a right-click in the 提供票, a matched
                                    ' row is deleted only if its start day of the month has a
                                    ' positive entry in the popup's 日付リスト.サービス日. For example, a
                                    ' row starting on the 12th is kept unless サービス日(0, 12) is
                                    ' greater than 0.
                                    For i As Integer = 1 To 31
                                        If 0 < Run.サービス種類吹き出し_スケジュールデータ.日付リスト.サービス日(0, i) Then
                                            '予定があることを意味する
                                            If d日付関係.日付D_Int(WK.サービス開始日時) = i Then
                                                Is日付あり = True
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    ' A row whose day has no entry skips to the next DB row. It is
                                    ' neither collected nor passed to the 日割 step below for this
                                    ' pass.
                                    If Not Is日付あり Then
                                        Continue For
                                    End If


                                End If

                                ' In actual mode, a day-service row is left out when is通所系サービス削除可
                                ' returns False for its start date. All other matched rows are
                                ' collected.
                                If Is実績 AndAlso WK.Is通所系スケジュール AndAlso Not is通所系サービス削除可(WK.サービス開始日時, False, "") Then
                                Else
                                    myList.Add(WK)
                                End If
                            End If
                        End If

                    ElseIf mView表示形式 = en.View表示形式.週間 Then
                        ' In the weekly view, a monthly row is deleted when it matches any of the
                        ' weekly rows removed above. With no weekly rows removed, no monthly rows
                        ' are collected.
                        If wkList.Count > 0 Then
                            For Each WK_週間 As c週間DB_データ In wkList
                                If WK.Equals_スケジュール一致(WK_週間) Then
                                    myList.Add(WK)

                                End If
                            Next

                        End If
                    Else
                        ' In the monthly view, the row with the popup's key is collected, unless
                        ' the same actual-mode day-service rule blocks it.
                        If WK.更新キー = Run.サービス種類吹き出し_スケジュールデータ.更新キー Then
                            '20160201
                            Dim IsOK_delete_Ch As Boolean = False
                            If Is実績 Then
                                If WK.Is通所系スケジュール Then
                                    If Not is通所系サービス削除可(WK.サービス開始日時, False, "") Then
                                        IsOK_delete_Ch = True
                                    End If

                                End If

                            End If

                            If Not IsOK_delete_Ch Then
                                myList.Add(WK)
                            End If


                        End If
                    End If

                    ' Builds a copy of DB月間 without the rows collected so far. This is the list
                    ' the rows would leave behind once the collected rows are gone.
                    Dim wkList_月間 As New List(Of c月間DB_データ)
                    For Each WK_Org As c月間DB_データ In DB月間
                        wkList_月間.Add(WK_Org)
                    Next
                    For Each WK_New As c月間DB_データ In myList
                        wkList_月間.Remove(WK_New)
                    Next


                    ' The 減算日割り information is written into the month-unit data of the plan, or of
                    ' the actual when Is実績.
                    Dim 単位数情報 As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
                    If Is実績 Then
                        単位数情報 = m請求計算情報.DB月単位情報_実績
                    End If

                    ' This sits inside the loop over DB月間, so it is repeated on each pass with the
                    ' rows collected up to that point.
                    For Each WK_New As c月間DB_データ In myList
                        単位数情報.s_Setスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(wkList_月間, WK_New)
                    Next
                Next

                ' Removal happens only after the scan, so DB月間 is not changed while it is
                ' enumerated. Each removed row also takes its linked medical monthly record out of
                ' the medical plan or actual list.
                For Each WK_New As c月間DB_データ In myList
                    DB月間.Remove(WK_New)
                    If WK_New._医療_月間DB_データ IsNot Nothing Then
                        Dim DB月間_医療 As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
                        If Is実績 Then
                            DB月間_医療 = m請求計算情報_医療.DB月間実績_リスト
                        End If

                        DB月間_医療.Remove(WK_New._医療_月間DB_データ)
                    End If

                    IsOK_delete = True
                Next
                ' Totals are rebuilt only when something was actually removed.
                If IsOK_delete Then
                    Dim jyogen_月単位情報 As c請求_月単位情報 = Nothing
                    Dim jyogen_月単位情報_医療 As c医療_請求_月単位情報 = Nothing
                    ' In the weekly view the monthly lists are not regenerated here, so the
                    ' month-unit reset is skipped. jyogen_月単位情報 then stays Nothing.
                    If IsOK_delete AndAlso mView表示形式 <> en.View表示形式.週間 Then
                        '週間でスケジュールを削除する場合リスト再生成しないので計算も代入/実行はしない
                        Dim DB月間_再設定 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                        jyogen_月単位情報 = m請求計算情報.DB月単位情報_プラン
                        If Is実績 Then
                            DB月間_再設定 = m請求計算情報.DB月間実績_リスト
                            jyogen_月単位情報 = m請求計算情報.DB月単位情報_実績
                        End If

                        jyogen_月単位情報.Set月単位情報_再設定(DB月間_再設定)

                    End If

                    ' The medical totals are rebuilt only when the visiting-nursing
                    ' medical-insurance switch in mWelnolio_PropIni is on. The list is sorted with
                    ' cソート_医療_月間_値比較 before the reset.
                    If IsOK_delete AndAlso mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                        Dim DB月間_医療_再設定 As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
                        jyogen_月単位情報_医療 = m請求計算情報_医療.DB月単位情報_予定
                        If Is実績 Then
                            DB月間_医療_再設定 = m請求計算情報_医療.DB月間実績_リスト
                            jyogen_月単位情報_医療 = m請求計算情報_医療.DB月単位情報_実績
                        End If

                        DB月間_医療_再設定.Sort(New cソート_医療_月間_値比較)
                        '単位+回数の
                        If Is実績 Then
                            jyogen_月単位情報_医療.Set月単位情報_再設定(DB月間_医療_再設定, en.プランまたは実績.実績, Nothing, Nothing, Nothing)
                        Else
                            jyogen_月単位情報_医療.Set月単位情報_再設定(DB月間_医療_再設定, en.プランまたは実績.プラン, Nothing, Nothing, Nothing)
                        End If

                        '削除の場合は増減は戻らないので最後に計算する必要あり
                        If Not jyogen_月単位情報 Is Nothing Then
                            ' The duplicate-addition check needs both month-unit objects. It is
                            ' skipped in the weekly view, where the care-side object was never
                            ' set.
                            f_Check加算重複_訪問看護(jyogen_月単位情報, jyogen_月単位情報_医療)
                        End If

                    End If



                End If

                ' These three cleanup calls run after any 削除 result, even when no row was removed.
                s_delete定期巡回_通所利用減算行()
                s_delete複合型サービス_医療特別指示書減算行()
                s_delete訪問看護の定期巡回_特別指示減算行()

                ' In the weekly view, the screen is redrawn from the weekly plan list as it stands
                ' after the removals.
                If mView表示形式 = en.View表示形式.週間 Then
                    Me.dispView週間(c表示用スケジュール_共通.Create週間スケジュールリスト(m請求計算情報.DB週間プラン_リスト))
                End If


            End If


            ' OK means the popup's edited schedule data must be written back into the weekly and
            ' monthly lists.
            If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK Then
                ' The service kind is held as text on the schedule data. It is converted once here
                ' for the 日割 calls and the night-visit check at the end.
                Dim intサービス種類 As Integer = ToInt(Run.サービス種類吹き出し_スケジュールデータ.サービス種類, False)
                Dim My週間スケジュールデータ As c週間DB_データ = Nothing
                Dim Old_Week As String = ""
                Dim New_Week As String = ""
                Dim 追加曜日リスト As New List(Of String)
                Dim サービス開始日時 As Date = Nothing
                Dim サービス終了日時 As Date = Nothing
                ' Insured schedules that cover a period go through the period-schedule update.
                ' Everything else, including uninsured period schedules, goes through the weekly
                ' and monthly merge in the Else part.
                If Not Run.サービス種類吹き出し_スケジュールデータ.Is保険外サービス AndAlso Run.サービス種類吹き出し_スケジュールデータ.Is期間あり_スケジュール Then
                    サービス種類吹き出し_期間ありスケジュールの更新(iスケジュールデータ_基本)

                    ' A 日割-type basic night-visit schedule also needs the selected month's unit
                    ' information refreshed from the plan or actual list, followed by 日割
                    ' calculation.
                    If Run.サービス種類吹き出し_スケジュールデータ.Is夜間訪問_基本_スケジュール AndAlso Run.サービス種類吹き出し_スケジュールデータ.Is日割タイプ Then
                        With c請求_月単位情報.Find(mCmb対象年月リスト, Me.propSelected_Cmb対象年月.内部キー)
                            Dim DB月間 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                            If Is実績 Then
                                DB月間 = m請求計算情報.DB月間実績_リスト
                            End If


                            .Set月単位情報_吹き出しClosed直後(iスケジュールデータ_基本, DB月間)
                            '日割なので日割計算　を実行する
                            If Run.サービス種類吹き出し_スケジュールデータ.Is日割タイプ Then
                                .Make日割1_3(intサービス種類, m請求計算情報, DB月間)

                            End If


                        End With


                    End If


                Else
                    ' Old_Week keeps the pre-edit weekday for the weekly merge. New_Week is set
                    ' only when the weekday changed, so an empty New_Week means the item stayed on
                    ' its day.
                    With m吹き出し表示用データ
                        If mView表示形式 = en.View表示形式.週間 Then
                            'プラン/実績の時の表示順を維持する
                            Old_Week = .更新直前_曜日
                            If .更新直前_曜日 <> .対象_曜日 Then
                                New_Week = .対象_曜日
                            End If
                        End If

                        ' The edit is being committed, so the popup data leaves the 変更中 state.
                        .Is変更中スケジュール = False
                    End With

                    ' Starts a fresh weekly record with a new GUID key, the 対象年月 of the billing
                    ' month start, and the user and plan keys. An existing row found below
                    ' overwrites it by Clone.
                    My週間スケジュールデータ = New c週間DB_データ
                    With My週間スケジュールデータ
                        ._対象年月 = d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
                        .更新キー = System.Guid.NewGuid.ToString
                        .FK_利用者 = SelectedRiyoshaKey
                        .FK_プラン_メイン = SelectedKikan
                    End With

                    ' Only the weekly view updates weekly rows. The other views leave
                    ' My週間スケジュールデータ as the empty record built above.
                    If mView表示形式 = en.View表示形式.週間 Then
                        Dim IsそもそもOK As Boolean = False
                        For Each WK As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
                            If m吹き出し表示用データ.更新キー = WK.更新キー Then
                                ' Clone copies the existing row, and the key is set again
                                ' afterwards, so the merged record keeps the identity of the row
                                ' being edited.
                                My週間スケジュールデータ.Clone(WK)
                                With My週間スケジュールデータ
                                    .更新キー = WK.更新キー

                                End With


                                With m吹き出し表示用データ
                                    ' A null pre-edit start time means there is no earlier state
                                    ' to compare against, so the helper assignment is left alone.
                                    If mAdo.isNullDate(.更新直前_開始時間) Then
                                    Else
                                        '変更のあったデータである
                                        If .サービス開始日時 = .更新直前_開始時間 _
                                            AndAlso .サービス終了日時 = .更新直前_終了時間 Then
                                            ' When start, end, service code and weekday all equal
                                            ' their pre-edit values, the loop exits at once and
                                            ' the helper assignment is kept. Example: moving a
                                            ' 9:00–10:00 visit from Monday to Tuesday with the
                                            ' same code changes the weekday, so the row's helper
                                            ' assignment is cleared.
                                            If .サービスコード = .更新直前_HA_サービスコード Then
                                                If .対象_曜日 <> .更新直前_曜日 Then
                                                Else
                                                    Exit For '終わり
                                                End If

                                            End If

                                        Else
                                            '画面上ではスケジュール移動している

                                        End If

                                        ' A change of time, code or weekday clears the helper
                                        ' assignment of the weekly row with the same key.
                                        For Each WK2 As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
                                            If .更新キー = WK2.更新キー Then
                                                WK2.Clearヘルパーアサイン情報()
                                                Exit For

                                            End If
                                        Next

                                    End If

                                End With
                                IsそもそもOK = True
                                Exit For
                            End If
                        Next
                        ' Visiting-nursing schedules that carry a medical schedule build their
                        ' weekly rows from that medical schedule. All others use the schedule
                        ' data's own converter.
                        Dim myList_医療_週間 As List(Of c週間DB_データ) = Nothing
                        If TypeOf (Run.サービス種類吹き出し_スケジュールデータ) Is c月間スケジュール13_訪問看護 _
                            AndAlso DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール IsNot Nothing Then
                            '38.訪問看護
                            'c月間_医療_訪問看護スケジュールリストは、まさにこの週間の
                            'このクラスインスタンスそのままである必要がある
                            myList_医療_週間 = c医療_週間DB_データ.Makeスケジュールから週間リスト作成(DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール13_訪問看護))
                            ' Only the first generated row gets the service code copied into its
                            ' medical record. Its name is looked up with
                            ' GetKaigoMasterNameAndTanniSu at the row's start time, using "13"
                            ' followed by the code.
                            If 0 < myList_医療_週間.Count Then
                                With DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール
                                    myList_医療_週間(0)._医療_週間DB_データ.対象_サービスコード = myList_医療_週間(0).対象_サービスコード
                                    Dim 対象_サービスコード名称 As String = ""
                                    Dim 対象_単位数 As Integer = 0
                                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(myList_医療_週間(0).サービス開始日時, "13" & myList_医療_週間(0).対象_サービスコード, 対象_サービスコード名称, 対象_単位数)
                                    myList_医療_週間(0)._医療_週間DB_データ.対象_サービスコード名称 = 対象_サービスコード名称
                                End With
                                サービス開始日時 = myList_医療_週間(0).サービス開始日時
                                サービス終了日時 = myList_医療_週間(0).サービス終了日時

                            End If
                        Else
                            ' For non-medical schedules, the popup data produces its own weekly DB
                            ' rows.
                            myList_医療_週間 = Run.サービス種類吹き出し_スケジュールデータ.スケジュールから週間DBデータリスト作成()
                        End If

                        ' Collects the first character of each generated row's weekday that
                        ' differs from the first character of New_Week. When New_Week is empty,
                        ' Mid returns an empty string, so every generated weekday is added.
                        For Each WK As c週間DB_データ In myList_医療_週間
                            If Mid(WK.対象_曜日, 1, 1) <> Mid(New_Week, 1, 1) Then
                                追加曜日リスト.Add(Mid(WK.対象_曜日, 1, 1))
                            End If

                        Next

                        ' The merge writes the edited record, the added weekdays and the generated
                        ' rows into DB週間プラン_リスト. The weekly view is then redrawn from that list.
                        c週間DB_データ.週間DBリストのマージ(My週間スケジュールデータ, 追加曜日リスト, m請求計算情報.DB週間プラン_リスト, myList_医療_週間)

                        Me.dispView週間(c表示用スケジュール_共通.Create週間スケジュールリスト(m請求計算情報.DB週間プラン_リスト))
                    End If

                    ' The monthly record starts with a new GUID and the selected plan and user
                    ' keys. Each view below may overwrite these from an existing row.
                    Dim My月間スケジュールデータ As New c月間DB_データ
                    With My月間スケジュールデータ
                        .更新キー = System.Guid.NewGuid.ToString
                        .FK_XXメイン = SelectedKikan
                        .FK_利用者 = SelectedRiyoshaKey

                    End With

                    Dim IsそもそもOK月間 As Boolean = False

                    ' Fills the monthly record from the view that was edited: the weekly record in
                    ' the weekly view, or the existing DB row with the popup's key in the monthly
                    ' and 提供票 views.
                    Select Case mView表示形式
                        Case en.View表示形式.週間
                            ' An empty service kind means no weekly row was copied, so the monthly
                            ' record stays as it was built above.
                            If My週間スケジュールデータ.対象_サービス種類 <> "" Then
                                With My月間スケジュールデータ
                                    .FK_利用者 = My週間スケジュールデータ.FK_利用者
                                    .FK_XXメイン = My週間スケジュールデータ.FK_プラン_メイン
                                    .対象_サービス種類 = My週間スケジュールデータ.対象_サービス種類
                                    .対象_サービスコード = My週間スケジュールデータ.対象_サービスコード

                                    .対象_7X_小規模多機能_サービス種別 = My週間スケジュールデータ.対象_7X_小規模多機能_サービス種別
                                    .対象_13_サービス種別 = My週間スケジュールデータ.対象_13_サービス種別

                                    .サービス開始日時 = My週間スケジュールデータ.サービス開始日時
                                    .サービス終了日時 = My週間スケジュールデータ.サービス終了日時
                                    .FK_サービス事業所 = My週間スケジュールデータ.FK_サービス事業所
                                End With

                                IsそもそもOK月間 = True
                            End If
                        Case en.View表示形式.月間
                            Dim DB月間 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                            If Is実績 Then
                                DB月間 = m請求計算情報.DB月間実績_リスト
                            End If
                            For Each WK As c月間DB_データ In DB月間
                                If m吹き出し表示用データ.更新キー = WK.更新キー Then
                                    My月間スケジュールデータ.Clone(WK)
                                    With My月間スケジュールデータ
                                        .更新キー = WK.更新キー

                                    End With

                                    IsそもそもOK月間 = True
                                    Exit For
                                End If
                            Next

                        ' In the 提供票 view, this loop also clears the provisional-new flag on each
                        ' row it passes, up to and including the matching row. Rows after the
                        ' match keep their flag.
                        Case en.View表示形式.提供票
                            Dim DB月間 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                            If Is実績 Then
                                DB月間 = m請求計算情報.DB月間実績_リスト
                            End If
                            For Each WK As c月間DB_データ In DB月間
                                WK.Is提供票で仮の新規スケジュール = False
                                If m吹き出し表示用データ.更新キー = WK.更新キー Then
                                    My月間スケジュールデータ.Clone(WK)
                                    With My月間スケジュールデータ
                                        .更新キー = WK.更新キー
                                    End With

                                    IsそもそもOK月間 = True
                                    Exit For
                                End If
                            Next

                    End Select

                    '★ 月間DBデータのリスト_取得
                    Dim myList月間_基本 As List(Of c月間DB_データ) = Nothing
                    ' Visiting-nursing schedules with a medical schedule build their monthly rows
                    ' from the medical schedule, the monthly record's key, the selected keys, the
                    ' schedule's start and end, and its date list.
                    If TypeOf (Run.サービス種類吹き出し_スケジュールデータ) Is c月間スケジュール13_訪問看護 _
                        AndAlso DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール IsNot Nothing Then
                        '38.訪問看護
                        myList月間_基本 = c月間スケジュール13_訪問看護.医療訪問看護_月間スケジュール_リスト作成(DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール, _
                                                                              My月間スケジュールデータ.更新キー, SelectedRiyoshaKey, SelectedKikan, Run.サービス種類吹き出し_スケジュールデータ.サービス開始_日時, Run.サービス種類吹き出し_スケジュールデータ.サービス終了_日時, Run.サービス種類吹き出し_スケジュールデータ.日付リスト)
                    Else
                        ' Other schedules convert the popup data into monthly DB rows for the
                        ' selected user and plan.
                        myList月間_基本 = Run.サービス種類吹き出し_スケジュールデータ.スケジュールから月間DBデータリスト作成(SelectedRiyoshaKey, SelectedKikan)

                        Dim DB月間 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                        If Is実績 Then
                            DB月間 = m請求計算情報.DB月間実績_リスト
                        End If


                    End If

                    '課金情報を確定時、継承するため
                    Dim DB月間_継承元 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                    ' In actual mode, billing items are copied onto each new row from the existing
                    ' actual row with the popup's key, so confirmed charges carry over into the
                    ' rebuilt rows.
                    If Is実績 Then
                        DB月間_継承元 = m請求計算情報.DB月間実績_リスト

                        For Each WK As c月間DB_データ In DB月間_継承元
                            If WK.更新キー = Run.サービス種類吹き出し_スケジュールデータ.更新キー Then

                                For Each WK_SUB In myList月間_基本
                                    WK_SUB.課金情報_リスト = WK.課金情報_リスト
                                Next

                                Exit For
                            End If
                        Next
                        ' New rows left with an empty billing list get Set実績付帯サービス(Nothing)
                        ' instead.
                        For Each WK_SUB In myList月間_基本
                            If "" = WK_SUB.課金情報_リスト Then
                                WK_SUB.Set実績付帯サービス(Nothing)

                            End If

                        Next

                    End If


                    ' With no generated rows, the merge is skipped and DB月間_継承元 stays unchanged.
                    If 0 < myList月間_基本.Count Then
                        '99) 基本スケジュールを既に作る時点で、修正なのかどうか・・新規なのかどうか・・選択が必要にはならないか？とか。。

                        c月間DB_データ.月間DBリストのマージ(Old_Week, My月間スケジュールデータ, 追加曜日リスト, DB月間_継承元, myList月間_基本)

                    End If

                    ' The medical-side synchronisation runs only when the visiting-nursing
                    ' medical-insurance switch is on, and only for nursing schedules of service
                    ' kind 13 or 63.
                    If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

                        If TypeOf (iスケジュールデータ_基本) Is c月間スケジュール13_訪問看護 Then
                            '全てのクラスに
                            If iスケジュールデータ_基本.intサービス種類 = 13 OrElse
                                iスケジュールデータ_基本.intサービス種類 = 63 Then


                                ' In the weekly view, the medical weekly list is rebuilt from
                                ' scratch. It receives the medical record of each weekly plan row
                                ' that has one, stamped with the plan key, user key and user name,
                                ' and a new key when its key is empty.
                                If mView表示形式 = en.View表示形式.週間 Then
                                    m請求計算情報_医療.DB週間予定_リスト.Clear()
                                    For Each WK As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
                                        If WK._医療_週間DB_データ IsNot Nothing Then
                                            With WK._医療_週間DB_データ
                                                .FK_メイン = SelectedKikan
                                                .FK_利用者 = SelectedRiyoshaKey
                                                .氏名 = mCashManager.Get利用者情報(SelectedRiyoshaKey).simei
                                                If "" = .更新キー Then
                                                    .更新キー = System.Guid.NewGuid.ToString
                                                End If

                                            End With

                                            m請求計算情報_医療.DB週間予定_リスト.Add(WK._医療_週間DB_データ)
                                        End If

                                    Next
                                End If

                                ' Collects the monthly rows that carry a medical record.
                                ' myList_削除対象 starts as a copy of them and ends up holding only
                                ' the rows with no medical counterpart yet.
                                Dim myList_医療 As New List(Of c月間DB_データ)
                                For Each WK As c月間DB_データ In DB月間_継承元
                                    If WK._医療_月間DB_データ IsNot Nothing Then

                                        myList_医療.Add(WK)
                                    End If

                                Next

                                Dim DB月間_医療 As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
                                If Is実績 Then
                                    DB月間_医療 = m請求計算情報_医療.DB月間実績_リスト
                                End If
                                Dim myList_削除対象 As New List(Of c月間DB_データ)
                                For Each WK As c月間DB_データ In myList_医療
                                    myList_削除対象.Add(WK)

                                Next

                                ' Walks the medical list backwards, so RemoveAt does not shift
                                ' entries that are still to be visited.
                                For i As Integer = DB月間_医療.Count - 1 To 0 Step -1
                                    Dim WK1 As c医療_月間DB_データ = DB月間_医療(i)
                                    Dim IsOK As Boolean = False


                                    ' An entry whose key matches a monthly row is replaced in
                                    ' place by that row's medical record, and the row is dropped
                                    ' from the pending list.
                                    For Each WK2 As c月間DB_データ In myList_医療
                                        If "" <> WK2.更新キー Then
                                            If WK2.更新キー = WK1.更新キー Then
                                                DB月間_医療(i) = WK2._医療_月間DB_データ
                                                myList_削除対象.Remove(WK2)
                                                IsOK = True
                                                Exit For
                                            End If


                                        End If

                                    Next
                                    ' A medical entry with no matching monthly row is removed.
                                    ' Example: medical keys A and B, with monthly rows carrying B
                                    ' and C: A is removed, B is replaced, and C is appended below.
                                    If IsOK = False Then
                                        'WK1はdeleteする必要がある
                                        DB月間_医療.RemoveAt(i)

                                    End If

                                Next

                                '新規追加分　を追加する
                                If 0 < myList_削除対象.Count Then
                                    ' Each monthly row still pending adds its medical record, with
                                    ' a new key when the key is empty and the start and end times
                                    ' copied from the monthly row.
                                    For Each WK2 As c月間DB_データ In myList_削除対象
                                        Dim healsServise_データdataAdd As c医療_月間DB_データ = WK2._医療_月間DB_データ
                                        With healsServise_データdataAdd
                                            If "" = .更新キー Then
                                                .更新キー = System.Guid.NewGuid.ToString
                                            End If

                                            .サービス開始日時 = WK2.サービス開始日時
                                            .サービス終了日時 = WK2.サービス終了日時

                                        End With

                                        DB月間_医療.Add(healsServise_データdataAdd)

                                    Next

                                End If


                            End If

                            If DirectCast(iスケジュールデータ_基本, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール IsNot Nothing Then

                            End If


                        End If
                    End If

                    ' The 初回加算 check runs on both the new rows and the merged plan or actual list.
                    check訪問介護_初回加算(myList月間_基本, DB月間_継承元)


                    Dim 新_市町村独自加算 As Integer = 0
                    Dim 新_資格者区分 As String = ""
                    Dim 新_看護職員配置加算 As String = ""
                    Dim 新_認知症加算 As String = ""
                    Dim 新_事業開始時支援加算 As String = ""
                    Dim 新_過少サービス減算 As Boolean = False
                    Dim 新_同一建物居住減算 As Boolean = False
                    Dim 新_サービス提供責任者減算指定 As String = ""
                    Dim 新_訪問介護費区分 As String = ""
                    ' Integer.MinValue marks "no 日割 day count". For kinds 61 and 71 it becomes end
                    ' day minus start day plus one, for example days 10 to 20 give 11, and it
                    ' stays at the marker when the 日割 start day is 0.
                    Dim 新_日割_サービス提供日数 As Integer = Integer.MinValue
                    Dim wk2_対象_XX_減算指定 As String = ""
                    Dim wk2_対象_XX_サービス提供体制強化 As String = ""


                    Dim wk2_対象_XX_介護職員処遇改善加算 As String = ""
                    ' Only these six service kinds trigger recomputation of service codes for the
                    ' other rows of the same kind and office.
                    If 76 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 OrElse
                        77 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 OrElse
                        73 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 OrElse
                        75 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 OrElse
                        61 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 OrElse
                        71 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 Then

                        ' Pulls the settings of each kind from its schedule class. Kind 77 takes
                        ' none, so its related rows only get the shared XX settings written into
                        ' the monthly list.
                        If Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 = 76 Then
                            '定期巡回で資格者区分を更新
                            With DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール76_定期巡回随時訪問介護看護)
                                新_市町村独自加算 = .市町村独自加算
                                新_資格者区分 = .資格者区分

                            End With

                        ElseIf Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 = 77 Then
                            '看護小規模多機能
                        ElseIf Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 = 73 Then
                            '小規模多機能
                            With DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール73_小規模多機能)
                                新_市町村独自加算 = .市町村独自加算
                                新_看護職員配置加算 = .看護職員配置加算
                                新_認知症加算 = .認知症加算
                                新_事業開始時支援加算 = .事業開始時支援加算

                                新_過少サービス減算 = .有無_過少サービス減算
                                新_同一建物居住減算 = .Is同一建物居住減算

                            End With


                        ElseIf Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 = 75 Then
                            '予防小規模多機能
                            With DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール75_予防小規模多機能)
                                新_事業開始時支援加算 = .事業開始時支援加算

                                新_過少サービス減算 = .有無_過少サービス減算
                                新_同一建物居住減算 = .Is同一建物居住減算

                            End With
                        ElseIf Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 = 61 Then
                            '予防訪問介護
                            With DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール61_予防訪問介護)
                                新_サービス提供責任者減算指定 = .有無_サービス提供責任者減算
                                新_同一建物居住減算 = .Is同一建物居住減算

                                新_訪問介護費区分 = .訪問介護費区分
                                新_日割_サービス提供日数 = IIf(0 = .日割_サービス開始日付, Integer.MinValue, .日割_サービス終了日付 - .日割_サービス開始日付 + 1)

                            End With
                        ElseIf Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 = 71 Then
                            '夜間訪問介護
                            With DirectCast(Run.サービス種類吹き出し_スケジュールデータ, c月間スケジュール71_夜間訪問介護)
                                新_市町村独自加算 = .市町村独自加算
                                新_訪問介護費区分 = .訪問介護費区分

                                新_同一建物居住減算 = .Is同一建物居住減算
                                新_日割_サービス提供日数 = IIf(0 = .日割_サービス開始日付, Integer.MinValue, .日割_サービス終了日付 - .日割_サービス開始日付 + 1)

                            End With
                        End If


                        ' The reduction, service-system and staff-improvement settings are taken
                        ' from the edited schedule for every kind in this group.
                        wk2_対象_XX_減算指定 = Run.サービス種類吹き出し_スケジュールデータ.対象_XX_減算指定

                        wk2_対象_XX_サービス提供体制強化 = Run.サービス種類吹き出し_スケジュールデータ.対象_XX_サービス提供体制強化
                        wk2_対象_XX_介護職員処遇改善加算 = Run.サービス種類吹き出し_スケジュールデータ.対象_XX_介護職員処遇改善加算
                        ' In the weekly view, each weekly plan row with the edited schedule's
                        ' service kind and office is brought in line with the new settings.
                        If mView表示形式 = en.View表示形式.週間 Then
                            For Each WK As c週間DB_データ In m請求計算情報.DB週間プラン_リスト

                                '週間データ:
                                With WK
                                    ' Rows of another kind or another office are skipped.
                                    If .Intサービス種類 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 AndAlso
                                        .FK_サービス事業所 = Run.サービス種類吹き出し_スケジュールデータ.FK_事業所 Then
                                    Else
                                        Continue For
                                    End If

                                    If 77 = .Intサービス種類 Then

                                    ElseIf 73 = .Intサービス種類 _
                                        OrElse 75 = .Intサービス種類 Then
                                        ' The small-multifunction additions are written for kinds
                                        ' 73 and 75. Kind 77 leaves the row unchanged.
                                        .対象_7X_小規模多機能_看護職員配置加算 = 新_看護職員配置加算
                                        .対象_7X_小規模多機能_認知症加算 = 新_認知症加算
                                        .対象_7X_小規模多機能_事業開始時支援加算 = 新_事業開始時支援加算

                                    End If

                                    ' Kind 71 keeps its municipal addition in its own field. Kinds
                                    ' 76 and 73 share the 7X field.
                                    If 71 = .Intサービス種類 Then
                                        .対象_71_夜間訪問_市町村独自加算 = 新_市町村独自加算
                                    ElseIf 76 = .Intサービス種類 _
                                        OrElse 73 = .Intサービス種類 Then
                                        .対象_7X_小規模多機能_市町村独自加算 = 新_市町村独自加算
                                    End If

                                    ' Only kind 76 stores the qualification class.
                                    If 76 = .Intサービス種類 Then
                                        .対象_76_訪問介護看護_資格者区分 = 新_資格者区分
                                    Else

                                    End If


                                    Dim wk_サービスコード名称 As String = ""
                                    Dim wk_サービスコード As String = ""
                                    Dim 単位数 As String = ""
                                    Dim 上限管理単位数 As Integer = Integer.MinValue
                                    Dim wkApplyKetteiflag As Boolean = False

                                    ' Insurance data is taken as of the end of the billing month,
                                    ' so every weekly row is coded with the care level that
                                    ' applies at month end.
                                    Dim cash As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                                    Dim HokensyoInf_Last As cCashHokensyo = cash.GetHokensyoInf(m請求計算情報.請求年月_月末, False, "")

                                    ' The service code is recomputed with the new settings and the
                                    ' month-end date as both start and end. Kind 77 computes
                                    ' nothing.
                                    If 76 = .Intサービス種類 Then
                                        Dim 施設区分 As String = c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(.サービスコード名称)
                                        Dim Is訪問看護サービスを行う As Boolean = c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(.サービスコード名称)
                                        Ver4対応_サービスコード.Get_76_ServiceCode(.対象_76_訪問介護看護_訪問介護看護費区分,
                                                                                    CType(ToInt(.対象_7X_小規模多機能_サービス種別, False), en.定期巡回随時訪問介護看護サービス種別), HokensyoInf_Last.Yokaigodo,
                                                                                    新_資格者区分,
                                                                                    上限管理単位数,
                                                                                    m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末,
                                                                                    wk_サービスコード名称, wk_サービスコード, 単位数)

                                    ElseIf 77 = .Intサービス種類 Then


                                    ElseIf 73 = .Intサービス種類 Then
                                        Ver4対応_サービスコード.Get_73_ServiceCode(wkApplyKetteiflag, HokensyoInf_Last.Yokaigodo, wk2_対象_XX_減算指定, 上限管理単位数, m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末, _
                                                                                    新_過少サービス減算, _
                                                                                    新_同一建物居住減算, _
                                                                                   wk_サービスコード名称, wk_サービスコード, 単位数)
                                    ElseIf 75 = .Intサービス種類 Then
                                        Ver4対応_サービスコード.Get_75_ServiceCode(wkApplyKetteiflag, HokensyoInf_Last.Yokaigodo, wk2_対象_XX_減算指定, 上限管理単位数, m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末, _
                                                                                    新_過少サービス減算, _
                                                                                    新_同一建物居住減算, _
                                                                                   wk_サービスコード名称, wk_サービスコード, 単位数)

                                    ElseIf 61 = .Intサービス種類 Then
                                        Ver4対応_サービスコード.Get_61_ServiceCode(新_訪問介護費区分, 上限管理単位数, 新_サービス提供責任者減算指定, 新_同一建物居住減算, m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末, _
                                                                                   wk_サービスコード名称, wk_サービスコード, 単位数)

                                    ElseIf 71 = .Intサービス種類 Then
                                        Ver4対応_サービスコード.Get_71_ServiceCode(新_訪問介護費区分, .対象_71_夜間訪問_サービス区分, 上限管理単位数, m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末, 新_同一建物居住減算, _
                                                                                   wk_サービスコード名称, wk_サービスコード, 単位数)

                                    End If
                                    ' The row keeps its previous code and name when the lookup
                                    ' returns an empty code.
                                    If "" <> wk_サービスコード Then
                                        .対象_サービスコード = wk_サービスコード
                                        .対象_サービスコード名称 = wk_サービスコード名称
                                    End If


                                End With

                            Next


                        End If
                        ' The same recomputation is then applied to the plan or actual monthly
                        ' rows of the edited kind and office.
                        Dim DB月間1 As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                        If Is実績 Then
                            DB月間1 = m請求計算情報.DB月間実績_リスト

                        End If

                        ' Rows of another kind or another office are skipped.
                        For Each WK As c月間DB_データ In DB月間1
                            With WK
                                '若干冗長な部分があるけど、
                                If .Intサービス種類 = Run.サービス種類吹き出し_スケジュールデータ.intサービス種類 AndAlso
                                    .FK_サービス事業所 = Run.サービス種類吹き出し_スケジュールデータ.FK_事業所 Then
                                Else
                                    Continue For
                                End If

                                '初期加算行だけの場合
                                If .Is地域密着型_7X_初期加算行 OrElse .Is地域密着型_7X_初期加算行 Then
                                    Continue For
                                End If

                                ' The small-multifunction rows also take the service-system and
                                ' staff-improvement settings from the edited schedule.
                                If 77 = .Intサービス種類 Then

                                ElseIf 73 = .Intサービス種類 _
                                      OrElse 75 = .Intサービス種類 Then
                                    .対象_XX_サービス提供体制強化加算 = wk2_対象_XX_サービス提供体制強化
                                    .対象_XX_介護職員処遇改善加算 = wk2_対象_XX_介護職員処遇改善加算

                                    .対象_7X_小規模多機能_看護職員配置加算 = 新_看護職員配置加算
                                    .対象_7X_小規模多機能_認知症加算 = 新_認知症加算
                                    .対象_7X_小規模多機能_事業開始時支援加算 = 新_事業開始時支援加算

                                End If
                                Dim wk_サービスコード名称 As String = ""
                                Dim wk_サービスコード As String = ""
                                Dim 単位数 As String = ""

                                ' Rows whose code name contains "日割" are looked up with a limit
                                ' value of 1. InStr returns 0 when the text is absent, and the
                                ' others use the Integer.MinValue marker.
                                Dim 上限管理単位数 As Integer = IIf(0 < InStr(.対象_サービスコード名称, "日割"), 1, Integer.MinValue)


                                Dim wkApplyKetteiflag As Boolean = False
                                Dim cash As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                                ' Unlike the weekly pass, each monthly row uses insurance data at
                                ' its own start date and codes over its own start and end, so rows
                                ' can differ within the month.
                                Dim HokensyoInf As cCashHokensyo = cash.GetHokensyoInf(.サービス開始日時, True, "")

                                If 76 = .Intサービス種類 Then
                                    Dim 施設区分 As String = c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(.サービスコード名称)
                                    Dim Is訪問看護サービスを行う As Boolean = c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(.サービスコード名称)
                                    Ver4対応_サービスコード.Get_76_ServiceCode(.対象_76_訪問介護看護_訪問介護看護費区分,
                                                                                CType(ToInt(.対象_7X_小規模多機能_サービス種別, False), en.定期巡回随時訪問介護看護サービス種別), HokensyoInf.Yokaigodo,
                                                                                .対象_76_訪問介護看護_資格者区分, 上限管理単位数,
                                                                                m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末,
                                                                                wk_サービスコード名称, wk_サービスコード, 単位数)

                                ElseIf 77 = .Intサービス種類 Then


                                ElseIf 73 = .Intサービス種類 Then
                                    Ver4対応_サービスコード.Get_73_ServiceCode(wkApplyKetteiflag, HokensyoInf.Yokaigodo, wk2_対象_XX_減算指定, 上限管理単位数, .サービス開始日時, .サービス終了日時, _
                                                                             新_過少サービス減算, _
                                                                             新_同一建物居住減算, _
                                                                             wk_サービスコード名称, wk_サービスコード, 単位数)
                                ElseIf 75 = .Intサービス種類 Then
                                    Ver4対応_サービスコード.Get_75_ServiceCode(wkApplyKetteiflag, HokensyoInf.Yokaigodo, wk2_対象_XX_減算指定, 上限管理単位数, .サービス開始日時, .サービス終了日時, _
                                                                               新_過少サービス減算, _
                                                                               新_同一建物居住減算, _
                                                                               wk_サービスコード名称, wk_サービスコード, 単位数)

                                ElseIf 61 = .Intサービス種類 Then
                                    ' Kinds 61 and 71 use the row's own 介護費区分 here, while the
                                    ' weekly pass used the value from the popup.
                                    Ver4対応_サービスコード.Get_61_ServiceCode(.対象_61_予防訪問介護_介護費区分, 上限管理単位数, 新_サービス提供責任者減算指定, 新_同一建物居住減算, .サービス開始日時, .サービス終了日時, _
                                                                               wk_サービスコード名称, wk_サービスコード, 単位数)

                                ElseIf 71 = .Intサービス種類 Then
                                    Ver4対応_サービスコード.Get_71_ServiceCode(.対象_71_夜間訪問_介護費区分, .対象_71_夜間訪問_サービス区分, 上限管理単位数, .サービス開始日時, .サービス終了日時, 新_同一建物居住減算, _
                                                                               wk_サービスコード名称, wk_サービスコード, 単位数)


                                End If

                                ' As in the weekly pass, an empty result leaves the row's code
                                ' unchanged.
                                If "" <> wk_サービスコード Then

                                    .対象_サービスコード = wk_サービスコード

                                    .対象_サービスコード名称 = wk_サービスコード名称

                                End If

                            End With
                        Next
                    End If


                    ' The selected month's unit information is updated from the merged list before
                    ' the billing calculation runs.
                    Dim SelectedCmb対象年月情報 As c請求_月単位情報
                    SelectedCmb対象年月情報 = c請求_月単位情報.Find(mCmb対象年月リスト, Me.propSelected_Cmb対象年月.内部キー)

                    With SelectedCmb対象年月情報
                        '画面は単位数整形の前
                        If mView表示形式 = en.View表示形式.週間 Then
                            ' In the weekly view, the month-unit data is first fed from the weekly
                            ' and monthly plan lists.
                            .Set月単位情報_吹き出しClosed直後_週間スケジュール(iスケジュールデータ_基本, m請求計算情報.DB週間プラン_リスト, m請求計算情報.DB月間プラン_リスト)
                        End If

                        ' Applies the closed popup's schedule, runs 日割 when the schedule is a 日割
                        ' type, and then resets the totals over the whole merged list.
                        .Set月単位情報_吹き出しClosed直後(iスケジュールデータ_基本, DB月間_継承元)
                        If Run.サービス種類吹き出し_スケジュールデータ.Is日割タイプ Then
                            .Make日割1_3(intサービス種類, m請求計算情報, DB月間_継承元)
                        End If

                        '文字列最終結果整形、

                        .Set月単位情報_再設定(DB月間_継承元)

                        ' Only in plan mode are the weekly small-multifunction rows recoded.
                        If Is実績 Then

                        Else
                            ' Recodes the weekly rows of kinds 73 and 75 that belong to the edited
                            ' schedule's office.
                            For Each 週間_WK As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
                                With 週間_WK

                                    If 73 = .Intサービス種類 _
                           OrElse 75 = .Intサービス種類 Then

                                    Else
                                        Continue For
                                    End If

                                    If iスケジュールデータ_基本.FK_事業所 = .FK_サービス事業所 Then

                                    Else
                                        Continue For
                                    End If

                                    Dim wkApplyKetteiflag As Boolean = False
                                    Dim Wk_上限管理単位数 As Integer = Integer.MinValue

                                    ' The reduction setting comes from the edited schedule, not
                                    ' from the row.
                                    Dim wk_対象_XX_減算指定 As String = iスケジュールデータ_基本.対象_XX_減算指定

                                    Dim wk_サービスコード名称 As String = ""
                                    Dim wk_サービスコード As String = ""
                                    Dim 単位数 As String = ""


                                    ' Kind 73 also takes the dementia, nurse-staffing and
                                    ' municipal additions before its code is computed. Kind 75
                                    ' only gets its code recomputed.
                                    If 73 = .Intサービス種類 Then
                                        .対象_7X_小規模多機能_認知症加算 = 新_認知症加算

                                        .対象_7X_小規模多機能_看護職員配置加算 = 新_看護職員配置加算
                                        .対象_7X_小規模多機能_市町村独自加算 = 新_市町村独自加算
                                        ' The care level is read from 要介護リスト at the day number of
                                        ' the last day of the billing month. Here the code is
                                        ' overwritten even when the lookup returns an empty code.
                                        Ver4対応_サービスコード.Get_73_ServiceCode(wkApplyKetteiflag, m請求計算情報.保険証情報.要介護リスト(d日付関係.日付D_Int(m請求計算情報.請求年月_月末)), wk_対象_XX_減算指定, Wk_上限管理単位数, _
                                                                                    m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末, 新_過少サービス減算, 新_同一建物居住減算, wk_サービスコード名称, wk_サービスコード, 単位数)
                                        .対象_サービスコード = wk_サービスコード
                                        .対象_サービスコード名称 = wk_サービスコード名称
                                    Else
                                        Ver4対応_サービスコード.Get_75_ServiceCode(wkApplyKetteiflag, m請求計算情報.保険証情報.要介護リスト(d日付関係.日付D_Int(m請求計算情報.請求年月_月末)), wk_対象_XX_減算指定, Wk_上限管理単位数, _
                                                                                 m請求計算情報.請求年月_月末, m請求計算情報.請求年月_月末, 新_過少サービス減算, 新_同一建物居住減算, wk_サービスコード名称, wk_サービスコード, 単位数)
                                        .対象_サービスコード = wk_サービスコード
                                        .対象_サービスコード名称 = wk_サービスコード名称
                                    End If

                                    ' Both kinds take the start-up support, service-system and
                                    ' staff-improvement settings from the edited schedule.
                                    .対象_7X_小規模多機能_事業開始時支援加算 = 新_事業開始時支援加算

                                    .対象_XX_サービス提供体制強化加算 = iスケジュールデータ_基本.対象_XX_サービス提供体制強化
                                    .対象_XX_介護職員処遇改善加算 = iスケジュールデータ_基本.対象_XX_介護職員処遇改善加算

                                End With
                            Next

                        End If


                    End With

                    ' With the medical switch on, the medical list is sorted and visit counts are
                    ' set automatically before the medical totals are reset.
                    If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                        Dim DB月間_医療 As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
                        Dim 単位数情報_医療 As c医療_請求_月単位情報 = m請求計算情報_医療.DB月単位情報_予定
                        If Is実績 Then
                            DB月間_医療 = m請求計算情報_医療.DB月間実績_リスト
                            単位数情報_医療 = m請求計算情報_医療.DB月単位情報_実績

                        End If

                        DB月間_医療.Sort(New cソート_医療_月間_値比較)
                        ' Multiple visits on the same day are worked out over the sorted list for
                        ' the billing month's year-month value.
                        c月間スケジュール13_訪問看護.m_Set複数回訪問自動算定(d日付関係.西暦YM_Int(m請求計算情報_医療.請求年月_月初), DB月間_医療)

                        '単位+回数の
                        If Is実績 Then
                            単位数情報_医療.Set月単位情報_再設定(DB月間_医療, en.プランまたは実績.実績, myList月間_基本, Nothing, Nothing)
                        Else
                            単位数情報_医療.Set月単位情報_再設定(DB月間_医療, en.プランまたは実績.プラン, myList月間_基本, Nothing, Nothing)
                        End If

                        ' When exactly one monthly row was generated, 精神基本療養費Ⅱ counts are set only
                        ' for that row's period, and only if its medical record is 精神療養費Ⅱ.
                        ' Otherwise the whole plan or actual list is counted without a date range.
                        If myList月間_基本.Count = 1 Then
                            For Each WK As c月間DB_データ In myList月間_基本
                                If WK._医療_月間DB_データ IsNot Nothing Then
                                    If WK._医療_月間DB_データ._療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then
                                        If Is実績 Then
                                            c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数(m請求計算情報_医療.DB月間実績_リスト, en.プランまたは実績.実績, WK._医療_月間DB_データ.サービス開始日時, WK._医療_月間DB_データ.サービス終了日時)
                                        Else
                                            c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数(m請求計算情報_医療.DB月間予定_リスト, en.プランまたは実績.プラン, WK._医療_月間DB_データ.サービス開始日時, WK._医療_月間DB_データ.サービス終了日時)

                                        End If

                                        Exit For
                                    End If


                                End If
                            Next
                        Else
                            If Is実績 Then
                                c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数(m請求計算情報_医療.DB月間実績_リスト, en.プランまたは実績.実績, Nothing, Nothing)
                            Else
                                c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数(m請求計算情報_医療.DB月間予定_リスト, en.プランまたは実績.プラン, Nothing, Nothing)


                            End If
                            ' In the weekly view, with more than three weekly plan rows, the
                            ' weekly counts are set as well.
                            If mView表示形式 = en.View表示形式.週間 Then
                                If 3 < m請求計算情報.DB週間プラン_リスト.Count Then
                                    c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数_週間(m請求計算情報.DB週間プラン_リスト, m請求計算情報_医療.DB月間予定_リスト)
                                    Dim myList_医療_週間_削除対象 As New List(Of c医療_週間DB_データ)

                                    Dim IsOK As Boolean = False
                                    ' Medical weekly rows whose 曜日 is not found on any weekly plan
                                    ' row's medical record are collected for removal.
                                    For Each WK As c医療_週間DB_データ In m請求計算情報_医療.DB週間予定_リスト
                                        IsOK = False
                                        For Each WK2 As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
                                            If WK2._医療_週間DB_データ Is Nothing Then
                                                Continue For
                                            End If
                                            If WK.曜日 = WK2._医療_週間DB_データ.曜日 Then
                                                IsOK = True
                                            End If

                                        Next
                                        If IsOK = False Then
                                            myList_医療_週間_削除対象.Add(WK)
                                        End If

                                    Next
                                    ' Removal happens after the scan, so the list is not changed
                                    ' while it is enumerated.
                                    If 0 < myList_医療_週間_削除対象.Count Then
                                        For Each WK As c医療_週間DB_データ In myList_医療_週間_削除対象
                                            m請求計算情報_医療.DB週間予定_リスト.Remove(WK)
                                        Next

                                    End If

                                    ' The weekly view is redrawn after the medical weekly cleanup.
                                    Dim myListとしてのデータの整理_有り = c表示用スケジュール_共通.Create週間スケジュールリスト(m請求計算情報.DB週間プラン_リスト)
                                    Me.dispView週間(myListとしてのデータの整理_有り)
                                End If

                            End If

                        End If

                        ' The infant additions are set automatically on the medical actual or plan
                        ' list, matching the mode.
                        If Is実績 Then
                            m請求計算情報_医療.m_Set乳幼児_幼児_自動算定(m請求計算情報_医療.DB月間実績_リスト)
                        Else
                            m請求計算情報_医療.m_Set乳幼児_幼児_自動算定(m請求計算情報_医療.DB月間予定_リスト)
                        End If

                        '削除の場合は増減は戻らないので最後に計算する必要あり。
                        f_Check加算重複_訪問看護(SelectedCmb対象年月情報, 単位数情報_医療)

                    End If

                    ' For kind 71, the rows of the same office in the merged list are scanned to
                    ' find which サービス区分 groups are present.
                    If 71 = intサービス種類 Then
                        '夜間　重度・亜重度という概念が存在するが、これは利用者ベースである

                        Dim is亜重度_存在 As Boolean = False
                        Dim is重度_存在 As Boolean = False
                        Dim wk_市町村独自加算 As Integer = 0
                        Dim wk_２４時間通報対応加算 As String = ""
                        Dim SC_71 As c月間DB_データ = Nothing
                        ' A first character of "0" in サービス区分 sets is重度_存在 and remembers the row.
                        ' "1", "2" or "3" sets is亜重度_存在 and copies that row's additions into
                        ' locals.
                        For Each WK As c月間DB_データ In DB月間_継承元
                            With WK
                                If 71 = ToInt(.対象_サービス種類, False) _
                                    AndAlso .FK_サービス事業所 = iスケジュールデータ_基本.FK_事業所 Then
                                    If "0" = Mid(.対象_71_夜間訪問_サービス区分, 1, 1) Then
                                        is重度_存在 = True
                                        SC_71 = WK

                                    ElseIf "1" = Mid(.対象_71_夜間訪問_サービス区分, 1, 1) _
                                          OrElse "2" = Mid(.対象_71_夜間訪問_サービス区分, 1, 1) _
                                          OrElse "3" = Mid(.対象_71_夜間訪問_サービス区分, 1, 1) Then
                                        is亜重度_存在 = True
                                        wk_市町村独自加算 = .対象_71_夜間訪問_市町村独自加算
                                        wk2_対象_XX_サービス提供体制強化 = .対象_XX_サービス提供体制強化加算
                                        wk_２４時間通報対応加算 = .対象_71_夜間訪問_２４時間通報対応加算
                                        ' The municipal addition is taken off the 亜重度 row here. It
                                        ' is moved onto the "0" row below when one exists.
                                        .対象_71_夜間訪問_市町村独自加算 = 0
                                        wk2_対象_XX_介護職員処遇改善加算 = .対象_XX_介護職員処遇改善加算

                                    End If

                                Else

                                End If

                            End With

                        Next


                        ' The last "0" row receives the municipal addition of the last 亜重度 row
                        ' seen. If no 亜重度 row exists, that value is 0.
                        If SC_71 IsNot Nothing Then
                            SC_71.対象_71_夜間訪問_市町村独自加算 = wk_市町村独自加算

                        End If

                        ' With only 亜重度 rows present, a base kind-71 schedule is created and
                        ' passed through the period update.
                        If is亜重度_存在 AndAlso Not is重度_存在 Then
                            Dim Is日割_年末 As Boolean = False
                            Dim date日割_年末 As Date = m請求計算情報.請求年月_月初

                            Dim day_初際 As Integer = 0
                            Dim day_最後 As Integer = 0
                            ' The array has indices 0 to 31, one slot per possible day number. It
                            ' is passed to the constructor empty.
                            Dim day_配列(31) As String
                            ' When the insurance changes mid-month, the 日割 range covers only part
                            ' of the month. Example: change day 15 in a 30-day month: 居宅 to 予防
                            ' gives days 1 to 14, and 予防 to 居宅 gives days 15 to 30, with the start
                            ' date moved to the 15th.
                            If True = m請求計算情報.保険証情報.Is月途中_居宅_予防 _
                               OrElse True = m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
                                Is日割_年末 = True
                                If True = m請求計算情報.保険証情報.Is月途中_居宅_予防 Then
                                    day_初際 = d日付関係.日付D_Int(m請求計算情報.請求年月_月初)
                                    day_最後 = m請求計算情報.保険証情報.月途中_変更日 - 1
                                Else
                                    day_初際 = m請求計算情報.保険証情報.月途中_変更日
                                    day_最後 = d日付関係.日付D_Int(m請求計算情報.請求年月_月末)
                                    date日割_年末 = d日付関係.西暦YMD_Date日指定(date日割_年末, day_初際)

                                End If

                            End If


                            Dim サービス事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iスケジュールデータ_基本.FK_事業所)
                            ' The new schedule runs from the chosen start date to 23:59:59 of that
                            ' day. It carries the additions gathered above, and because the
                            ' parameter is ByRef, it also replaces the caller's schedule.
                            iスケジュールデータ_基本 = New c月間スケジュール71_夜間訪問介護(71, False, Guid.NewGuid.ToString, サービス事業所情報, m請求計算情報.公費リスト, date日割_年末, CDate(d日付関係.西暦YMD(date日割_年末) & " 23:59:59"), "1.(Ⅰ)", "0.基本", wk_２４時間通報対応加算, wk_市町村独自加算, Is日割_年末, day_初際, day_最後, day_配列, wk2_対象_XX_サービス提供体制強化, wk2_対象_XX_介護職員処遇改善加算, False)
                            サービス種類吹き出し_期間ありスケジュールの更新(iスケジュールデータ_基本)

                        End If

                    End If


                End If
            End If


            ' The 減算 and 初期加算 rows are moved from the popup's office to the office of the schedule
            ' now held in the parameter.
            s_change減算行や初期加算行のFK_事業所(m吹き出し表示用データ.FK_サービス事業所, iスケジュールデータ_基本.FK_事業所, iスケジュールデータ_基本.日割_サービス開始日付, iスケジュールデータ_基本.日割_サービス終了日付)
            ' Any delete or OK marks the screen as changed and puts the state buttons into the
            ' provisional state.
            IsUpdate = True
            Me.set状態ボタンを暫定にする()

            ' Flags plan or actual for recalculation. calc請求計算 then runs immediately.
            If Isプラン Then
                mIsNeed請求計算_プラン = True
            Else
                mIsNeed請求計算_実績 = True
            End If
            s_set日割開始_線()
            calc請求計算(True)

            ' After the calculation, the view matching mView表示形式 is redrawn, and the monthly
            ' schedule list is redrawn from the plan or actual list.
            If Isプラン Then
                '月間表示、提供票表示に関わらず、月間表示処理は実施してDBから読み直した、月間スケジュール　をdispする必要がある。
                If mView表示形式 = en.View表示形式.月間 Then
                    Me.dispView月間(c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間プラン_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト))
                ElseIf mView表示形式 = en.View表示形式.提供票 Then
                    Me.dispView提供票(m請求計算情報.予定_提供票リスト)
                ElseIf mView表示形式 = en.View表示形式.週間 Then
                    Me.dispView週間(c表示用スケジュール_共通.Create週間スケジュールリスト(m請求計算情報.DB週間プラン_リスト))
                End If
                dispList月間スケジュール(m請求計算情報.DB月間プラン_リスト)

            Else


                ' In actual mode, a period schedule also redraws the short-stay and equipment
                ' view. No weekly redraw is done in this branch.
                If mView表示形式 = en.View表示形式.月間 Then
                    Dim wkList月間 As List(Of c表示用スケジュール_共通) = c表示用スケジュール_共通.Create月間スケジュールリスト(m請求計算情報.DB月間実績_リスト, m請求計算情報.DBサービス開始終了_記録ListOfリスト)
                    Me.dispView月間(wkList月間)

                    If Run.サービス種類吹き出し_スケジュールデータ.Is期間あり_スケジュール Then
                        Me.dispView月間_短期系と福祉用具(wkList月間)
                    End If

                ElseIf mView表示形式 = en.View表示形式.提供票 Then
                    Me.dispView提供票(m請求計算情報.実績_提供票リスト)
                End If
                dispList月間スケジュール(m請求計算情報.DB月間実績_リスト)

            End If

            ' The message is shown only when at least one row was removed.
            If IsOK_delete Then
                MsgBox("スケジュールを削除しました")
            End If
        End If

    End Sub

End Class
