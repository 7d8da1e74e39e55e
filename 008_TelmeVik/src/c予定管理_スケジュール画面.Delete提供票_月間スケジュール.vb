' Handles delete, click and change events from the client form's monthly schedule views. It works
' on the plan or actual lists held in m請求計算情報 and, when the medical-insurance debug flag is set,
' on the parallel lists in m請求計算情報_医療. Each delete handler first collects the rows to remove and
' removes them only after the scan. It then rebuilds the month-unit info, drops derived reduction
' rows, sets the billing flag, runs calc請求計算 and redraws. In actual mode, one day-service row that
' may not be deleted aborts the whole delete before any list changes, and a change to such a row
' is refused when a 〆 record exists.
Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    ''' <summary>
    ''' Turns a per-day count array into a 32-slot flag array where slot d is True when day d has a
    ''' count above zero; slot 0 stays False so days index directly. Returns Nothing for a Nothing
    ''' input, and dayList must reach index 31. Example: dayList(3)=2 and dayList(4)=0 give
    ''' dateList(3)=True and dateList(4)=False.
    ''' </summary>
    Private Function make提供票_日付リスト(ByRef dayList As Integer()) As Boolean()

        If dayList Is Nothing Then Return Nothing

        Dim dateList(31) As Boolean
        For i As Integer = 1 To 31
            dateList(i) = (dayList(i) > 0)
        Next
        Return dateList

    End Function
    ''' <summary>
    ''' Deletes the clicked 提供票 row together with every monthly row that belongs to it, then
    ''' recalculates and redraws; the actual lists are used when Is実績 is set, otherwise the plan
    ''' lists.
    ''' </summary>
    Private Sub クライアントForm_Delete提供票スケジュール(sender As Object, clickObj As c請求_基本)

        Dim スケジュールリスト = m請求計算情報.DB月間プラン_リスト

        If Me.Is実績 Then
            スケジュールリスト = m請求計算情報.DB月間実績_リスト
        End If

        Dim intYYYYMM As Integer = CInt(fc.d日付関係.西暦YM_Int(clickObj.サービス開始_日時) / 100)
        Dim intDD As Integer = fc.d日付関係.西暦YM_Int(clickObj.サービス開始_日時) Mod 100

        Dim 更新前_提供票行 As c請求_基本 = c請求_基本.Clone完全(clickObj)
        Dim st開始時刻文字 As String = fc.d日付関係.時間HM(更新前_提供票行.サービス開始_日時, False)
        Dim st終了時刻文字 As String = fc.d日付関係.時間HM(更新前_提供票行.サービス終了_日時, False)

        '  削除する月間データを検索する
        Dim 削除元_月間DB_データ As c月間DB_データ =
            スケジュールリスト.Find(Function(x) clickObj.更新キー = x.更新キー)
        ' No monthly row carries the clicked key: 7X add/subtract rows are ignored silently, and
        ' for service type 76 the user is pointed to the reduction row instead; nothing is deleted
        ' in either case.
        If 削除元_月間DB_データ Is Nothing Then

            If clickObj.Is地域密着型_7X_初期加算行 OrElse clickObj.Is地域密着型_7X_減算独立行 Then
                '' 加算減算行
            Else
                If (76 = clickObj.intサービス種類) Then
                    MsgBox("この行ではなく「定期巡回通所利用減算XX」行を削除してください。")
                Else

                End If
            End If
            Return
        End If
        Dim del_月間_List As New List(Of c月間DB_データ)

        ' Rows are only collected here; removing from スケジュールリスト while enumerating it would break
        ' the loop, so removal waits until after the medical cleanup.
        For Each st月間_data As c月間DB_データ In スケジュールリスト

            ' 福祉用具 rows match on the update key alone; all other rows match by the full 提供票
            ' comparison against the found row.
            If clickObj.Is福祉用具 Then
                If clickObj.更新キー = st月間_data.更新キー Then
                    del_月間_List.Add(st月間_data)
                End If
            Else

                If 削除元_月間DB_データ.Equals_提供票行削除専用_完全一致(st月間_data, True) Then
                    '  完全一致

                    If fc.ToInt(st月間_data.対象_サービス種類, False) = 73 OrElse
                        fc.ToInt(st月間_data.対象_サービス種類, False) = 75 OrElse
                        fc.ToInt(st月間_data.対象_サービス種類, False) = 77 Then
                        ' For service types 73, 75 and 77 a full match is not enough: the service
                        ' code and the 7X service kind must also agree, and Continue For skips the
                        ' day-service check below.
                        If st月間_data.対象_サービスコード = 削除元_月間DB_データ.対象_サービスコード Then
                            If (fc.ToInt(st月間_data.対象_7X_小規模多機能_サービス種別, False) =
                                fc.ToInt(削除元_月間DB_データ.対象_7X_小規模多機能_サービス種別, False)) Then
                                del_月間_List.Add(st月間_data)
                            End If
                        End If

                        Continue For
                    End If

                    If Me.Is実績 Then
                        If st月間_data.Is通所系スケジュール Then
                            If Not is通所系サービス削除可(st月間_data.サービス開始日時, True, "") Then
                                ' Nothing has been removed yet, so Exit Sub leaves every list
                                ' untouched; one undeletable day-service row cancels the whole
                                ' delete.
                                Exit Sub
                            End If
                        End If
                    End If
                    del_月間_List.Add(st月間_data)
                End If

            End If

        Next

        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

            Dim t医療_月間データ = m請求計算情報_医療.DB月間予定_リスト

            If Me.Is実績 Then
                t医療_月間データ = m請求計算情報_医療.DB月間実績_リスト
            End If

            ' Removes each deleted row's linked medical row from the medical list of the same
            ' mode; only the first Equals match is removed, and Exit For right after Remove stops
            ' the enumeration of a list that has just changed.
            For Each get_del_d_data As c月間DB_データ In del_月間_List

                If get_del_d_data._医療_月間DB_データ Is Nothing Then
                Else

                    For Each t医療_d_data As c医療_月間DB_データ In t医療_月間データ
                        If (t医療_d_data.Equals(get_del_d_data._医療_月間DB_データ)) Then
                            t医療_月間データ.Remove(t医療_d_data)
                            Exit For

                        End If
                    Next
                End If


            Next
        End If

        For Each get_del_d_data As c月間DB_データ In del_月間_List
            スケジュールリスト.Remove(get_del_d_data)
        Next



        ' The follow-up work runs only when at least one row was removed; otherwise the handler
        ' ends without a message.
        If del_月間_List.Count > 0 Then

            Dim get_単月_data As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
            Dim tMonthList = m請求計算情報.DB月間プラン_リスト
            If Me.Is実績 Then
                get_単月_data = m請求計算情報.DB月単位情報_実績
                tMonthList = m請求計算情報.DB月間実績_リスト
            End If

            ' tMonthList is the list that was just shrunk, so the type 77 proration is worked out
            ' from the remaining rows plus the clicked row.
            get_単月_data.s_Setスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(tMonthList, clickObj)

            get_単月_data.Set月単位情報_再設定(tMonthList)


            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

                Dim t医療_月間データ As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
                Dim t単月_data As c医療_請求_月単位情報 = m請求計算情報_医療.DB月単位情報_予定

                If Me.Is実績 Then
                    t医療_月間データ = m請求計算情報_医療.DB月間実績_リスト
                    t単月_data = m請求計算情報_医療.DB月単位情報_実績
                End If

                ' The medical list is sorted before its month-unit info is rebuilt, with 実績 or プラン
                ' passed to match the current mode.
                t医療_月間データ.Sort(New cソート_医療_月間_値比較())
                If (Me.Is実績) Then
                    t単月_data.Set月単位情報_再設定(t医療_月間データ, en.プランまたは実績.実績, Nothing, Nothing, Nothing)
                Else
                    t単月_data.Set月単位情報_再設定(t医療_月間データ, en.プランまたは実績.プラン, Nothing, Nothing, Nothing)
                End If

                '二重チェック
                f_Check加算重複_訪問看護(get_単月_data, t単月_data)

            End If

            ' Derived reduction rows are deleted after the month info is rebuilt. The flag for the
            ' current side is then set so calc請求計算 recomputes it before the view is redrawn.
            s_delete定期巡回_通所利用減算行()

            s_delete複合型サービス_医療特別指示書減算行()
            s_delete訪問看護の定期巡回_特別指示減算行()

            Me.IsUpdate = True
            If (Me.Isプラン) Then
                mIsNeed請求計算_プラン = True
            Else
                mIsNeed請求計算_実績 = True
            End If
            calc請求計算(True)

            mIsNeedRefreshView = True

            dispViewMain()

            MsgBox("削除しました")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the rows selected on screen. Week view always uses the plan lists; month view
    ''' chooses plan or actual by Is実績. view上の削除件数 counts the selected rows that were found, not the
    ''' monthly rows removed along with them.
    ''' </summary>
    Private Sub クライアントForm_Delete月間スケジュール(sender As Object, delList As List(Of c表示用スケジュール_共通))

        Dim view上の削除件数 As Integer = 0
        Select Case mView表示形式

            Case en.View表示形式.週間

                Dim delCalcList As New List(Of c週間DB_データ)

                Dim tWeekList = m請求計算情報.DB週間プラン_リスト

                ' Collects each weekly plan row whose update key appears in delList; Exit For
                ' stops at the first match so a row is added only once.
                For Each t週間_data As c週間DB_データ In tWeekList
                    For Each del表示 As c表示用スケジュール_共通 In delList
                        If del表示.更新キー = t週間_data.更新キー Then
                            delCalcList.Add(t週間_data)
                            Exit For
                        End If
                    Next
                Next

                For Each del週間_List As c週間DB_データ In delCalcList

                    m請求計算情報.DB週間プラン_リスト.Remove(del週間_List)

                    If del週間_List._医療_週間DB_データ Is Nothing Then
                    Else
                        m請求計算情報_医療.DB週間予定_リスト.Remove(del週間_List._医療_週間DB_データ)
                    End If


                    ' Removing from DB月間プラン_リスト inside For Each requires leaving the loop, so the
                    ' Do loop restarts the scan after each removal. It stops when a full pass
                    ' finds no monthly row that matches this weekly row by Equals_スケジュール一致.
                    Dim del_flg As Boolean = False
                    Do
                        del_flg = False
                        For Each del月間 As c月間DB_データ In m請求計算情報.DB月間プラン_リスト
                            If (del月間.Equals_スケジュール一致(del週間_List)) Then
                                del_flg = True

                                m請求計算情報.DB月間プラン_リスト.Remove(del月間)

                                If del月間._医療_月間DB_データ Is Nothing Then
                                Else
                                    m請求計算情報_医療.DB月間予定_リスト.Remove(del月間._医療_月間DB_データ)

                                End If


                                Exit For
                            End If
                        Next
                    Loop While del_flg

                Next

                view上の削除件数 = delCalcList.Count

            Case en.View表示形式.月間

                Dim del_月間_List As New List(Of c月間DB_データ)

                Dim tMonthList As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                If Me.Is実績 Then
                    tMonthList = m請求計算情報.DB月間実績_リスト
                End If

                ' Each row whose key is in delList is collected; in actual mode an undeletable
                ' day-service row exits before any list is changed.
                For Each t月間_data As c月間DB_データ In tMonthList
                    For Each del表示 As c表示用スケジュール_共通 In delList
                        If del表示.更新キー = t月間_data.更新キー Then
                            If Me.Is実績 Then
                                If t月間_data.Is通所系スケジュール Then
                                    If Not is通所系サービス削除可(t月間_data.サービス開始日時, True, "") Then
                                        Exit Sub
                                    End If
                                End If
                            End If
                            del_月間_List.Add(t月間_data)
                            Exit For
                        End If
                    Next
                Next


                ' A copy without the rows to delete lets the type 77 proration for each deleted
                ' row be computed as if the deletion were done, while tMonthList stays intact.
                ' Example: 5 rows with 2 selected give a 3-row copy, passed once with each of the
                ' 2 deleted rows.
                Dim tPlanList_set As List(Of c月間DB_データ) = New List(Of c月間DB_データ)
                For Each t As c月間DB_データ In tMonthList
                    tPlanList_set.Add(t)
                Next
                For Each del月間_List As c月間DB_データ In del_月間_List
                    tPlanList_set.Remove(del月間_List)
                Next


                Dim getTanP As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
                If Me.Is実績 Then
                    getTanP = m請求計算情報.DB月単位情報_実績
                End If

                For Each del月間_List As c月間DB_データ In del_月間_List
                    getTanP.s_Setスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(tPlanList_set, del月間_List)
                Next


                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

                    Dim t医療_月間データ = m請求計算情報_医療.DB月間予定_リスト
                    If Me.Is実績 Then
                        t医療_月間データ = m請求計算情報_医療.DB月間実績_リスト
                    End If

                    For Each get_del_d_data As c月間DB_データ In del_月間_List
                        If get_del_d_data._医療_月間DB_データ Is Nothing Then
                        Else
                            For Each t医療_月間_data As c医療_月間DB_データ In t医療_月間データ
                                If (t医療_月間_data.Equals(get_del_d_data._医療_月間DB_データ)) Then
                                    t医療_月間データ.Remove(t医療_月間_data)
                                    Exit For
                                End If
                            Next

                        End If
                    Next
                End If


                For Each del月間_List As c月間DB_データ In del_月間_List
                    If del月間_List._医療_月間DB_データ Is Nothing Then
                    Else
                    End If
                    ' Only now are the collected rows removed from the live list, after their
                    ' medical rows have been unlinked.
                    tMonthList.Remove(del月間_List)
                Next

                view上の削除件数 = del_月間_List.Count

        End Select

        ' Unlike the 提供票 delete, reduction rows are removed before the month info is rebuilt, and
        ' 日割 info for service type 76 is refreshed afterwards. The closing message shows the
        ' count, so 3 rows give "3 件、削除しました".
        If view上の削除件数 > 0 Then

            s_delete定期巡回_通所利用減算行()

            s_delete複合型サービス_医療特別指示書減算行()
            s_delete訪問看護の定期巡回_特別指示減算行()

            Dim tMonthList As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
            Dim getTanP As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
            If Me.Is実績 Then
                tMonthList = m請求計算情報.DB月間実績_リスト
                getTanP = m請求計算情報.DB月単位情報_実績
            End If

            getTanP.Set月単位情報_再設定(tMonthList)
            getTanP.s_再Set日割情報(76, tMonthList)

            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

                Dim t医療_月間データ = m請求計算情報_医療.DB月間予定_リスト
                Dim t単月_data As c医療_請求_月単位情報 = m請求計算情報_医療.DB月単位情報_予定

                If Me.Is実績 Then
                    t医療_月間データ = m請求計算情報_医療.DB月間実績_リスト
                    t単月_data = m請求計算情報_医療.DB月単位情報_実績
                End If

                t医療_月間データ.Sort(New cソート_医療_月間_値比較())
                If (Me.Is実績) Then
                    t単月_data.Set月単位情報_再設定(t医療_月間データ, en.プランまたは実績.実績, Nothing, Nothing, Nothing)
                Else
                    t単月_data.Set月単位情報_再設定(t医療_月間データ, en.プランまたは実績.プラン, Nothing, Nothing, Nothing)
                End If

                '二重チェック
                f_Check加算重複_訪問看護(getTanP, t単月_data)

            End If

            Me.IsUpdate = True
            If (Me.Isプラン) Then
                mIsNeed請求計算_プラン = True
            Else
                mIsNeed請求計算_実績 = True
            End If
            calc請求計算(True)
            mIsNeedRefreshView = True

            dispViewMain()

            MsgBox(view上の削除件数 & " 件、削除しました")

        End If

    End Sub

    ''' <summary>
    ''' In calendar view, every shown entry is reset to 通常 and only the one with the clicked key
    ''' becomes 選択中. If the clicked entry has a non-empty カレンダー用_Org_更新キー and a nonzero service
    ''' type, the calendar selects that type and office. A Nothing click leaves every entry 通常.
    ''' </summary>
    Private Sub クライアントForm_Click月間スケジュール(sender As Object, clickObj As c表示用スケジュール_共通)

        With クライアントForm

            If mView表示形式 = en.View表示形式.カレンダー Then

                Dim 対象_サービス種類 As Integer = 0
                Dim FK_サービス事業所 As String = ""
                For Each t表示 As c表示用スケジュール_共通 In .My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト
                    t表示.Isボタン_状態 = en.ボタン_状態.通常
                    If clickObj Is Nothing Then
                    Else
                        If clickObj.更新キー = t表示.更新キー Then

                            t表示.Isボタン_状態 = en.ボタン_状態.選択中

                        End If
                        If ("" <> clickObj.カレンダー用_Org_更新キー) Then
                            対象_サービス種類 = fc.ToInt(clickObj.対象_サービス種類, False)
                            FK_サービス事業所 = clickObj.FK_サービス事業所
                        End If
                    End If
                Next
                If (対象_サービス種類 <> 0) Then
                    .Myビュー_月間_カレンダー1.SelectSchedule(対象_サービス種類, FK_サービス事業所)
                End If

            End If

            ' Both list selections are cleared on every click, whatever the view form.
            .lst事業所別_単位数.ListIndex = -1
            .lst種類別_月間スケジュール.ListIndex = -1

            If mView表示形式 = en.View表示形式.月間 Then
                .My月間_スケジュールビュー1.Refresh()
                .My月間_短期系_福祉用具ビュー1.Refresh()
            End If


            If fc.Is小規模多機能版_認証済み Then

                ' When the 小規模多機能 edition is authenticated, its service kind is reset to 未定義 on
                ' each click.
                m小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義

            End If


            .lst種類別_月間スケジュール.Refresh()

        End With


    End Sub
    ''' <summary>
    ''' In actual mode, a day-service row for the office listed for its service type in
    ''' 認証適用後のサービス種類別自社FK_事業所List can't be moved or re-timed once a 〆 record exists at its previous
    ''' start time. Any other change goes on to the double-click handler.
    ''' </summary>
    Private Sub クライアントForm_Changed月間スケジュール(sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)


        Dim chg_対象_サービス種類 As Integer = 変更スケジュール.intサービス種類

        If (Me.Is実績) AndAlso 変更スケジュール.Is通所系スケジュール Then
            If (変更スケジュール.FK_サービス事業所 =
                mCashManager.認証適用後のサービス種類別自社FK_事業所List(chg_対象_サービス種類)) Then

                If m請求計算情報.f_Findサービス〆記録(変更スケジュール.更新直前_開始時間) IsNot Nothing Then
                    ' The wording depends on whether the date changed: moving 10:00 to 11:00 on
                    ' the same day reads 時間変更, while moving from the 5th to the 6th reads 移動.
                    Dim st_移動or変更 As String = "移動"
                    If (fc.d日付関係.日付D_Int(変更スケジュール.サービス開始日時) =
                        fc.d日付関係.日付D_Int(変更スケジュール.更新直前_開始時間)) Then
                        st_移動or変更 = "時間変更"
                    End If

                    MsgBox("「〆(終了)」記録があるので、" & st_移動or変更 & "できません。(" & fc.d日付関係.和暦MD(変更スケジュール.更新直前_開始時間, False) & ")")

                    ' The balloon is closed as cancelled, with the order to restore the previous
                    ' time. A placeholder c請求_基本 carrying only the service type is passed, and
                    ' m吹き出し表示用データ holds the changed row only while サービス種類吹き出し_Closed runs.
                    Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                    m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.変更前の時間に戻す

                    Dim sv As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", 変更スケジュール.対象_サービス種類)
                    m吹き出し表示用データ = 変更スケジュール
                    サービス種類吹き出し_Closed(sv)
                    m吹き出し表示用データ = Nothing

                    Return

                End If
            End If
        End If

        クライアントForm_DoubleClick月間スケジュール(Nothing, 変更スケジュール)

    End Sub

End Class
