' Clears a user's plan or actual schedule for the selected billing month, and handles clicks on
' the target-month combo box of the schedule screen. Clearing passes several guards: a user is
' selected, no other PC has updated the user, the month is not confirmed or locked, and
' day-service deletion is allowed. It then asks for confirmation in a dialog and deletes rows from
' several plan, actual, medical and residential tables through a locked connection. After a
' successful clear it rebuilds the combo entry and recalculates and redraws the screen. The month
' click handler either restores the previous selection or reloads billing data for the new month,
' detaching the combo handler while it changes the combo.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    ''' <summary>
    ''' Plan or actual mode comes from Isプラン and Is実績. The key values read before the lock (plan
    ''' main key, plan state, actual main key, actual state, update keys) decide which deletes run
    ''' inside the Try block.
    ''' </summary>
    Private Sub クライアントForm_btnプランのクリア_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If "" = mSelected利用者Key Then
            MsgBox("利用者を選択してください。")
            Return
        End If
        Dim target As cAdo, cmb As ComboBox
        Dim iselectedIndex As Integer
        Dim f As dlgプランまたは実績のクリア確認

        Dim is状態_クリア As Boolean, IsBackSearch As Boolean
        Dim sql As cSqlString
        Dim updateKey As String
        Dim sql3 As String
        Dim 月単位Key As c請求_月単位情報
        Dim whereString As String
        Dim prevMonthint As Integer
        Dim plan As String

        Dim stlKey As String
        Dim msg As String

        Dim actualUpdateKey As String
        Dim actualMainKey As String
        Dim isSuccess As Boolean
        Dim dbName As String
        Dim プラン状態2 As String

        Dim stm As String
        Dim 同一利用者で更新日時 As Date
        Dim 更新したPC As String = ""
        Dim modeStr As String

        ' Stops when another PC has updated the same user since this screen loaded, and shows
        ' which PC did it and when.
        If Me.Is他のユーザにすでに更新されているかのチェック(更新したPC, 同一利用者で更新日時) = True Then
            Call PropMsg.Show("1811", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", 更新したPC, d日付関係.和暦YMDHM(同一利用者で更新日時)))
            Return
        End If

        isSuccess = False

        ' modeStr only labels messages and logs; in actual mode it switches to the actual-schedule
        ' wording.
        modeStr = "月間スケジュール"
        dbName = DB_TBL_NAME
        If Me.Is実績 Then
            modeStr = "スケジュール実績"
            dbName = "T_実績管理_月単位情報"
        End If


        ' The month counts as confirmed when the first display text of the selected combo item
        ' contains "確定". InStr returns 0 when the text is absent, so only a match blocks the
        ' clear.
        If 0 < InStr(propSelected_Cmb対象年月.表示テキスト情報(0).表示テキスト, "確定") Then
            MsgBox(modeStr & "が「確定」のため、クリアできません")
            Return
        End If

        ' Plan mode has a second guard: the confirmed lock flag on the plan's monthly record.
        If Me.Isプラン Then
            If Me.m請求計算情報.DB月単位情報_プラン.確定済フラグ Then
                MsgBox("「確定のロック」により、スケジュールをクリアできません。")
                Return
            End If
        End If

        target = fc.AdoObj_Seq
        sql3 = ""
        plan = ""
        prevMonthint = 0
        プラン状態2 = "暫定"

        _Assert(Me.propSelected_Cmb対象年月 IsNot Nothing, "対象年月データ が Nothing")
        _Assert(propSelected_Cmb対象年月.内部キー <> "", modeStr & "メインの内部キーが 未設定")

        ' Refuses to run when the user key is empty or the billing month converts to 0, because
        ' every delete below is keyed on these values.
        If "" = m請求計算情報.FK_利用者 OrElse 0 = d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初) Then
            MsgBox("内部キー情報が不正のため、クリアができません。- [" & m請求計算情報.FK_利用者 & "] <" & m請求計算情報.請求年月_月初 & ">")
            Return
        End If

        whereString = String.Format("{0}_{1}_%", m請求計算情報.FK_利用者, d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))

        IsBackSearch = True
        Dim isキャンセル As Boolean = False
        Dim is強制実行 As Boolean = False
        Dim dispLog As String

        ' Checks each monthly record that is a day-service schedule. On the first one that
        ' is9通所系サービス削除可 refuses, the loop stops, so the user gets at most one prompt. Holding
        ' Shift at that moment offers to force the clear anyway.
        For Each o月間DB_データ As c月間DB_データ In m請求計算情報.DB月間実績_リスト
            If o月間DB_データ.Is通所系スケジュール Then
                dispLog = IIf(Me.Is実績, "【実績のクリア】", "【プランのクリア】")

                If Me.is通所系サービス削除可(o月間DB_データ.サービス開始日時, IsBackSearch, dispLog) = False Then
                    isキャンセル = True
                    If My.Computer.Keyboard.ShiftKeyDown Then
                        If MsgBox(dispLog & "を強行しますか？", vbExclamation Or vbYesNo) = MsgBoxResult.Yes Then
                            is強制実行 = True
                        End If
                    End If
                    Exit For
                End If
            End If
        Next

        ' Continues only when nothing was refused or the user chose to force the clear.
        If isキャンセル AndAlso Not is強制実行 Then
            Return
        End If


        ' Default confirmation text for actual mode. Plan mode replaces it below with text that
        ' includes the plan state.
        stlKey = d日付関係.和暦YM(m請求計算情報.請求年月_月初, False) & "分のスケジュール実績情報をクリアします。よろしいですか？"

        is状態_クリア = False
        ' Plan mode reads the plan main row by the combo's internal key to get the plan main key,
        ' plan state and target month. If no row is found, plan stays "" and the state stays "暫定",
        ' so the plan-table deletes are skipped later.
        If True = Me.Is実績 Then
            Me.IsUpdate = False
        Else
            ' Single quotes are doubled so the key can sit inside a SQL string literal.
            sql3 = String.Format("[更新キー] = '{0}'", VB.Replace(propSelected_Cmb対象年月.内部キー, "'", "''"))
            target.GetRs_SelectAll(DB_TBL_NAME, sql3, "")
            If target.EOF = False Then
                plan = target.GetString("PK_プラン_メイン")
                プラン状態2 = target.GetString("ケアプラン_状態")
                prevMonthint = target.GetInt("ケアプラン_対象年月")
            End If
            stlKey = d日付関係.和暦YM(m請求計算情報.請求年月_月初, False) & "分【" & プラン状態2 & "】の月間スケジュール情報をクリアします。よろしいですか？"
        End If

        '削除すると、新規生成の対象となる、居宅をオーバーライド
        Dim 削除する月間サービス説明 As String = ""
        ' Groups this user's residential-service rows for the month by charge code. Rows of
        ' service type 5 and rows with the rent code are skipped. Each group keeps its rows'
        ' update keys, a count, and the unit price of its first row.
        Dim list_居宅残数 As New Dictionary(Of String, c居住サービス_Data)
        Dim cnt As Integer
        cnt = 0
        For Each adoref As cAdo In New SelectAll(cデータ_居住利用._TBL名, String.Format(" [FK_利用者] = '{0}' And [対象年月] = '{1}'", VB.Replace(m請求計算情報.FK_利用者, "'", "''"), _
                                                                                        d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), "", target)
            Dim dref As New cデータ_居住利用
            adoref.Load_1レコード(dref, Nothing)
            Dim dref2 As cデータ_登録_有料サービス
            dref2 = cデータ_登録_有料サービス.Find(dref.課金コード)
            If 5 = fc.ToInt(dref2.対象_サービス種類, False) Then
                '何もしない
            ElseIf cデータ_登録_有料サービス.家賃コード = dref.課金コード Then
                '何もしない
                '家賃
            Else
                Dim damy As c居住サービス_Data
                damy = New c居住サービス_Data
                ' A code seen before adds its update key and raises the count. For example, three
                ' rows with code A give one group with three keys, 回数 3, and the price of the
                ' first row.
                If list_居宅残数.TryGetValue(dref.課金コード, damy) Then
                    damy.更新キーList.Add(dref.更新キー, "'", ",", "")
                    With damy
                        .回数 += 1
                    End With
                Else
                    damy = New c居住サービス_Data
                    With damy
                        .更新キーList.Add(dref.更新キー, "'", ",", "")
                        .課金コード = dref.課金コード
                        .名称 = dref.課金名称
                        ._課金単位 = dref2._p課金単位
                        .回数 = 1
                        .単価 = dref._金額
                    End With
                    list_居宅残数.Add(dref.課金コード, damy)
                End If
            End If
        Next

        ' Builds the checkbox tooltip text with one line per group, separated by vbCr. A code of a
        ' single space is shown as monthly room rent, and is skipped when its price is 0.
        For Each dd As KeyValuePair(Of String, c居住サービス_Data) In list_居宅残数
            Dim damy As c居住サービス_Data
            damy = dd.Value

            If "" <> 削除する月間サービス説明 Then
                削除する月間サービス説明 &= vbCr
            End If

            If " " = damy.課金コード Then
                If 0 = damy.単価 Then
                    Continue For
                End If
                削除する月間サービス説明 &= "【月単位】部屋家賃 \" & VB.Format(damy.単価, "#,##0")
            Else
                削除する月間サービス説明 &= "【" & damy._課金単位.ToString & "】" & damy.課金コード & " " & damy.名称 & " \" & VB.Format(damy.単価, "#,##0") & " " & damy.回数 & "回"
            End If
        Next

        ' The checkbox for also deleting residential services is hidden for home-care-support-only
        ' setups and for trial plans. Otherwise its caption shows how many groups would be
        ' deleted.
        f = New dlgプランまたは実績のクリア確認
        With f
            .Label1.Text = stlKey
            If fc.Is居宅介護支援のみ OrElse "試算" = プラン状態2 Then
                '居宅介護支援について
                .CheckBox1.Visible = False
            Else
                .CheckBox1.Text &= "(「" & list_居宅残数.Count & " 種類」割当済み)"
            End If
            .ToolTip1.SetToolTip(.CheckBox1, 削除する月間サービス説明)

            ' Cancel returns before any database change. Residential deletion is chosen only when
            ' the box is checked and at least one group exists, and never for a trial plan.
            If .ShowDialog(クライアントForm) = DialogResult.OK Then
                If "試算" = プラン状態2 Then
                    '試算表なので、削除・更新は無い
                Else
                    is状態_クリア = If(.CheckBox1.Checked AndAlso (0 < list_居宅残数.Count), True, False)
                End If

            Else
                Return
            End If
        End With


        ' The actual main row for this user and month is read in both modes, because the actual
        ' tables are cleared even when clearing a plan. When no row exists, the actual keys stay
        ' "" and those deletes are skipped.
        Me.IsUpdate = False
        sql3 = String.Format("[FK_利用者] = '{0}' And [実績_対象年月] = '{1}'", VB.Replace(m請求計算情報.FK_利用者, "'", "''"), d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
        target.GetRs_SelectAll("T_実績管理_月単位情報", sql3, "")

        actualMainKey = ""
        stm = ""
        actualUpdateKey = ""
        If target.EOF = False Then
            actualMainKey = target.GetString("PK_実績_メイン")
            stm = target.GetString("実績_状態")
            actualUpdateKey = target.GetString("更新キー")
        End If

        updateKey = ""
        ' The plan update key is set only in plan mode. It is used for the plan main delete and
        ' for the failure log.
        If True = Me.Isプラン Then
            updateKey = propSelected_Cmb対象年月.内部キー
        End If

        ' All deletes below go through the locked connection. It is unlocked only on success and
        ' cancelled on any exception, and the screen refresh after the Try runs only on success.
        target = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            If "試算" <> プラン状態2 Then
                '居宅介護支援であっても幾つかのプランは削除しなければならない為。
                If is状態_クリア Then
                    ' Collects every update key from all groups into one quoted, comma-separated
                    ' list, then opens the matching residential rows for update and deletes each
                    ' one. cnt holds the number of keys, for the success message.
                    sql = New cSqlString
                    For Each dd As KeyValuePair(Of String, c居住サービス_Data) In list_居宅残数
                        Dim damy As c居住サービス_Data
                        damy = dd.Value
                        For Each key As String In damy.更新キーList.List
                            sql.Add(key, "'", ",", "")
                        Next
                    Next
                    For Each target2 As cAdo In New SelectUpdate(cデータ_居住利用._TBL名, sql.Text("更新キー", False, False), target)
                        target2.Delete()
                        target2.Update()
                    Next
                    cnt = sql.Count
                End If
            End If

            ' The medical-insurance visiting-nursing tables are cleared only when this debug
            ' setting is on.
            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                If Isプラン Then
                    If "" <> plan Then
                        target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", c医療_請求_月単位情報.Get__TBL名(en.プランまたは実績.プラン), _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(plan, "'", "''")), False)
                        target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", c医療_週間DB_データ._TBL名, _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(plan, "'", "''")), False)
                        target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(plan, "'", "''")), False)
                    End If
                End If

                If "試算" <> プラン状態2 Then
                    'プランと実績ではkeyが異なる為
                    Dim actualMainKey2 As String
                    actualMainKey2 = plan
                    ' Plan and actual keys differ, so the actual key is cut after its last
                    ' underscore and "%" is added for a LIKE match. For example, "U1_202404_3"
                    ' becomes "U1_202404_%". Without an underscore the pattern stays the plan key.
                    If 0 < VB.InStrRev(actualMainKey, "_") Then
                        actualMainKey2 = VB.Mid(actualMainKey, 1, VB.InStrRev(actualMainKey, "_")) & "%"
                    End If
                    If actualMainKey <> "" Then
                        target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] Like '{2}'", c医療_請求_月単位情報.Get__TBL名(en.プランまたは実績.実績), _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(actualMainKey2, "'", "''")), False)
                        target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] Like '{2}'", c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(actualMainKey2, "'", "''")), False)
                    End If
                End If
            End If

            ' In plan mode with a plan found, this deletes the plan main row by update key and its
            ' child rows (unit counts, home-care weekly and monthly) by the plan main key.
            If Isプラン Then
                If "" <> plan Then
                    target.ExecCmd(String.Format("Delete From [{0}] {1} [更新キー] = '{2}'", DB_TBL_NAME, _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(updateKey, "'", "''")), False)
                    target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", "T_予定管理_単位数管理", _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(plan, "'", "''")), False)
                    target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_プラン_メイン] = '{2}'", "T_予定管理_居宅週間", _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(plan, "'", "''")), False)
                    target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_プラン_メイン] = '{2}'", "T_予定管理_居宅月間", _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(plan, "'", "''")), False)
                End If
            End If


            ' Actual tables are cleared in both modes whenever an actual main row was found,
            ' except for trial plans.
            If "試算" <> プラン状態2 Then
                If "" <> actualMainKey Then
                    ' Actual mode opens the main row for update by its update key and deletes it
                    ' through that recordset; newKey2 is only filled in here. Plan mode deletes
                    ' the actual main row by its primary key with a direct command.
                    If Me.Is実績 Then
                        'T_実績管理_月単位情報 削除
                        '実績
                        target.GetRs_Update("T_実績管理_月単位情報", String.Format("[更新キー] = '{0}'", VB.Replace(actualUpdateKey, "'", "''")))
                        _Assert(target.EOF = False, "実績メインが存在しない！！")

                        Dim newKey2 As New c請求_月単位情報(Me.mSelected利用者Key, d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
                        With newKey2
                            .更新キー = actualUpdateKey
                            .XX_対象年月 = d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
                            .XX_状態 = stm
                            .PK_XXメイン = actualMainKey
                            .FK_利用者 = Me.mSelected利用者Key
                            If "確定" = stm Then
                                .最終確定日時 = d日付関係.当日()
                            End If
                            target.Delete()
                            target.Update()
                        End With
                    Else
                        target.ExecCmd(String.Format("Delete From [{0}] {1} [PK_実績_メイン] = '{2}'", "T_実績管理_月単位情報", _
                                                    mAdo.AdoMakeSqlWhere("", False), VB.Replace(actualMainKey, "'", "''")), False)
                    End If
                    'プランと実績の両方にこのテーブルがある
                    target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", "T_実績管理_単位数管理", _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(actualMainKey, "'", "''")), False)
                    target.ExecCmd(String.Format("Delete From [{0}] {1} [FK_実績_メイン] = '{2}'", "T_実績管理_居宅_月間", _
                                                mAdo.AdoMakeSqlWhere("", False), VB.Replace(actualMainKey, "'", "''")), False)
                End If
            End If


            ' Refreshes the user's cached management information on the same locked connection. It
            ' runs before the success flag, so a failure here also cancels the lock.
            Call mCashManager.Update管理情報_利用者基本(target, m請求計算情報.FK_利用者, False)

            ' The flag is set last, so any exception above leaves it False and the Finally block
            ' cancels the lock.
            isSuccess = True

        Catch ex As Exception
            PropLog.ErrCatchMsg = "エラーにより、" & modeStr & "情報のクリアに失敗しました - " & ex.Message & vbCr & ex.StackTrace
        Finally
            If isSuccess Then
                Call mLock.UnLockDB(target, "", Date.MinValue)

                msg = modeStr & "情報をクリアしました。"
                ' The residential part of the message appears only when those rows were deleted.
                ' It reports the group count and the number of deleted keys.
                If True = is状態_クリア Then
                    msg &= vbCr & vbCr & "　同時に、" & xConst.Get居住サービス_名称 & "も「" & list_居宅残数.Count & "種類」" & _
                            String.Format("(全 {0:D} 件)", cnt) & "」削除しました。"
                End If

                MsgBox(msg)

                Call PropLog.PutLog("I", "スケジュールの削除", m請求計算情報.氏名 & "(" & m請求計算情報.FK_利用者 & ")さん の" & d日付関係.和暦YM(m請求計算情報.請求年月_月初, False) & _
                                    "分【" & IIf(Is実績, "実績", "予定") & "】クリア成功 " & IIf(is状態_クリア, "(" & xConst.Get居住サービス_名称 & _
                                    "「" & list_居宅残数.Count & "」件 削除)", "") & "User:" & PropRes.LoginUserName, "")
            Else
                Call mLock.CancelLockDB(target)
                Dim text41 As String = "P=" & updateKey
                ' The failure log records the key of the mode that was cleared: P= for the plan
                ' update key, J= for the actual update key.
                If Is実績 Then
                    text41 = "J=" & actualUpdateKey
                End If
                PropLog.ExceptionLog("プランのクリア()：" & text41)
            End If
        End Try
        ' On failure the combo and view are left as they were.
        If Not isSuccess Then
            Return
        End If

        ' Detaches the combo handler so the item and index changes below do not fire the month
        ' click handler.
        Call RemoveHanlder_cmb対象年月()
        Dim is新規生成 As Boolean = False

        cmb = Me.クライアントForm.cmb対象年月

        iselectedIndex = cmb.SelectedIndex

        月単位Key = Nothing
        ' Actual mode keeps the current month entry, blanks its state, and treats the month as
        ' newly generated.
        If Me.Is実績 Then
            月単位Key = mCmb対象年月リスト(cmb.SelectedIndex)
            月単位Key.XX_状態 = ""
            is新規生成 = True

        Else
            If "試算" = プラン状態2 Then
                月単位Key = Nothing
                ' A trial plan that is neither the first nor the last entry is removed when the
                ' entry before it has the same month as the plan's target month, and that earlier
                ' entry is selected. For example, with 4 entries and index 2 selected, a matching
                ' entry 1 leaves index 1 selected.
                If (mCmb対象年月リスト.Count - 1) <> cmb.SelectedIndex AndAlso 0 < cmb.SelectedIndex Then
                    月単位Key = mCmb対象年月リスト(cmb.SelectedIndex - 1)
                    If 月単位Key.XX_対象年月 <> prevMonthint Then
                        月単位Key = Nothing
                    Else
                        mCmb対象年月リスト.RemoveAt(iselectedIndex)
                        cmb.Items.RemoveAt(iselectedIndex)
                        If 0 < cmb.Items.Count Then
                            iselectedIndex -= 1
                        End If
                        cmb.SelectedIndex = iselectedIndex
                    End If
                End If
            End If
            ' If no earlier entry was taken over, the current entry is reused and the month counts
            ' as newly generated.
            If 月単位Key Is Nothing Then
                is新規生成 = True
                月単位Key = mCmb対象年月リスト(cmb.SelectedIndex)
            End If
        End If
        If 月単位Key IsNot Nothing Then
            Dim cData As cComboData

            ' For a newly generated month the item is rebuilt again with a blank state, replacing
            ' the first result.
            cData = pEdit_Selected_Cmb対象年月(月単位Key, 月単位Key.XX_状態)

            If is新規生成 Then
                cData = pEdit_Selected_Cmb対象年月(月単位Key, "")
            End If

            If cData IsNot Nothing Then
                ' The combo item and the parallel list entry are replaced at the same index so
                ' they stay aligned.
                cmb.Items(iselectedIndex) = cData
                cmb.SelectedIndex = iselectedIndex
                mCmb対象年月リスト(iselectedIndex) = 月単位Key
            End If
        End If

        Call dispボタン_プラン状態()
        ' Recalculation starts from scratch when the month was newly generated.
        Call calcInit請求計算(is新規生成)
        Call calc請求計算(True)
        Me.mIsNeedRefreshView = True
        Call dispViewMain()
        Call initボタン(月単位Key, True)

        ' Remembers the selection so a later click on the same month can restore it, then
        ' reattaches the handler.
        Me.mOldSelected_Cmb対象年月 = cmb.SelectedItem
        Me.AddHandler_cmb対象年月()

    End Sub

    '対象年月のクリック時に クリックされたか場合に無条件で発生する。
    Private Sub クライアントForm_cmb対象年月_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs only while the combo is visible and has a selected month.
        If Me.クライアントForm.cmb対象年月.Visible Then
            If propSelected_Cmb対象年月 Is Nothing Then Exit Sub
        Else
            Exit Sub
        End If

        Dim is前の選択と同じ As Boolean = False
        ' The Clicking step sets is前の選択と同じ when the choice did not change.
        Call クライアントForm_cmb対象年月_Clicking(Nothing, is前の選択と同じ)

        Dim cmb As ComboBox
        cmb = CType(sender, ComboBox)

        ' Same choice: reselects the item whose first display text matches the remembered one. The
        ' combo is hidden while its index changes.
        If is前の選択と同じ Then
            With cmb.Items
                For ii As Integer = 0 To .Count - 1
                    Dim dd As cComboData
                    dd = cmb.Items(ii)
                    If dd.表示テキスト情報(0).表示テキスト = Me.mOldSelected_Cmb対象年月.表示テキスト情報(0).表示テキスト Then
                        cmb.Visible = False
                        cmb.SelectedIndex = ii
                        cmb.Visible = True
                    End If
                Next
            End With
        Else
            ' New choice: finds the month record by internal key. An empty key or empty state
            ' means the month is not saved yet, so it is looked up by the selected date with state
            ' 暫定または確定. With no date the handler returns.
            Call RemoveHanlder_cmb対象年月()
            Dim selected内部キー As String
            Dim selected月単位 As c請求_月単位情報
            selected内部キー = CType(cmb.SelectedItem, cComboData).内部キー
            selected月単位 = c請求_月単位情報.Find(Me.mCmb対象年月リスト, selected内部キー)
            If "" = selected内部キー OrElse "" = selected月単位.XX_状態 Then
                If mAdo.isNullDate(propSelected_対象年月_年月日) Then
                    Return
                Else
                    '新しく追加される場合
                    selected月単位 = c請求_月単位情報.Find(Me.mCmb対象年月リスト, propSelected_対象年月_年月日, en.プラン_状態.暫定または確定)
                End If
            End If
            ' The new selection is remembered before recalculation and redraw.
            Me.mOldSelected_Cmb対象年月 = propSelected_Cmb対象年月
            Call calcInit請求計算(False)
            Call calc請求計算(True)
            Call dispボタン_プラン状態()
            Me.mIsNeedRefreshView = True
            Call dispViewMain()
            Call initボタン(selected月単位, False)
            Me.AddHandler_cmb対象年月()
            ' For an insured number starting with "H", looks for a public-expense entry whose 制度
            ' starts with "12" and is valid at month end. If none is found, the user is warned.
            If "H" = Mid(Me.m請求計算情報.保険証情報.被保険者番号, 1, 1) Then
                If Me.m請求計算情報.公費リスト IsNot Nothing Then
                    Dim is生保 As Boolean = False
                    For Each kouhi As c請求_公費情報 In Me.m請求計算情報.公費リスト
                        If "12" = Mid(kouhi.制度, 1, 2) Then
                            If kouhi.有効期間_開始 <= Me.m請求計算情報.請求年月_月末 AndAlso Me.m請求計算情報.請求年月_月末 <= kouhi.有効期間_終了 Then
                                is生保 = True
                                Exit For
                            End If
                        End If
                    Next
                    If is生保 = False Then
                        MsgBox("生保単独の利用者には、生保の公費を登録してください")
                    End If
                End If
            End If
            ' Resets these flags so their warnings can appear again for the newly chosen month.
            Me.mIsターミナルケア算定メッセージ表示済み = False
            Me.mIs日割警告メッセージ表示済み = False
        End If

    End Sub


End Class
