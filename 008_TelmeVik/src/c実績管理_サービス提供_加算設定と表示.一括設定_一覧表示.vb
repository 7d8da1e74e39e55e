' Loads one month of service-result records, lets the user set or clear one add-on or reduction
' option on every listed record at once, and draws the rows for four page modes held in mPageNo.
' createRiyosyaList queries the records, builds a row object per record and, for pages 2 and 3,
' folds them into per-day or per-user summaries before handing them to Make初期データリスト. The click
' handler changes the loaded rows, sets IsUpdate, and redraws through refresh一覧, which does
' nothing while mIsIgnoreRenew is True. The overridden hooks decide which rows are kept, fill
' insurance data for a row, and lay out its text at fixed pixel columns.
Imports TelmeVik.FcCommonFunc
Imports FcReports
Imports TelmeVik.cListLib
Imports FcTmgProvider

Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス





    ''' <summary>
    ''' Finds the clicked button by matching sender against m一括設定ボタンList, so index i also selects
    ''' the combo in mCmb加減算List and the key in m選択済み_加減算List; these lists must stay parallel and
    ''' equally long.
    ''' </summary>
    Private Sub クライアントForm_btn一括設定Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim iCol As Integer

        ' The first match handles the click and leaves through Exit Sub, so a sender found in no
        ' slot does nothing.
        For i = 0 To m一括設定ボタンList.Length - 1
            If m一括設定ボタンList(i).Equals(sender) Then

                ' Index 0 of each combo counts as no choice, so both an empty selection and the
                ' first entry stop with a prompt showing the 1-based option number (i = 0 shows
                ' 1).
                If mCmb加減算List(i).SelectedItem Is Nothing OrElse _
                   0 = mCmb加減算List(i).SelectedIndex Then
                    MsgBox("「加減算オプション" & (i + 1) & "」を選択してください")
                    Exit Sub
                End If

                ' mode only shapes the message text; whether to set or clear is read again from
                ' radio一括設定 inside the loop.
                Dim mode As String = "設定"
                If クライアントForm.radio一括解除.Checked Then
                    mode = "解除"
                End If

                ' These option kinds are refused for bulk work; the test uses m選択済み_加減算List(i),
                ' while the message quotes the combo's first display text.
                If "対象_11_事業所加算" = m選択済み_加減算List(i) OrElse
                    "対象_13_資格者区分" = m選択済み_加減算List(i) OrElse
                    "対象_13_二人訪問" = m選択済み_加減算List(i) OrElse
                    "対象_13_夜朝_深夜加算" = m選択済み_加減算List(i) OrElse
                    "対象_14_短期集中" = m選択済み_加減算List(i) OrElse
                    "対象_15_機能訓練" = m選択済み_加減算List(i) OrElse
                    "対象_16_短期集中リハ" = m選択済み_加減算List(i) OrElse
                    "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = m選択済み_加減算List(i) OrElse
                    "対象_XX_サービス提供体制強化加算ⅠⅡ" = m選択済み_加減算List(i) OrElse _
                "対象_XX_減算指定" = m選択済み_加減算List(i) Then

                    MsgBox("「" & DirectCast(mCmb加減算List(i).SelectedItem,  _
                           cComboData).表示テキスト情報(0).表示テキスト & "」は、【一括" & mode & "】できません。")
                    Exit Sub

                End If

                ' Only an explicit No cancels; any other answer proceeds.
                If MsgBoxResult.No = MsgBox("「" & DirectCast(mCmb加減算List(i).SelectedItem, cComboData).表示テキスト情報(0).表示テキスト & "」の一括" & mode & "を行いますか？", MsgBoxStyle.YesNo) Then
                    Exit Sub
                End If


                ' Every row of m利用者日付別_画面表示用List is changed, not just selected ones, and IsUpdate
                ' marks the screen as holding unsaved changes.
                For iCol = 0 To m利用者日付別_画面表示用List.Length - 1
                    Dim isSet As Boolean = クライアントForm.radio一括設定.Checked
                    ' The combo item's internal key is the add/subtract code; isSet True sets it,
                    ' False clears it.
                    set加減算オプション(m利用者日付別_画面表示用List(iCol), DirectCast(mCmb加減算List(i).SelectedItem, cComboData).内部キー, isSet)
                    IsUpdate = True
                Next

                ' Copies the recomputed service code name into each display row, because changing
                ' an option can change the record's service code.
                For iCol = 0 To 表示データリスト.Count - 1
                    表示データリスト(iCol).表示用_サービス名称 = m利用者日付別_画面表示用List(iCol).実績スケジュール.サービスコード名称
                Next

                ' Must be cleared before the call, since refresh一覧 returns at once while
                ' mIsIgnoreRenew is True.
                mIsIgnoreRenew = False
                refresh一覧()
                Exit Sub
            End If
        Next
    End Sub


    ''' <summary>
    ''' 加減算オプションの設定・解除
    ''' </summary>
    Private Function set加減算オプション(ByRef o一覧利用者データ As c一覧_実績_加減算_日付別, ByVal i加減算コード As String, ByVal isSet As Boolean) As Boolean
        ' The row object applies the change itself; totals are then recomputed, so a bulk run over
        ' N rows recalculates totals N times. The return value echoes isSet rather than reporting
        ' success.
        o一覧利用者データ.Do加減算オプション設定(i加減算コード, isSet)

        show合計_金額と件数()

        Return isSet
    End Function


    ''' <summary>
    ''' Rebuilds all row data for the current page from the database; pass isRefresh False to load
    ''' without redrawing the list.
    ''' </summary>
    Private Sub createRiyosyaList(Optional ByVal isRefresh As Boolean = True)
        ' The wait cursor covers the whole load, and Using restores it even when loading throws.
        Using New cWaitカーソル(Run.メインフレームForm, True)
            Dim i, ii As Integer
            Dim msg_Sql_条件 As String = ""
            Dim msg_SqlWhere_Serviceコード As String
            Dim IsAdd_Serviceコード_不問 As Boolean
            Dim msg_SqlWhere_その他条件 As String

            With クライアントForm
                .My一覧SelectList_日常業務_付帯1._ShowAllButton(False)

                msg_Sql_条件 = ""
                ' Default range runs from the picked date to the last moment of its month; each
                ' page mode below widens it to the whole month.
                Dim min月 As DateTime = .date対象年月日._My日付
                Dim max月 As DateTime = d日付関係.月末_最終時間(min月)

                ' Page 0 uses the month of the picked date, e.g. any day in a month gives its 1st
                ' through the month's final moment.
                If 0 = mPageNo Then
                    ' サービス提供（日付別）
                    min月 = d日付関係.月初(min月)
                    max月 = d日付関係.月末_最終時間(min月)

                ElseIf 1 = mPageNo OrElse _
                        2 = mPageNo Then
                    ' 利用者毎 ON
                    min月 = d日付関係.月初(CDate(DirectCast(.cmb基準年月.SelectedItem, cComboData).内部キー))
                    ' Pages 1 and 2 take the month from the base year-month combo instead of the
                    ' date picker.
                    max月 = d日付関係.月末_最終時間(min月)

                    If 1 = mPageNo Then
                        msg_Sql_条件 = ""
                    End If

                ElseIf 3 = mPageNo Then
                    ' 日付毎 ON
                    min月 = d日付関係.月初(CDate(DirectCast(.cmb基準年月.SelectedItem, cComboData).内部キー))
                    ' Page 3 uses the same base year-month combo as pages 1 and 2.
                    max月 = d日付関係.月末_最終時間(min月)

                End If


                ' Both WHERE fragments start empty; IsAdd_Serviceコード_不問 stays True unless a
                ' service-type button is selected.
                msg_SqlWhere_Serviceコード = ""
                msg_SqlWhere_その他条件 = ""

                IsAdd_Serviceコード_不問 = True

                'サービス種類
                For i = 0 To mサービス種類ボタンList.Length - 1
                    ' Only the first selected button is used because of the Exit For below. Its
                    ' home-care and preventive kinds are each restricted to the own-company office
                    ' FK from mCashManager, and a kind whose office FK is "" adds nothing.
                    If mサービス種類ボタンList(i)._MyIs選択状態 Then
                        Dim msg_Where_Serviceコード As String = ""
                        Dim j居宅のIsサービス事業所 As String
                        Dim j予防のIsサービス事業所 As String

                        ' SQLのINに対応するため、「 Or サービス」属性にするため、２つをまとめる
                        j居宅のIsサービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(m居宅_サービスList(i))
                        If "" <> j居宅のIsサービス事業所 Then
                            msg_Where_Serviceコード = msg_Where_Serviceコード & " (" & mTBL.サービス種類SubString(m居宅_サービスList(i), True) & " And [FK_サービス事業所] = '" & j居宅のIsサービス事業所 & "') "
                        End If

                        ' The preventive kind is joined to the home-care part with Or, so either
                        ' kind at its own office matches.
                        j予防のIsサービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(m予防_サービスList(i))
                        If "" <> j予防のIsサービス事業所 Then
                            msg_Where_Serviceコード = msg_Where_Serviceコード & " Or (" & mTBL.サービス種類SubString(m予防_サービスList(i), True) & " And [FK_サービス事業所] = '" & j予防のIsサービス事業所 & "') "
                        End If


                        ' Wrapped as " And (...)" so it can be appended after the date range in
                        ' the query.
                        If "" <> msg_Where_Serviceコード Then
                            msg_SqlWhere_その他条件 = msg_SqlWhere_その他条件 & " And (" & msg_Where_Serviceコード & ")"
                        End If

                        IsAdd_Serviceコード_不問 = False

                        Exit For
                    End If
                Next

                'サービス種類 = 不問
                If IsAdd_Serviceコード_不問 OrElse _
                   0 = Option居宅予防 Then     ' 0:不問  1:居宅  2:予防
                    ' With no service button selected, or option 0, the whole extra condition is
                    ' replaced by this one, discarding anything built above.
                    msg_SqlWhere_その他条件 = " And ([更新キー] Is Null) "
                End If


                ' Collects service-type codes; with no button selected, every button's codes are
                ' added.
                Dim cSearch As New cSqlString
                'サービス種類
                For i = 0 To mサービス種類ボタンList.Length - 1
                    If IsAdd_Serviceコード_不問 OrElse _
                       mサービス種類ボタンList(i)._MyIs選択状態 Then
                        ' Pages 0 and 1 take both home-care and preventive codes; later pages take
                        ' only the side whose button is selected, and nothing when neither is.
                        ' Preventive code 71 is never added there.
                        If mPageNo <= 1 Then
                            cSearch.Add(CStr(m居宅_サービスList(i)), "'", ",", "")
                            cSearch.Add(CStr(m予防_サービスList(i)), "'", ",", "")
                        Else
                            If .MyBtn居宅._MyIs選択状態 Then
                                cSearch.Add(CStr(m居宅_サービスList(i)), "'", ",", "")
                            ElseIf .MyBtn予防._MyIs選択状態 Then
                                If 71 <> m予防_サービスList(i) Then
                                    cSearch.Add(CStr(m予防_サービスList(i)), "'", ",", "")
                                End If
                            End If
                        End If
                    End If
                Next

                ' When a service type was selected and codes were collected, the earlier condition
                ' is replaced by one built per code: the first two characters of [対象_サービス種類] must
                ' equal the code and the office must be that code's own-company office. Two codes
                ' with offices give " And ((...) Or (...))".
                If Not IsAdd_Serviceコード_不問 AndAlso _
                   0 < cSearch.List.Length Then

                    Dim j日中型の居宅と一致条件 As String = ""

                    For Each jString As String In cSearch.List
                        ' Codes 17 and 67 never add a term.
                        If 17 = fc.ToInt(jString, False) OrElse
                            67 = fc.ToInt(jString, False) Then
                            Continue For
                        End If

                        Dim i事業所FK As String = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(jString, False))

                        ' A code with no own-company office adds no term, so it cannot match.
                        If "" <> i事業所FK Then
                            If "" = j日中型の居宅と一致条件 Then
                                j日中型の居宅と一致条件 = " And ("
                            Else
                                j日中型の居宅と一致条件 = j日中型の居宅と一致条件 & " Or "
                            End If

                            j日中型の居宅と一致条件 = j日中型の居宅と一致条件 &
                                    "(SubString([対象_サービス種類], 1, 2) = '" & jString & "'" &
                                    " And [FK_サービス事業所] = '" & i事業所FK & "')"
                        End If
                    Next

                    If "" <> j日中型の居宅と一致条件 Then
                        j日中型の居宅と一致条件 = j日中型の居宅と一致条件 & ")"
                    Else
                        ' If no code produced a term, the condition falls back to [更新キー] Is Null.
                        j日中型の居宅と一致条件 = " And ([更新キー] Is Null)"
                    End If

                    msg_SqlWhere_その他条件 = j日中型の居宅と一致条件
                End If

                '-----
                msg_SqlWhere_Serviceコード = cSearch.Text(mTBL.サービス種類SubString(0, True), True, True)
                msg_SqlWhere_Serviceコード = msg_SqlWhere_Serviceコード & " And " & mTBL.サービス種類SubString(99, False) & ") "


                Dim cs加算事業所FK As New cSqlString
                ' Gathers own-company office FKs for service types 11 through 99, skipping 43 and
                ' 46, into an IN list on [FK_サービス事業所].
                For ii = 11 To 99
                    If 43 = ii OrElse 46 = ii Then Continue For
                    cs加算事業所FK.Add(mCashManager.認証適用後のサービス種類別自社FK_事業所List(ii), "'", ",", "")
                Next
                Dim ms加算事業所FK_IN As String = cs加算事業所FK.Text("[FK_サービス事業所]", True, False)


                Dim cAdoServiceLoad As cAdo = AdoObj_Seq

                ' Loads the month's summary records once, so each daily record can find its user's
                ' summary in memory instead of querying per row.
                Dim dt実績月単位 As List(Of c請求_月単位情報) = New List(Of c請求_月単位情報)
                For Each iAdo As cAdo In New SelectAll("T_実績管理_月単位情報", _
                                                       "[実績_対象年月] = '" & d日付関係.西暦YM_Int(min月) & "' " & msg_Sql_条件, _
                                                       "", _
                                                       Nothing _
                                                       )
                    Dim i月単位 As New c請求_月単位情報(cAdoServiceLoad.GetString("[FK_利用者]"), d日付関係.西暦YM_Int(min月))
                    i月単位.LoadData_Ado(iAdo, en.プランまたは実績.実績)
                    dt実績月単位.Add(i月単位)
                Next

                ' Pending monthly updates are discarded because the rows are about to be reloaded.
                m更新_月間DBリスト.Clear()

                ' iRow is the last filled index; the array starts with 10001 slots, grows by 10000
                ' when full, and is trimmed afterwards. With no rows the trim leaves an empty
                ' array.
                Dim iRow As Integer = -1
                ReDim m利用者日付別_全利用者List(10000)
                ' Records are read in start-time order within min月 to max月, plus the extra
                ' condition built above.
                For Each iAdo As cAdo In New SelectAll("T_実績管理_居宅_月間", _
                                                       String.Format("[サービス開始日時] Between '{0}' And '{1}' {2} {3}", _
                                                                     min月, max月, msg_SqlWhere_その他条件, msg_Sql_条件), _
                                                       "[サービス開始日時]", _
                                                       Nothing _
                                                       )
                    Dim o一覧利用者データ As New c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_日付別

                    o一覧利用者データ.FK_利用者 = cAdoServiceLoad.GetString("FK_利用者")

                    o一覧利用者データ.cr = mCashManager.Get利用者情報(o一覧利用者データ.FK_利用者)
                    ' Page 1 keeps records of users who are no longer valid; every other page
                    ' drops them.
                    If 1 = mPageNo OrElse             ' 利用者毎
                        o一覧利用者データ.cr.IsYuko Then ' 廃止していないデータ

                        o一覧利用者データ.実績スケジュール = New c月間DB_データ
                        o一覧利用者データ.実績スケジュール.LoadData_Ado(cAdoServiceLoad, en.プランまたは実績.実績)

                        ' 2017.04.28 チェックできないデータのため
                        If (73 = o一覧利用者データ.実績スケジュール.Intサービス種類 OrElse _
                            75 = o一覧利用者データ.実績スケジュール.Intサービス種類) AndAlso
                           4 = fc.ToInt(o一覧利用者データ.実績スケジュール.対象_7X_小規模多機能_サービス種別, False) Then
                            Continue For
                        End If

                        '利用者実績情報（月単位）
                        ' 死亡の場合、サービス終了年月日注入
                        If "4" = Mid(o一覧利用者データ.cr.serviceSyuryoRiyu, 1, 1) Then
                            o一覧利用者データ.死亡日 = o一覧利用者データ.cr.ServiceSyuryoBi
                        End If

                        ' 実績_月単位一覧から検索
                        For Each i実績 As c請求_月単位情報 In dt実績月単位
                            If i実績.FK_利用者 = o一覧利用者データ.FK_利用者 Then
                                o一覧利用者データ.実績メイン = i実績

                                o一覧利用者データ.実績スケジュール.Setサービスコード再計算(i実績, o一覧利用者データ.cr)

                                Exit For
                            End If

                        Next

                        ' Records whose user has an empty PK_Key never reach the list.
                        If "" <> o一覧利用者データ.cr.PK_Key Then

                            '被保険者証データ
                            Dim iho As cCashHokensyo = o一覧利用者データ.cr.GetHokensyoInf(d日付関係.月末(o一覧利用者データ.実績スケジュール.サービス開始日時), False, "")
                            o一覧利用者データ.保険証情報 = iho


                            ' [子レコード埋める]
                            If UBound(m利用者日付別_全利用者List) <= iRow + 1 Then
                                ReDim Preserve m利用者日付別_全利用者List(iRow + 10000)
                            End If
                            iRow = iRow + 1

                            m利用者日付別_全利用者List(iRow) = o一覧利用者データ
                        End If
                    End If
                Next

                ReDim Preserve m利用者日付別_全利用者List(iRow)

                ' Order comes entirely from cCashComparer in ascending mode.
                Array.Sort(m利用者日付別_全利用者List, (New cCashComparer(Of c一覧表示_データクラス)(en.ソート順.昇順)))

                ' One slot per day of the month, indexed 1 to 31; slot 0 is never filled because
                ' day numbers start at 1.
                Dim listSum会計月用(31) As c一覧_実績_加減算_月別表示_日付毎用

                ' 【月】
                ReDim m月別表示_日付毎用List(-1)
                ReDim m月別表示_利用者毎_全利用者分List(-1)
                ReDim m月別表示_利用者毎_表示用List(-1)
                m選択中利用者_行番号 = -1


                If 0 = mPageNo OrElse
                    1 = mPageNo Then
                    'サービス提供（日付毎）"
                    '利用者毎
                    Make初期データリスト(m利用者日付別_全利用者List)

                ElseIf 2 = mPageNo Then
                    '月別表示（日付毎）
                    For Each o日付別 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List
                        Dim i会計月List_加減 As String()

                        ' Day of month of the service start, used as the bucket index.
                        Dim iDateDUm As Integer = d日付関係.日付D_Int(o日付別.実績スケジュール.サービス開始日時)

                        ' Each entry is cut at its first comma; "---" means an empty option slot.
                        ' Every other entry adds the user and the code to that day's bucket,
                        ' created on first use with the date part of the start time.
                        i会計月List_加減 = o日付別.Make加減算List

                        Dim is加減あり As Boolean = False
                        For Each ia会計月 As String In i会計月List_加減
                            ia会計月 = s文字関係.Mid_指定文字直前まで(ia会計月, ",")
                            If "---" <> ia会計月 Then

                                If listSum会計月用(iDateDUm) Is Nothing Then
                                    listSum会計月用(iDateDUm) = New c一覧_実績_加減算_月別表示_日付毎用

                                    listSum会計月用(iDateDUm).サービス年月日 = CDate(d日付関係.西暦YMD(o日付別.実績スケジュール.サービス開始日時))
                                End If

                                is加減あり = True

                                listSum会計月用(iDateDUm).Add利用者(o日付別.FK_利用者)
                                listSum会計月用(iDateDUm).Add加減算(ia会計月)
                            End If
                        Next

                        ' A record with no options still counts its user, with an empty code, so
                        ' days without options still appear.
                        If False = is加減あり Then
                            If listSum会計月用(iDateDUm) Is Nothing Then
                                listSum会計月用(iDateDUm) = New c一覧_実績_加減算_月別表示_日付毎用

                                listSum会計月用(iDateDUm).サービス年月日 = CDate(d日付関係.西暦YMD(o日付別.実績スケジュール.サービス開始日時))
                            End If
                            listSum会計月用(iDateDUm).Add利用者(o日付別.FK_利用者)
                            listSum会計月用(iDateDUm).Add加減算("")
                        End If

                    Next

                    ' Compacts the filled day buckets into m月別表示_日付毎用List in day order, growing
                    ' the array one item at a time.
                    Dim iIndex As Integer = -1
                    For Each o_日付毎 As c一覧_実績_加減算_月別表示_日付毎用 In listSum会計月用
                        If o_日付毎 IsNot Nothing Then
                            iIndex = iIndex + 1

                            ReDim Preserve m月別表示_日付毎用List(iIndex)
                            m月別表示_日付毎用List(iIndex) = o_日付毎
                        End If
                    Next

                    '---
                    Make初期データリスト(m月別表示_日付毎用List)

                ElseIf 3 = mPageNo Then
                    ' Add利用者 merges each record into dt_利用者毎用, passing start time, user FK, option
                    ' list and update key.
                    Dim dt_利用者毎用 As New List(Of c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_利用者毎用)
                    For Each o利用者日付 As c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List

                        c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_利用者毎用.Add利用者(
                            dt_利用者毎用,
                            o利用者日付.実績スケジュール.サービス開始日時,
                            o利用者日付.FK_利用者,
                            o利用者日付.Make加減算List,
                            o利用者日付.実績スケジュール.更新キー)
                    Next

                    ' An empty list gives an upper bound of -1, an empty array.
                    ReDim m月別表示_利用者毎_全利用者分List(dt_利用者毎用.Count - 1)
                    For i = 0 To dt_利用者毎用.Count - 1
                        m月別表示_利用者毎_全利用者分List(i) = dt_利用者毎用(i)
                    Next

                    Make初期データリスト(m月別表示_利用者毎_全利用者分List)
                End If

                cAdoServiceLoad = Nothing


                ' Redraw happens only when requested; afterwards the dirty flag and schedule
                ' update method are reset because the rows now match the database.
                If isRefresh Then
                    refresh一覧()
                End If


                IsUpdate = False
                mスケジュールの更新方法 = enスケジュール更新方法.なし

            End With
        End Using
    End Sub


    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)

        ' Rows without user cache data are left untouched.
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub

        '-----
        '被保険者証
        Dim iho As cCashHokensyo = id.利用者キャッシュデータ.GetHokensyoInf( _
            クライアントForm.date対象年月日._My日付, False, "")

        ' Fields are filled only when the card at the picked date has an insured number; otherwise
        ' the row keeps its earlier values.
        If "" <> iho.HihoNo Then
            id.被保険者証データ = iho
            id.要介護度 = iho.Yokaigodo
            id.Dis要介護度 = iho.Yokaigodo
            id.Chk予防 = iho.IsYobo
        End If
    End Sub

    Private Sub refresh一覧()
        If mIsIgnoreRenew Then Exit Sub

        Call MyBase.Reload画面上のリスト(True)
    End Sub

    Public Overrides Function Is利用者_一覧リスト_登録可能(cr As cCashRiyosya) As Boolean
        '-----
        'OK：表示可能なデータ
        'NG：表示不可能なデータ

        Dim IsOK As Boolean = True
        ' Users with no insured number at the picked date are excluded from the list.
        Dim iho As cCashHokensyo = cr.GetHokensyoInf( _
            クライアントForm.date対象年月日._My日付, False, "")

        If "" = iho.HihoNo Then
            IsOK = False
        End If

        Return IsOK
    End Function

    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' Rows without user cache data get no display item.
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub

        ' Page 3 rows are keyed by user FK because they summarise per user; other pages key rows
        ' by the record's update key.
        If 3 = mPageNo Then
            cd = New c一覧ComboData(False, "", "", id.内部キー_FK_利用者)
        Else
            cd = New c一覧ComboData(False, "", "", id.内部キー_更新キー)
        End If

        Dim x As Integer
        Dim my色 As Color = Color.Black
        Dim s要介護度色 As Color = Color.Black
        x = 2

        If 0 = mPageNo OrElse
            3 = mPageNo Then
            ' Preventive users' names use the colour configured in the INI settings; names are cut
            ' to 13 half-width characters.
            If id.被保険者証データ.IsYobo Then
                s要介護度色 = PropIni.Get介護予防_文字色()
            End If
            c一覧表示_基本クラス.Create表示項目(cd, _
                 s文字関係.Mid_半角文字数指定(id.Dis利用者名, 13, False), x, s要介護度色, False, False, 9)

            If 3 = mPageNo Then

                ' Page 3 adds the use count at x = 146 and an empty item at the fixed column 231.
                x = x + 144
                c一覧表示_基本クラス.Create表示項目(cd, _
                     s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_利用回数), 3, False) & "回", _
                    x, my色, False, False, 9)

                x = 231
                c一覧表示_基本クラス.Create表示項目(cd, "", x, my色, False, False, 9)
            End If
        End If

        If 1 = mPageNo OrElse
            2 = mPageNo Then
            ' Pages 1 and 2 show the date as era month/day plus the weekday's first character,
            ' Saturday in blue and Sunday in red.
            c一覧表示_基本クラス.Create表示項目(cd, _
                d日付関係.和暦MD(id.表示用_サービス日, False), _
                x, my色, False, False, 9)

            Dim my曜日色 As Color = my色
            Dim s曜日 As String = Mid(d日付関係.曜日_String(id.表示用_サービス日), 1, 1)
            If "土" = s曜日 Then
                my曜日色 = Color.FromArgb(70, 130, 180)
            ElseIf "日" = s曜日 Then
                my曜日色 = Color.FromArgb(255, 96, 96)
            End If

            x = x + 50
            c一覧表示_基本クラス.Create表示項目(cd, _
                "(" & s曜日 & ")", x, my曜日色, False, False, 9)

        End If

        If 2 = mPageNo Then
            ' Page 2 shows the user count, then an empty item at column 232.
            x = x + 95
            c一覧表示_基本クラス.Create表示項目(cd, _
                s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_利用者件数), 3, False) & "名", _
                x, my色, False, False, 9)

            x = 232
            c一覧表示_基本クラス.Create表示項目(cd, "", x, my色, False, False, 9)
        End If


        If 2 = mPageNo OrElse
            3 = mPageNo Then
            'サービス提供（利用者毎+加算・減算 ）

            Dim iSum As Integer = 0

            ' Count columns start at combo 0's Left + 45 and step by combo width + 2, lining up
            ' under the option combos.
            x = mCmb加減算List(0).Left + 45
            Dim msg As String
            Dim i, ii As Integer
            For i = 0 To mCmb加減算List.Length - 1
                msg = "---"
                If mCmb加減算List(i).SelectedItem IsNot Nothing Then
                    ' A column shows "---" unless its combo has a selection whose key appears in
                    ' the row's codes; matched counts are added to iSum.
                    For ii = 0 To id.付帯_サービス_保険外コード.Length - 1
                        If id.付帯_サービス_保険外コード(ii) = DirectCast(mCmb加減算List(i).SelectedItem, cComboData).内部キー Then
                            msg = s文字関係.To文字列_半角文字数桁固定(CStr(id.付帯_サービス_保険外件数(ii)), 3, False) & "件"
                            iSum = iSum + id.付帯_サービス_保険外件数(ii)
                            Exit For
                        End If
                    Next
                End If

                c一覧表示_基本クラス.Create表示項目(cd, msg, x, my色, False, False, 9)

                x = x + (mCmb加減算List(0).Width + 2)
            Next

            Dim iSum_Color As Color = my色
            ' Highlights the row total when the shown counts don't add up to it, e.g. total 5 with
            ' columns showing 2 and 1 gives 3, so 5 is drawn in the warning colour.
            If iSum <> id.表示用_付帯サービス_行ごとの合計件数 Then
                iSum_Color = Color.FromArgb(192, 0, 64)
            End If

            x = 231
            c一覧表示_基本クラス.Create表示項目(cd, _
                s文字関係.To文字列_半角文字数桁固定(CStr(id.表示用_付帯サービス_行ごとの合計件数), 3, False) & "件", _
                x, iSum_Color, False, False, 9)
        End If


        '-----
        If 0 = mPageNo OrElse
            1 = mPageNo Then
            ' The time column lands 90 pixels further on page 0 and 40 on page 1, after the
            ' 10-pixel pullback.
            If 0 = mPageNo Then
                x = x + 100
            Else
                x = x + 50
            End If
            x = x - 10
            c一覧表示_基本クラス.Create表示項目(cd, _
                id.表示用_サービス開始_終了時間, _
                x, my色, False, False, 9)

            x = x + 82
            ' Service names are cut to 26 half-width characters.
            c一覧表示_基本クラス.Create表示項目(cd, s文字関係.Mid_半角文字数指定(id.表示用_サービス名称, 26, False), _
                x, my色, False, False, 9)

            x = x + 110
            With クライアントForm.My一覧SelectList_日常業務_付帯1
                Dim indexx As Integer = Math.Max(0, .My一覧SelectList1._My行頭Index)

            End With

        End If
    End Sub

    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        ' The base filter runs first; the extra checks below apply only to pages 0 and 1 and only
        ' when the base filter passed.
        Dim rcの条件が一致 As Boolean = MyBase.Is条件_一致(id)

        If rcの条件が一致 AndAlso
           mPageNo <= 1 Then

            '[サービス内容]
            '日付毎
            '   日付
            '   利用者	    ... 同じ日付の全データ

            '利用者毎
            '   利用者
            '   日付	        　... その利用者のデータ

            '-----
            If 0 = mPageNo Then ' サービス提供（日付別）
                ' Page 0 keeps only rows on the picked date, compared by date without time.
                If クライアントForm.date対象年月日._My日付 <> CDate(d日付関係.西暦YMD(id.表示用_サービス日)) Then
                    Return False
                End If

            End If

            If 1 = mPageNo Then ' サービス提供（利用者別）
                ' Page 1 keeps only rows of the user selected in the shared care information.
                If mFirstCare_共通情報.Selected利用者Key <> id.内部キー_FK_利用者 Then
                    Return False
                End If
            End If

            ' Option 1 keeps only home-care kinds, option 2 only the others; option 0 keeps both.
            If 1 = Me.Option居宅予防 Then   ' 0:不問  1:居宅  2:予防
                If False = is居宅(fc.ToInt(id.表示用_サービス種類, False)) Then
                    rcの条件が一致 = False
                End If

            ElseIf 2 = Me.Option居宅予防 Then ' 0:不問  1:居宅  2:予防
                If is居宅(fc.ToInt(id.表示用_サービス種類, False)) Then
                    rcの条件が一致 = False
                End If
            End If


        End If


        Return rcの条件が一致
    End Function
    ''' <summary>
    ''' AndAlso binds tighter than OrElse, so 11 to 23 is one range term; e.g. 15 and 72 return
    ''' True, 61 returns False, and a kind text that parses to 0 counts as not home-care.
    ''' </summary>
    Private Function is居宅(ByVal iSyurui As Integer) As Boolean
        If 11 <= iSyurui AndAlso iSyurui <= 23 OrElse
            31 = iSyurui OrElse
            33 = iSyurui OrElse
            32 = iSyurui OrElse
            38 = iSyurui OrElse
            71 = iSyurui OrElse
            72 = iSyurui OrElse
            73 = iSyurui OrElse
            51 = iSyurui OrElse
            52 = iSyurui Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
