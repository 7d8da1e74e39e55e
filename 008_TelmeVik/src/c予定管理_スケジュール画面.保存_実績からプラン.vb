' Handles saving the schedule screen, detecting edits made by other users, and building the plan
' side of a month from its actual (実績) data. The button handlers change the shared m請求計算情報, set
' the mIsNeed請求計算 flags, rerun calc請求計算 and set IsUpdate. IsUpdate marks unsaved changes that the
' save and 実績からプラン handlers look at. Before saving or converting, Is他のユーザにすでに更新されているかのチェック
' compares the newest update timestamp of each relevant table with the time the data was read. The
' conversion runs inside LockありのDB更新. It deletes the plan's monthly, unit-count and medical rows
' and re-inserts copies of the actual rows.
Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    '-----------------------------------------------------------------
    '***    変数.基本    ***
    '---------------------

    '-----------------------------------------------------------------
    '***    変数.固有    ***
    '---------------------

    '***    プレビュー時の画面遷移で使用した変数を記憶する変数 ***
    '***    プレビュー時の画面遷移で使用した変数を記憶する変数 ***

    '***************************************** 関数エリア *************************************************
    Private Function createプラン_試算() As Boolean
        ' ロック中のDB更新処理
        Dim ado As cAdo
        ' rtn stays False unless InvokeSaveData returns True, so an exception or a failed save
        ' sends the Finally block to CancelLockDB instead of UnLockDB.
        Dim rtn As Boolean = False
        ' mAdoObj is shared with the save path for the duration of this call and is cleared in
        ' Finally on every exit.
        mAdoObj = fc.AdoObj_Upd
        ado = mAdoObj

        ' The month entry is taken from the list behind the selected index of cmb対象年月, so a month
        ' must be selected; the asserts then require a user key and an update key.
        Dim dat As c請求_月単位情報 = mCmb対象年月リスト(Me.クライアントForm.cmb対象年月.SelectedIndex)
        With dat
            Call fc._Assert(.FK_利用者 <> "", "FK_利用者が未設定")
            Call fc._Assert(.更新キー <> "", "更新キーが未設定")
            Dim sqlWhere_期間 As String = ""
            Dim strKey As String = ""
            ' Single quotes in FK_利用者 are doubled so the value stays inside the SQL string
            ' literal; XX_対象年月 is inserted unchanged.
            sqlWhere_期間 = String.Format("[FK_利用者] = '{0}' And [実績_対象年月] = '{1}'", Replace(.FK_利用者, "'", "''"), .XX_対象年月)
            ado.GetRs_SelectAll("T_実績管理_月単位情報", sqlWhere_期間, "")
            ' When an actual month row exists, its PK_実績_メイン is asserted to be non-empty; no row
            ' means no check.
            If Not ado.EOF Then
                strKey = ado.GetString("PK_実績_メイン")
                Call fc._Assert(strKey <> "", "実績メインキーが未設定")
            End If

            ' From here ado is the connection returned by LockDB, and the Finally block releases
            ' or cancels the lock through that connection.
            ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)    'DBロックする
            Try
                ' The plan state is set to 試算 before saving, so the save writes the month in that
                ' state.
                m請求計算情報.DB月単位情報_プラン.XX_状態 = "試算"

                rtn = Me.InvokeSaveData(False)

            Catch ex As Exception
                ' The exception is only recorded, not rethrown, so the caller sees False.
                PropLog.ErrCatchMsg = "試算データの作成時にエラーが発生 - " & ex.Message & ControlChars.Cr & ex.StackTrace

            Finally
                ' ロック解除
                If rtn Then
                    ' Only a successful save commits through UnLockDB. Any other outcome cancels
                    ' the lock and writes the exception log.
                    mLock.UnLockDB(ado, "", Nothing)
                Else
                    mLock.CancelLockDB(ado)
                    PropLog.ExceptionLog("create試算()")
                End If
                mAdoObj = Nothing
            End Try
        End With
        Return rtn
    End Function

    Private Sub クライアントForm_btn自費優先設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A one-element array holds whichever monthly list matches the current mode: the plan list
        ' by default, or the actual list in 実績 mode. If it is empty, no setting is possible.
        Dim datList() As List(Of c月間DB_データ) = {m請求計算情報.DB月間プラン_リスト}
        If Me.Is実績 Then datList(0) = m請求計算情報.DB月間実績_リスト
        If datList(0).Count = 0 Then
            MsgBox("スケジュールが存在しないので、設定できません。")
            Exit Sub
        End If

        ' The dialog receives the mode and m請求計算情報 itself; Cancel leaves without setting
        ' recalculation flags or IsUpdate.
        Dim dlg As New dlg支援モード_制限給付値の設定
        With dlg
            .Text = Me.クライアントForm.btn自費優先順位のクリア.Text
            ._予定または実績 = en.プランまたは実績.プラン
            If Me.Is実績 Then ._予定または実績 = en.プランまたは実績.実績

            ._請求計算_利用者情報 = m請求計算情報
            If .ShowDialog(Me.クライアントForm) = DialogResult.Cancel Then Exit Sub
        End With
        ' Only the side being shown is marked for recalculation; any mode other than プラン marks the
        ' actual side.
        If Me.Isプラン Then
            mIsNeed請求計算_プラン = True
        Else
            mIsNeed請求計算_実績 = True
        End If

        Call calc請求計算(True)
        ' IsUpdate = True marks unsaved changes, which makes the 実績からプラン handler save before
        ' converting.
        Me.IsUpdate = True
    End Sub

    Private Sub クライアントForm_btn自費優先順位のクリア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("自費優先順位をクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' The plan unit list and plan month info are the defaults; both are switched to the actual
        ' side in 実績 mode.
        Dim datTukiTani As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
        Dim datTani As List(Of c単位数管理DB_データ) = m請求計算情報.DB単位数管理プラン_リスト
        If Me.Is実績 Then
            datTani = m請求計算情報.DB単位数管理実績_リスト
            datTukiTani = m請求計算情報.DB月単位情報_実績
        End If

        ' The priorities are reset in the unit list first, then copied into the month info, so the
        ' month info ends up with the cleared values.
        c単位数管理DB_データ.自費_優先順位_リセット(datTani)
        c単位数管理DB_データ.Set月単位情報に自費優先順位情報(datTani, datTukiTani)

        ' 画面の再描画
        For Each btn In Me.m優先ボタン_List
            ' Every priority button's text is blanked and repainted, so the screen matches the
            ' reset data before recalculation.
            btn._My文字列 = ""
            btn.Refresh()
        Next

        '***    [利用者基本]プレビュー画面での画面処理で必要な事前に処理が必要となるコード    ***
        If Me.Isプラン Then
            Me.mIsNeed請求計算_プラン = True
        Else
            Me.mIsNeed請求計算_実績 = True
        End If
        '***    --------------------------------------------------------------------------    ***

        Call calc請求計算(True)
        ' The cleared priorities count as an unsaved change, like any other edit.
        Me.IsUpdate = True
    End Sub

    Public Overrides Function Is他のユーザにすでに更新されているかのチェック(ByRef oPC_Name As String, ByRef oUpdateTime As Date) As Boolean
        ' When the ini switch is off, the check is skipped and the method always reports no
        ' conflict.
        If PropIni.IsDebug保存直前に他のユーザ更新チェック = False Then
            Return False
        End If

        With m請求計算情報
            ' The read time is kept for the conflict message shown by the save handler.
            m更新日_チェック用Mem日付 = .DB読み込み更新チェック用時間

            'SQLを作成する
            Dim strFields As String = "レコード更新情報"
            Dim strUserNameFields As String = "更新ユーザー情報"
            ' The plan month table (DB_TBL_NAME) and plan update key are used by default; 実績 mode
            ' uses T_実績管理_月単位情報 and the actual update key.
            Dim tag As String = DB_TBL_NAME
            Dim key As String = .DB月単位情報_プラン.更新キー
            If Me.Is実績 Then
                tag = "T_実績管理_月単位情報"
                key = .DB月単位情報_実績.更新キー
            End If

            ' 目的：DBサーバの日付を取得する
            Dim adoSeq As cAdo = fc.AdoObj_Seq
            ' The database server's current date is fetched only for display in the conflict
            ' message.
            adoSeq.GetRs("Select GetDate() As SysDate")
            m更新日_チェック用DB日付 = adoSeq.GetDate("SysDate")

            ' Placeholders: {0} table, {1} AdoMakeSqlWhere output, {2} key condition, {3}
            ' timestamp column, {4} user column. TOP 1 with descending order returns the newest
            ' update.
            Dim sql As String = "Select TOP 1 [{3}],[{4}] From [{0}] {1} {2} Order By [{3}] Desc"
            With adoSeq
                .GetRs(String.Format(sql, tag, mAdo.AdoMakeSqlWhere("", False), String.Format("[更新キー] = '{0}'", Replace(key, "'", "''")), strFields, strUserNameFields))
                If .EOF = False Then
                    ' A timestamp later than the time the data was read means another user changed
                    ' the row after it was loaded.
                    If .GetDate(strFields) > m請求計算情報.DB読み込み更新チェック用時間 Then
                        '自分が利用者基本を開いてから他のユーザが変更をしている
                        oPC_Name = .GetString(strUserNameFields)
                        Dim inx As Integer = InStr(oPC_Name, "\")
                        If 1 < inx Then
                            oPC_Name = Mid(oPC_Name, 1, inx - 1)
                        End If
                        oUpdateTime = .GetDate(strFields)
                        Return True
                    End If
                End If
                ' In plan mode, the weekly, monthly and unit-count plan tables are also checked.
                ' Each is checked only when its list is non-empty and its first entry has a key,
                ' and only that first entry's key is queried.
                If Me.Isプラン Then
                    '***    週間テーブルのチェック    ***
                    If 0 < m請求計算情報.DB週間プラン_リスト.Count() Then
                        If "" <> m請求計算情報.DB週間プラン_リスト(0).FK_プラン_メイン Then
                            .GetRs(String.Format(sql, "T_予定管理_居宅週間", mAdo.AdoMakeSqlWhere("", False), String.Format("[FK_プラン_メイン] = '{0}'", Replace(m請求計算情報.DB週間プラン_リスト(0).FK_プラン_メイン, "'", "''")), strFields, strUserNameFields))
                            If .EOF = False Then
                                If .GetDate(strFields) > m請求計算情報.DB読み込み更新チェック用時間 Then
                                    '自分が利用者基本を開いてから他のユーザが変更をしている
                                    oPC_Name = .GetString(strUserNameFields)
                                    Dim inx As Integer = InStr(oPC_Name, "\")
                                    If 1 < inx Then
                                        oPC_Name = Mid(oPC_Name, 1, inx - 1)
                                    End If
                                    oUpdateTime = .GetDate(strFields)
                                    Return True
                                End If
                            End If
                        End If
                    End If

                    '***    月間テーブルのチェック    ***
                    If 0 < m請求計算情報.DB月間プラン_リスト.Count() Then
                        If "" <> m請求計算情報.DB月間プラン_リスト(0).FK_XXメイン Then
                            .GetRs(String.Format(sql, "T_予定管理_居宅月間", mAdo.AdoMakeSqlWhere("", False), String.Format("[FK_プラン_メイン] = '{0}'", Replace(m請求計算情報.DB月間プラン_リスト(0).FK_XXメイン, "'", "''")), strFields, strUserNameFields))
                            If .EOF = False Then
                                If .GetDate(strFields) > m請求計算情報.DB読み込み更新チェック用時間 Then
                                    '自分が利用者基本を開いてから他のユーザが変更をしている
                                    oPC_Name = .GetString(strUserNameFields)
                                    Dim inx As Integer = InStr(oPC_Name, "\")
                                    If 1 < inx Then
                                        oPC_Name = Mid(oPC_Name, 1, inx - 1)
                                    End If
                                    oUpdateTime = .GetDate(strFields)
                                    Return True
                                End If
                            End If
                        End If
                    End If
                    '***    単位数管理テーブルのチェック    ***
                    If 0 < m請求計算情報.DB単位数管理プラン_リスト.Count() Then
                        If "" <> m請求計算情報.DB単位数管理プラン_リスト(0).FK_メイン Then
                            .GetRs(String.Format(sql, "T_予定管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), String.Format("[FK_メイン] = '{0}'", Replace(m請求計算情報.DB単位数管理プラン_リスト(0).FK_メイン, "'", "''")), strFields, strUserNameFields))
                            If .EOF = False Then
                                If .GetDate(strFields) > m請求計算情報.DB読み込み更新チェック用時間 Then
                                    '自分が利用者基本を開いてから他のユーザが変更をしている
                                    oPC_Name = .GetString(strUserNameFields)
                                    Dim inx As Integer = InStr(oPC_Name, "\")
                                    If 1 < inx Then
                                        oPC_Name = Mid(oPC_Name, 1, inx - 1)
                                    End If
                                    oUpdateTime = .GetDate(strFields)
                                    Return True
                                End If
                            End If
                        End If
                    End If
                End If
                ' In 実績 mode, the actual monthly and actual unit-count tables are checked the same
                ' way; the first table found newer ends the search.
                If Me.Is実績 Then
                    '***    月間実績テーブルのチェック    ***
                    If 0 < m請求計算情報.DB月間実績_リスト.Count() Then
                        If "" <> m請求計算情報.DB月間実績_リスト(0).FK_XXメイン Then
                            .GetRs(String.Format(sql, "T_実績管理_居宅_月間", mAdo.AdoMakeSqlWhere("", False), String.Format("[FK_実績_メイン] = '{0}'", Replace(m請求計算情報.DB月間実績_リスト(0).FK_XXメイン, "'", "''")), strFields, strUserNameFields))
                            If .EOF = False Then
                                If .GetDate(strFields) > m請求計算情報.DB読み込み更新チェック用時間 Then
                                    '自分が利用者基本を開いてから他のユーザが変更をしている
                                    oPC_Name = .GetString(strUserNameFields)
                                    Dim inx As Integer = InStr(oPC_Name, "\")
                                    If 1 < inx Then
                                        oPC_Name = Mid(oPC_Name, 1, inx - 1)
                                    End If
                                    oUpdateTime = .GetDate(strFields)
                                    Return True
                                End If
                            End If
                        End If
                    End If
                    '***    単位数管理テーブルのチェック    ***
                    If 0 < m請求計算情報.DB単位数管理実績_リスト.Count() Then
                        If "" <> m請求計算情報.DB単位数管理実績_リスト(0).FK_メイン Then
                            .GetRs(String.Format(sql, "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), String.Format("[FK_メイン] = '{0}'", Replace(m請求計算情報.DB単位数管理実績_リスト(0).FK_メイン, "'", "''")), strFields, strUserNameFields))
                            If .EOF = False Then
                                If .GetDate(strFields) > m請求計算情報.DB読み込み更新チェック用時間 Then
                                    '自分が利用者基本を開いてから他のユーザが変更をしている
                                    oPC_Name = .GetString(strUserNameFields)
                                    Dim inx As Integer = InStr(oPC_Name, "\")
                                    If 1 < inx Then
                                        oPC_Name = Mid(oPC_Name, 1, inx - 1)
                                    End If
                                    oUpdateTime = .GetDate(strFields)
                                    Return True
                                End If
                            End If
                        End If
                    End If
                End If

                ' Reached only when none of the queried tables had a timestamp newer than the read
                ' time.
                Return False    '他のユーザに更新されていない
            End With
        End With
    End Function

    Private Sub クライアントForm_btn保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The cache is reloaded before the conflict check; what ReloadCashData(False) does is
        ' defined elsewhere.
        mCashManager.ReloadCashData(False)

        Dim strPC_Name As String = ""
        Dim dat As New Date
        ' On a conflict, the message shows the other update time, the read time and the server
        ' date.
        If Is他のユーザにすでに更新されているかのチェック(strPC_Name, dat) Then
            Dim updateTime As String = fc.d日付関係.和暦YMDHMS(dat)
            updateTime &= " > 基準日：" & fc.d日付関係.和暦YMDHMS(m更新日_チェック用Mem日付)
            updateTime &= " (DB日付：" & fc.d日付関係.和暦YMDHMS(m更新日_チェック用DB日付) & ")"

            Call PropMsg.Show("1811", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", strPC_Name, updateTime))
            ' Both stored dates are cleared once they have been shown.
            m更新日_チェック用Mem日付 = Nothing
            m更新日_チェック用DB日付 = Nothing
            ' Holding Shift skips the force-save question and goes on saving despite the conflict.
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                If MsgBox("保存を強行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
        End If

        ' The save confirmation dialog is shown unless the ini switch turns it off; answering No
        ' cancels the save.
        If PropIni.Is保存確認メッセージなし = False Then
            '保存確認メッセージを表示する
            Dim dlg As New d保存確認
            If dlg.ShowDialog(Run.メインフレームForm) = DialogResult.No Then Exit Sub
        End If

        '***    確定済のデータから更新された場合は、確定をOFFにする処理が必要 ***
        '***    OR プランの場合、実績からプランを作成する処理内でスケジュールが再生成されるため、保存時に確定処理は取り消して良い    ***
        mプランの確定方法 = en.プランの確定方法.なし

        ' On a failed save, IsUpdate stays True, which the 実績からプラン handler treats as "not saved".
        If Me.InvokeSaveData(False) = False Then
            Exit Sub
        End If

        '月単位情報のコンボボックスに移した値
        Dim datFuri As c請求_月単位情報 = mCmb対象年月リスト(クライアントForm.cmb対象年月.SelectedIndex)
        Dim datC As cComboData

        datC = Me.pEdit_Selected_Cmb対象年月(datFuri, datFuri.XX_状態)
        With クライアントForm.cmb対象年月
            ' The combo is hidden while its selected item is replaced and shown again afterwards.
            .Visible = False
            .Items(.SelectedIndex) = datC
            .Visible = True
        End With
        dispボタン_プラン状態()

        ' The view is recalculated and redrawn only when mIsNeedRefreshView is set.
        If mIsNeedRefreshView Then
            calc請求計算(True)

            Me.dispViewMain()

        End If
        Me.IsUpdate = False
    End Sub

    ''' <summary>
    ''' 実績からプランの作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btn実績からプラン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Pending edits are saved first. If IsUpdate is still True afterwards, the save was
        ' cancelled or failed, and the conversion does not run.
        If Me.IsUpdate = True Then
            Call クライアントForm_btn保存_Click(Me.クライアントForm.btn保存, Nothing)
            If Me.IsUpdate = True Then Exit Sub
        Else
            Dim strPC_Name As String = ""
            Dim dat As New Date
            If Is他のユーザにすでに更新されているかのチェック(strPC_Name, dat) Then
                Call PropMsg.Show("1811", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", strPC_Name, fc.d日付関係.和暦YMDHM(dat)))
                Exit Sub
            End If
        End If

        ' A bad actual key, or a bad non-empty plan key, only shows a message; the conversion
        ' still continues.
        If m請求計算情報.DB月単位情報_実績.IsPK_XXメインキーOK = False OrElse _
            (m請求計算情報.DB月単位情報_プラン.IsPK_XXメインキーOK = False AndAlso m請求計算情報.DB月単位情報_プラン.PK_XXメイン <> "") Then
            MsgBox("内部キーのエラーです。 - 実績[" & m請求計算情報.DB月単位情報_実績.PK_XXメイン & "] プラン[" & m請求計算情報.DB月単位情報_プラン.PK_XXメイン & "]")
        End If
        If MsgBox("実績から月間スケジュールを作成しますか？" & ControlChars.Cr & "　※ 実施後、月間スケジュールは「確定」の状態になります", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The conversion runs inside LockありのDB更新. Only when it reports success are the user's
        ' management data refreshed and the selected month reloaded through the combo click
        ' handler.
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf ロック中のDB更新処理_実績からプラン) Then
            Call mCashManager.Update管理情報_利用者基本(fc.AdoObj_Upd, m請求計算情報.FK_利用者, False)
            クライアントForm_cmb対象年月_Click(Me.クライアントForm.cmb対象年月, Nothing)
        End If
    End Sub

    Private Function ロック中のDB更新処理_実績からプラン(ByVal adoObj As cAdo) As Boolean

        '***    週間計画情報テーブルの登録処理    ***
        Dim lst_週間DB_データ As New List(Of c月間DB_データ)
        ' Actual entries that carry medical data go to a separate list handled by the medical
        ' routine; all other entries are copied into T_予定管理_居宅月間.
        Dim lst_週間医療DB_データ As New List(Of c月間DB_データ)
        ' 表示中の週間計画情報リストをDB登録用にコピー
        For Each 週間dat As c月間DB_データ In m請求計算情報.DB月間実績_リスト
            If 週間dat._医療_月間DB_データ IsNot Nothing Then
                lst_週間医療DB_データ.Add(週間dat)
            Else
                lst_週間DB_データ.Add(週間dat)
            End If
        Next

        ロック中のDB更新処理_実績からプランExtractedFor医療スケジュール(adoObj, lst_週間医療DB_データ)

        ' The plan's update key and main key are saved first because Clone overwrites them with
        ' the actual month's values.
        Dim プラン_Key As String = ""
        Dim 更新キー As String = ""

        With m請求計算情報.DB月単位情報_プラン
            更新キー = .更新キー
            プラン_Key = .PK_XXメイン

            m請求計算情報.DB月単位情報_プラン.Clone(m請求計算情報.DB月単位情報_実績)

            .更新キー = 更新キー
            ' A plan without an update key gets a new GUID; a plan without a main key takes the
            ' actual month's main key.
            If 更新キー = "" Then .更新キー = System.Guid.NewGuid.ToString
            .PK_XXメイン = プラン_Key
            If プラン_Key = "" Then .PK_XXメイン = m請求計算情報.DB月単位情報_実績.PK_XXメイン
            ' The copied plan is stored as 確定, with 請求外フラグ off and two fields blanked.
            .XX_状態 = "確定"
            .請求外フラグ = False
            .H15_43_運営基準減算 = ""
            .居宅介護支援_初回加算 = ""
        End With

        With adoObj
            ' The plan month row is looked up by update key. If none exists, a new row is
            ' appended, and the child rows below use the actual month's main key.
            .GetRs_Update(DB_TBL_NAME, "[更新キー] = '" & Replace(m請求計算情報.DB月単位情報_プラン.更新キー, "'", "''") & "'")
            If .EOF = True Then
                .Append()      ' データが１件もなかった場合、新規
                プラン_Key = m請求計算情報.DB月単位情報_実績.PK_XXメイン
            End If

            m請求計算情報.DB月単位情報_プラン.SaveData_Ado(adoObj, en.プランまたは実績.プラン)
            更新キー = m請求計算情報.DB月単位情報_プラン.更新キー
        End With

        With adoObj
            ' All existing monthly plan rows for the key are deleted before the copies are
            ' inserted, so repeated runs do not duplicate rows.
            .GetRs_Update("T_予定管理_居宅月間", "[FK_プラン_メイン] = '" & Replace(プラン_Key, "'", "''") & "'")
            Do Until .EOF
                '削除
                .Delete()
                .Update()
                .MoveNext()
            Loop
        End With
        With adoObj
            ' The recordset is reopened after the deletes, and one row is appended per copied
            ' entry under the plan key. Helper assignments and the billing list are cleared in
            ' each copy.
            .GetRs_Update("T_予定管理_居宅月間", "[FK_プラン_メイン] = '" & Replace(プラン_Key, "'", "''") & "'")
            For Each 週間dat As c月間DB_データ In lst_週間DB_データ
                Dim s As New c月間DB_データ
                With s
                    .Clone(週間dat)
                    .FK_XXメイン = プラン_Key
                    .Clearヘルパーアサイン情報()
                    .課金情報_リスト = ""
                End With
                .Append()      ' データが１件もなかった場合、新規
                s.SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                .Update()
            Next
        End With


        With adoObj
            ' Unit-count plan rows are replaced the same way: delete everything for the key, then
            ' append one copy per actual entry.
            .GetRs_Update("T_予定管理_単位数管理", "[FK_メイン] = '" & Replace(プラン_Key, "'", "''") & "'")
            Do Until .EOF
                '削除
                .Delete()
                .Update()
                .MoveNext()
            Loop
        End With
        With adoObj
            .GetRs_Update("T_予定管理_単位数管理", "[FK_メイン] = '" & Replace(プラン_Key, "'", "''") & "'")
            For Each 所得計算 As c単位数管理DB_データ In m請求計算情報.DB単位数管理実績_リスト
                ' The new entry's month comes from 所得計算.年月, converted by 西暦YM_Int2Date月初.
                Dim 単位数管理 As New c単位数管理DB_データ(プラン_Key, 所得計算.FK_利用者, fc.d日付関係.西暦YM_Int2Date月初(所得計算.年月), 所得計算.サービス種類コード, 所得計算.FK_サービス提供事業所番号)
                With 単位数管理
                    .Clone(所得計算)
                    .FK_メイン = プラン_Key
                    .サービス提供_実績回収 = ""
                    .実績回収 = ""
                    ' In service-provision mode, プラン受取 is taken from the first existing plan entry
                    ' whose service type code (compared as integers) and provider number both
                    ' match.
                    If fc.Isサービス提供モード Then
                        If m請求計算情報.DB単位数管理プラン_リスト IsNot Nothing Then
                            For Each 所得 As c単位数管理DB_データ In m請求計算情報.DB単位数管理プラン_リスト
                                If fc.ToInt(所得.サービス種類コード, False) = fc.ToInt(単位数管理.サービス種類コード, False) AndAlso _
                                    所得.FK_サービス提供事業所番号 = 単位数管理.FK_サービス提供事業所番号 Then
                                    .プラン受取 = 所得.プラン受取
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End With
                .Append()      ' データが１件もなかった場合、新規
                Call 単位数管理.SaveData_Ado(adoObj)
                .Update()
            Next
        End With

        ' Any exception ends the method before this point, so success is reported only after all
        ' tables were written.
        Return True
    End Function

#Region "*** 医療系処理 ***"
    Private Sub ロック中のDB更新処理_実績からプランExtractedFor医療スケジュール(ByVal adoObj As cAdo, ByVal list表示中の医療スケジュール As List(Of c月間DB_データ))
        With adoObj
            ' All medical monthly plan rows under the current plan FK_メイン are deleted first.
            For Each 週間dat As cAdo In New SelectUpdate(c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), String.Format("[FK_メイン] = '{0}'", Replace(m請求計算情報_医療.DB月単位情報_予定.FK_メイン, "'", "''")), adoObj)
                '削除
                週間dat.Delete()
                週間dat.Update()
            Next
            ' 医療_請求_月単位情報
            Call .GetRs_Update(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), String.Format("[FK_メイン] = '{0}'", Replace(m請求計算情報_医療.DB月単位情報_予定.FK_メイン, "'", "''")))
            ' With no plan-side medical month row, a new one is built from the actual data with a
            ' new update key, and it replaces the held 予定 object. Otherwise the actual data is
            ' cloned in and the existing keys are put back.
            If .EOF Then
                Dim 予定dat As New c医療_請求_月単位情報(m請求計算情報_医療.DB月単位情報_実績.FK_利用者, m請求計算情報_医療.DB月単位情報_実績.対象年月)
                Call 予定dat.Clone(m請求計算情報_医療.DB月単位情報_実績)
                予定dat.更新キー = System.Guid.NewGuid.ToString
                m請求計算情報_医療.DB月単位情報_予定 = 予定dat
                .Append()      ' データが１件もなかった場合、新規
            Else
                Dim メインキー As String = m請求計算情報_医療.DB月単位情報_予定.FK_メイン
                Dim 更新キー As String = m請求計算情報_医療.DB月単位情報_予定.更新キー
                Call m請求計算情報_医療.DB月単位情報_予定.Clone(m請求計算情報_医療.DB月単位情報_実績)
                m請求計算情報_医療.DB月単位情報_予定.FK_メイン = メインキー
                m請求計算情報_医療.DB月単位情報_予定.更新キー = 更新キー
            End If
            ' The month row is saved before the schedules are copied, so the copies use its
            ' FK_メイン.
            m請求計算情報_医療.DB月単位情報_予定.SaveData_Ado(adoObj, False)

            Dim tmpリスト As New List(Of c医療_月間DB_データ)
            ' 週間医療計画情報
            For Each 週間dat In list表示中の医療スケジュール
                ' Each medical schedule is copied under the plan's FK_メイン with a fresh update key,
                ' then all copies are written through SelectAppend.
                Dim 予定dat As New c医療_月間DB_データ
                Call 予定dat.Clone(週間dat._医療_月間DB_データ)
                予定dat.FK_メイン = m請求計算情報_医療.DB月単位情報_予定.FK_メイン
                予定dat.更新キー = System.Guid.NewGuid.ToString
                tmpリスト.Add(予定dat)
            Next
            For Each 週間dat As cAdo In New SelectAppend(c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), adoObj)
                Call c医療_月間DB_データ.WriteDB_介護スケジュールリストから保存(週間dat, en.プランまたは実績.プラン, m請求計算情報_医療.DB月単位情報_予定.FK_メイン, tmpリスト)
            Next
        End With
    End Sub

    Private Sub クライアントForm_btn確定のロックClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("確定のロックを解除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Only the in-memory flag is cleared here; IsUpdate makes the next save write it, and the
        ' lock indicator is hidden straight away.
        m請求計算情報.DB月単位情報_プラン.確定済フラグ = False
        Me.IsUpdate = True
        クライアントForm.btn確定ロック中.Visible = False
    End Sub
#End Region

End Class
