' Drives the schedule screen's plan-state buttons (試算, 暫定, 確定) and a few related form events. A
' state button click first runs クライアントForm_btnプラン状態_Clicking. That method validates the request,
' may delete an old plan's data when a trial becomes provisional, chooses mプランの確定方法, and can
' cancel. If the click is not cancelled, クライアントForm_btnプラン状態_Click writes the new state, saves or
' builds the trial, and rebuilds the matching rows of cmb対象年月 and the index-aligned mCmb対象年月リスト.
' During that rebuild the combo's change handler is detached and then reattached, with
' mIsAdded_cmb対象年月 guarding against double subscription.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports fc.rc
Imports fc.fcConst
Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region "イベント"
#Region "イベント - スケジュールの変更時 　（けつのフォーカス移動イベント）"
    ''' <summary>
    ''' Detaches the shared focus handlers from the three schedule views and each listed
    ''' service-type button, then clears mIsAdded_Focusイベント. Because of the flag check, a second
    ''' call does nothing instead of removing handlers again.
    ''' </summary>
    Private Sub RemoveHandler_Focusイベント()
        If Me.mIsAdded_Focusイベント = False Then Exit Sub
        With クライアントForm
            RemoveHandler .My月間_スケジュールビュー1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
            RemoveHandler .My月間_短期系_福祉用具ビュー1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
            RemoveHandler .Myビュー_提供票1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
            RemoveHandler .btn種類_11._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_12._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_13._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_14._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_15._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_16._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_17._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_21._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_22._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_23._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_31._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_38._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_72._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_71._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_73._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_99._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_73_73._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_73_11._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_73_15._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_73_21._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            RemoveHandler .btn種類_73_13._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
        End With
        Me.mIsAdded_Focusイベント = False
    End Sub

#End Region

#Region "イベント - cmb対象年月_Click　（対象年月の変更時の再表示）"
    ''' <summary>
    ''' Attaches the year-month combo's SelectedIndexChanged handler only once. The flag stops
    ''' repeated calls from adding duplicate subscriptions, which would run the handler several
    ''' times for a single selection change.
    ''' </summary>
    Private Sub AddHandler_cmb対象年月()
        If Me.mIsAdded_cmb対象年月 = True Then Exit Sub
        If クライアントForm Is Nothing Then Exit Sub
        AddHandler クライアントForm.cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月_Click
        Me.mIsAdded_cmb対象年月 = True
    End Sub
    ''' <summary>
    ''' Counterpart of AddHandler_cmb対象年月. クライアントForm_btnプラン状態_Click calls it before rewriting combo
    ''' items, so the Remove, Insert and SelectedIndex changes made in code do not fire the
    ''' selection handler.
    ''' </summary>
    Private Sub RemoveHanlder_cmb対象年月()
        If Me.mIsAdded_cmb対象年月 = False Then Exit Sub
        If クライアントForm Is Nothing Then Exit Sub
        RemoveHandler クライアントForm.cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月_Click
        Me.mIsAdded_cmb対象年月 = False
    End Sub
#End Region

    ''' <summary>
    ''' Copies the billing-exclusion checkbox into the current billing month's record that is in 暫定
    ''' or 確定 state. If mCmb対象年月リスト has no such record, the handler returns before IsUpdate is set,
    ''' so nothing is marked as changed.
    ''' </summary>
    Private Sub クライアントForm_chk請求対象外Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '************************************************
        'チェックされたときは、データが保存されていなこと
        '************************************************
        Dim thisMonDb = c請求_月単位情報.Find(mCmb対象年月リスト, Me.m請求計算情報.請求年月_月初, en.プラン_状態.暫定または確定)
        If thisMonDb Is Nothing Then Exit Sub
        thisMonDb.請求外フラグ = CType(sender, CheckBox).Checked

        ' Only when the medical-insurance home-nursing switch is on is the flag mirrored to the
        ' medical actual record. There it is stored as the string "1" when checked and "" when
        ' not, rather than as the checkbox's Boolean.
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            If Me.m請求計算情報_医療 IsNot Nothing Then
                If m請求計算情報_医療.DB月単位情報_実績 IsNot Nothing Then
                    Me.m請求計算情報_医療.DB月単位情報_実績.請求外フラグ = CStr(VB.IIf(CType(sender, CheckBox).Checked, "1", ""))
                End If
            End If
        End If
        '変更されたことを登録
        Me.IsUpdate = True
    End Sub
    ''' <summary>
    ''' □計画書と実績との違い（すべて表示 OR 相違のみ表示）
    '''     試験中
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub クライアントForm_chk計画書または実績またはプラン参照_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' When the box is checked, builds the schedules to show alongside the current ones. In
        ' weekly view these are the 週間計画書 entries plus 48 activity strings. In monthly view they
        ' are the opposite side of the current mode: actuals while a plan is shown, the plan while
        ' actuals are shown. When the box is unchecked, an empty list is passed on.
        Dim chk As System.Windows.Forms.CheckBox
        ' The bound 47 gives 48 slots (0 to 47). The weekly copy loop reads that many entries from
        ' DB週間計画書_活動状況リスト, so that list must hold at least 48 items.
        Dim 計画書(47) As String
        計画書 = fc.s文字関係.RedimPreserve(計画書, 47)

        Dim gp月間予定 As New List(Of c表示用スケジュール_共通)
        chk = CType(sender, System.Windows.Forms.CheckBox)
        If chk.Checked Then
            If mView表示形式 = en.View表示形式.週間 Then
                '計画書を表示
                gp月間予定 = c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(Me.m請求計算情報.DB週間計画書_リスト)
                For i = 0 To 計画書.Length - 1
                    計画書(i) = Me.m請求計算情報.DB週間計画書_活動状況リスト(i)
                Next
            ElseIf mView表示形式 = en.View表示形式.月間 Then
                '実績を表示
                gp月間予定 = c表示用スケジュール_共通.Create月間スケジュールリスト(Me.m請求計算情報.DB月間実績_リスト, Me.m請求計算情報.DBサービス開始終了_記録ListOfリスト)

                ' Replaces the actual-based list just built: in actual mode the paired data is the
                ' plan, so the first list is discarded.
                If Me.Is実績 Then    '実績の場合はプランを表示
                    gp月間予定 = c表示用スケジュール_共通.Create月間スケジュールリスト(Me.m請求計算情報.DB月間プラン_リスト, Me.m請求計算情報.DBサービス開始終了_記録ListOfリスト)
                End If
            End If
        End If

        ' The checkbox value is stored separately for each view. The display call runs whether or
        ' not the box is checked, so unchecking sends the empty list. Any other view format, such
        ' as カレンダー, does nothing here.
        If mView表示形式 = en.View表示形式.週間 Then
            Me.mChk計画書Value = chk.Checked
            Call dispView週間_計画書表示(gp月間予定, 計画書)
        ElseIf mView表示形式 = en.View表示形式.月間 Then
            Me.mChkプランまたは実績Value = chk.Checked
            Call dispView月間_ペアとなるプランまたは実績表示(gp月間予定)
        End If
    End Sub

#End Region

#Region "機能"
    ''' <summary>
    ''' 現在Loadしている医療訪問看護データの月間期間と、Load中の対象年月の期間が重複していないならFalseを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function is医療訪問看護_期間内チェックOK() As Boolean
        ' Picks the medical month record that matches the screen's mode (予定 for plans, 実績 for
        ' actuals) and delegates the period check to it. With no medical billing data loaded, it
        ' returns True.
        If Me.m請求計算情報_医療 IsNot Nothing Then
            Dim t請求月単位情報_医療 As c医療_請求_月単位情報 = Me.m請求計算情報_医療.DB月単位情報_予定
            If Me.Is実績 Then t請求月単位情報_医療 = Me.m請求計算情報_医療.DB月単位情報_実績

            Return Me.m請求計算情報_医療.is期間指定あり_医療訪問看護_期間内チェックOK(t請求月単位情報_医療, Me.Is実績)
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' 同一都道府県(介護と医療）で出されている加算が費用が発生した時に「介護と医療で同一都道府県後は重複不可」に該当するにも関わらず、どちらも算定されている場合はエラー（False)を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function f_Is介護と医療加算OK_訪問看護() As Boolean
        ' Returns True without checking when the medical home-nursing switch is off or no medical
        ' data is loaded. Otherwise it pairs the care and medical month records of the same mode,
        ' plan with 予定 or actual with 実績, and passes them to f_Check加算重複_訪問看護.
        If Not mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then Return True
        If Me.m請求計算情報_医療 IsNot Nothing Then
            Dim t請求月単位情報_介護 As c請求_月単位情報 = Me.m請求計算情報.DB月単位情報_プラン
            Dim t請求月単位情報_医療 As c医療_請求_月単位情報 = Me.m請求計算情報_医療.DB月単位情報_予定
            If Me.Is実績 Then
                t請求月単位情報_介護 = Me.m請求計算情報.DB月単位情報_実績
                t請求月単位情報_医療 = Me.m請求計算情報_医療.DB月単位情報_実績
            End If

            Return Me.f_Check加算重複_訪問看護(t請求月単位情報_介護, t請求月単位情報_医療)
        Else
            Return True
        End If
    End Function
#Region "イベント - btnプラン状態_Click　（状態ボタンのクリック）"
    ''' <summary>
    ''' Pre-click validation for the state buttons. Setting isCancel stops the click; returning
    ''' without setting it lets クライアントForm_btnプラン状態_Click apply the state. mプランの確定方法 is reset first
    ''' so an earlier click's value cannot carry over, and it is set again only on the 確定 paths.
    ''' </summary>
    Private Sub クライアントForm_btnプラン状態_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Me.mプランの確定方法 = en.プランの確定方法.なし
        If f_Is期間のAll重複チェック(Me.m請求計算情報._p予定または実績_月間DBデータ_リスト, False) Then
            isCancel = True
            Exit Sub
        End If
        ' Records that the period-overlap check already ran for this click; the Click handler
        ' resets this to False after its save attempt.
        Me.mIs期間の重複チェック済み = True

        Dim is試行期間外で更新した = False
        If クライアントForm.cmb対象年月.SelectedIndex < 0 Then
            isCancel = True
            Exit Sub
        End If

        Dim del_XXメイン As c請求_月単位情報 = Nothing
        Dim sts As String           '状態
        Dim up対象年月Python As String
        Dim msg As String = ""
        Dim updTime As DateTime = Nothing
        ' Stops when another user has saved this data since it was loaded, showing that PC and the
        ' update time in Japanese era format.
        If Me.Is他のユーザにすでに更新されているかのチェック(msg, updTime) Then
            PropMsg.Show("1811", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", msg, fc.d日付関係.和暦YMDHM(updTime)))
            isCancel = True
            Exit Sub
        End If
        ' The button text is the requested state, 試算, 暫定 or 確定. Any other text skips the
        ' state-specific checks and goes straight to the common confirmation question.
        sts = sender._My文字列
        del_XXメイン = Nothing
        '======================================================================
        '請求状態を「試算以外」へ変更する場合は、実績データの存在チェックを行う
        '======================================================================
        If sts = "試算" Then
            '"試算"中の状態を確定するとき、「試算」が消えるため、次に確定操作をしたとき、実績が作られる。
            '回避するため。
            del_XXメイン = c請求_月単位情報.Find(Me.mCmb対象年月リスト, Me.m請求計算情報.請求年月_月初, en.プラン_状態.試算)

            ' A billing month may hold only one trial. If a trial already exists and the selected
            ' row is that trial, the click is cancelled silently. If a trial exists but another
            ' row is selected, message 3502 is shown. With no trial yet, the click proceeds.
            Dim thisTukiDb = Me.mCmb対象年月リスト(クライアントForm.cmb対象年月.SelectedIndex)
            If del_XXメイン IsNot Nothing AndAlso thisTukiDb.XX_状態 = "試算" Then
                isCancel = True
                Exit Sub
            Else
                If del_XXメイン IsNot Nothing Then
                    PropMsg.Show("3502", MsgBoxStyle.OkOnly, sts)
                    isCancel = True
                    Exit Sub
                End If
            End If
        ElseIf sts = "暫定" Then
            '試算→暫定"のスケジュールの場合、"試算"を" 削除
            del_XXメイン = c請求_月単位情報.Find(Me.mCmb対象年月リスト, Me.propSelected_Cmb対象年月.内部キー)
            ' If the selected record is already provisional there is nothing to change. If it is
            ' the trial, the month's provisional or confirmed record is looked up so the trial can
            ' replace it; a confirmed record blocks this with message 7302.
            If del_XXメイン.XX_状態 = "暫定" Then
                isCancel = True
                Exit Sub
            ElseIf del_XXメイン.XX_状態 = "試算" Then
                del_XXメイン = c請求_月単位情報.Find(Me.mCmb対象年月リスト, Me.m請求計算情報.請求年月_月初, en.プラン_状態.暫定または確定)
                If del_XXメイン IsNot Nothing Then
                    If del_XXメイン.XX_状態 = "確定" Then
                        PropMsg.Show("7302", MsgBoxStyle.OkOnly, "")
                        isCancel = True
                        Exit Sub
                    End If

                    ' The old provisional plan counts as having data if it has at least one
                    ' monthly row or, failing that, one weekly row. With neither, the deletes are
                    ' skipped and the common confirmation question below is asked instead. Keys
                    ' are embedded with single quotes doubled.
                    Dim ado As cAdo = fc.AdoObj_Seq
                    ado.GetRs_SelectAll("T_予定管理_居宅月間", String.Format("[FK_プラン_メイン] = '{0}'", Replace(del_XXメイン.PK_XXメイン, "'", "''")), "")
                    Dim isプランDataThere As Boolean = False
                    If Not ado.EOF Then
                        isプランDataThere = True
                    Else
                        ado.GetRs_SelectAll("T_予定管理_居宅週間", String.Format("[FK_プラン_メイン] = '{0}'", Replace(del_XXメイン.PK_XXメイン, "'", "''")), "")
                        If Not ado.EOF Then
                            isプランDataThere = True
                        End If
                    End If
                    If isプランDataThere Then
                        '「実績マスター」を削除します。よろしいですか？
                        If PropMsg.Show("7303", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                            isCancel = True
                            Exit Sub
                        End If
                        '"試算"データで必要な情報の取得　**************************************************************
                        Dim 相手メインKey As String = ""
                        ' Finds the actual-record main key for the same user and month, so the
                        ' actual tables tied to the old plan are removed along with it. An empty
                        ' key means no actual record exists, and only the plan tables are deleted.
                        ado.GetRs(String.Format("Select [PK_実績_メイン] From [{0}] {1} [FK_利用者] = '{2}' And [実績_対象年月] = '{3}'", "T_実績管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), Replace(del_XXメイン.FK_利用者, "'", "''"), del_XXメイン.XX_対象年月))

                        If Not ado.EOF Then
                            相手メインKey = ado.GetString("PK_実績_メイン")
                        End If
                        '**********************************************************************************************
                        Dim bIsRecLocked As Boolean = False
                        ' Every delete runs on the connection returned by the user-level lock.
                        ' bIsRecLocked becomes True only after all statements have run; in that
                        ' case the lock is released normally, otherwise it is cancelled and the
                        ' record keys are logged. A failure also sets isCancel, so the state
                        ' change stops.
                        ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                        Try
                            ado.ExecCmd(String.Format("Delete From [{0}] {1} [PK_プラン_メイン] = '{2}'", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), Replace(del_XXメイン.PK_XXメイン, "'", "''")), False)
                            ado.ExecCmd(String.Format("Delete From [{0}] {1} [FK_プラン_メイン] = '{2}'", "T_予定管理_居宅週間", mAdo.AdoMakeSqlWhere("", False), Replace(del_XXメイン.PK_XXメイン, "'", "''")), False)
                            ado.ExecCmd(String.Format("Delete From [{0}] {1} [FK_プラン_メイン] = '{2}'", "T_予定管理_居宅月間", mAdo.AdoMakeSqlWhere("", False), Replace(del_XXメイン.PK_XXメイン, "'", "''")), False)
                            ado.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", "T_予定管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), Replace(del_XXメイン.PK_XXメイン, "'", "''")), False)
                            If "" <> 相手メインKey Then
                                '実績データを削除する
                                ado.ExecCmd(String.Format("Delete From [{0}] {1} [PK_実績_メイン] = '{2}'", "T_実績管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), Replace(相手メインKey, "'", "''")), False)
                                ado.ExecCmd(String.Format("Delete From [{0}] {1} [FK_実績_メイン] = '{2}'", "T_実績管理_居宅_月間", mAdo.AdoMakeSqlWhere("", False), Replace(相手メインKey, "'", "''")), False)
                                ado.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), Replace(相手メインKey, "'", "''")), False)
                            End If

                            bIsRecLocked = True
                        Catch ex As Exception
                            PropLog.ErrCatchMsg = "DBエラー発生 - " & ex.Message & vbCr & vbCr & ex.StackTrace
                            isCancel = True
                        Finally
                            If bIsRecLocked Then
                                mLock.UnLockDB(ado, "", DateTime.MinValue)
                            Else
                                mLock.CancelLockDB(ado)
                                PropLog.ExceptionLog("プラン状態Clicking()：P=" & del_XXメイン.PK_XXメイン & ", FK_利用者=" & del_XXメイン.FK_利用者 & " ")
                            End If
                        End Try
                        ' After the deletes succeed, returning here leaves isCancel False. The
                        ' click handler then goes on to turn this trial plan into the provisional
                        ' one, and skips the normal yes/no question further down.
                        Return
                    End If
                End If
            End If
        ElseIf sts = "確定" Then                         'プラン状態が、"暫定"から"確定"に変更する時の処理

            ' 確定 path. In plan mode the checks below run in order. The first two can be overridden
            ' by holding Shift as their message box is closed, which leaves isCancel False and
            ' continues.
            del_XXメイン = c請求_月単位情報.Find(Me.mCmb対象年月リスト, Me.propSelected_Cmb対象年月.内部キー)

            If Me.Isプラン Then
                If Not is医療訪問看護_期間内チェックOK() Then
                    VB.MsgBox("医療訪問看護スケジュールが指示書の期間外のため、確定できません")
                    If My.Computer.Keyboard.ShiftKeyDown Then
                    Else
                        isCancel = True : Exit Sub
                    End If
                End If

                If Not f_Is介護と医療加算OK_訪問看護() Then
                    VB.MsgBox("【訪問看護】重複算定不可の加算が介護と医療の両方で算定されているため、確定できません。")
                    If My.Computer.Keyboard.ShiftKeyDown Then
                    Else
                        isCancel = True : Exit Sub
                    End If
                End If

                ' When the month's actuals are locked (確定済フラグ), answering Yes exits with
                ' 実績を変更せずに確定のみ and no cancel. The click then proceeds without the later yes/no
                ' question or dlgプランの確定, and the remaining checks, including the already-確定 check
                ' below, are skipped.
                If Me.m請求計算情報.DB月単位情報_プラン.確定済フラグ Then
                    If VB.MsgBox("対象年月の実績は「ロック」状態のため、実績に対する上書きはできません。" & vbCr & vbCr & "スケジュールの確定のみ行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Me.mプランの確定方法 = en.プランの確定方法.実績を変更せずに確定のみ
                        Exit Sub
                    Else
                        isCancel = True : Exit Sub
                    End If
                End If
                ' Only the first actual record with a non-empty 実績回収 or サービス提供_実績回収 matters,
                ' because every answer exits. Yes confirms without changing actuals; No cancels.
                ' For example, if only the second record has 実績回収 set, message 3582 is asked once
                ' and the loop ends.
                For Each t実績DB As c単位数管理DB_データ In Me.m請求計算情報.DB単位数管理実績_リスト
                    With t実績DB
                        '１．実績記録が修正済の場合
                        If "" <> .実績回収 Then
                            '「実績回収」で修正が行われています。当該スケジュールを「確定」しても、記録への 再反映はされません。
                            '『実績回収』が反映されているデータがあります。
                            '           └　実績に基づいたプランとして確定しますか？
                            If PropMsg.Show("3582", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                Me.mプランの確定方法 = en.プランの確定方法.実績を変更せずに確定のみ
                                Exit Sub
                            Else
                                isCancel = True
                                Exit Sub
                            End If
                        End If
                        '２．直接修正の場合
                        If "" <> .サービス提供_実績回収 Then
                            '『サービス提供実績記録』の「修正で「実績欄」の内容が変更に なっています。
                            '当該スケジュールを確定しても記録への再反映はされません。
                            '『実績回収』で修正したスケジュールがあります。
                            '           └実績に基づいたプランとして確定しますか？
                            If PropMsg.Show("3583", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                                Me.mプランの確定方法 = en.プランの確定方法.実績を変更せずに確定のみ
                                Exit Sub
                            Else
                                isCancel = True
                                Exit Sub
                            End If
                        End If
                    End With
                Next
            End If
            ' Reached in actual mode, or in plan mode when no earlier check returned. Confirming
            ' an already confirmed record is ignored, and confirming a trial is refused with 7301;
            ' only a provisional record goes on.
            If del_XXメイン.XX_状態 = "確定" Then
                isCancel = True
                Exit Sub
            ElseIf del_XXメイン.XX_状態 = "試算" Then
                PropMsg.Show("7301", MsgBoxStyle.OkOnly, "")
                isCancel = True
                Exit Sub
            End If
        End If

        ' Builds the common yes/no question with プラン or 実績 depending on the mode. For example,
        ' confirming a plan asks プラン状態を『確定』にしますか？.
        up対象年月Python = "プラン"
        If Me.Is実績 Then
            up対象年月Python = "実績"
        End If
        If MsgBox(String.Format(up対象年月Python + "状態を『{0}』にしますか？", sts), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            isCancel = True
            Exit Sub
        End If
        ' Only plan confirmation opens dlgプランの確定. Its preset method is "3"; when fc.Is居宅介護支援のみ is
        ' False, the changed-only option is enabled and "1" becomes the preset. The lock setting
        ' defaults from the cached initial values. On OK, the chosen radio button sets mプランの確定方法
        ' and CheckBox1 is written to 確定済フラグ.
        If sts = "確定" Then
            Me.mプランの確定方法 = en.プランの確定方法.なし
            If Me.Isプラン Then

                Dim di As New dlgプランの確定()
                With di
                    .プランの確定方法 = "3"
                    If Not (fc.Is居宅介護支援のみ) Then
                        .radio確定_変更があるスケジュールのみ更新.Enabled = True
                        .プランの確定方法 = "1"
                    End If

                    .確定のロック = False
                    If mCashManager.m初期値情報 IsNot Nothing Then
                        If mCashManager.m初期値情報.予定_初期値_確定ロック Then
                            .確定のロック = True
                        End If
                    End If

                    If di.ShowDialog() = DialogResult.OK Then
                        If .radio確定_変更があるスケジュールのみ更新.Checked Then
                            Me.mプランの確定方法 = en.プランの確定方法.内容が異なるもののみ更新
                        ElseIf .radio確定_実績は変更せず.Checked Then
                            Me.mプランの確定方法 = en.プランの確定方法.実績を変更せずに確定のみ
                        ElseIf .radio確定_再作成.Checked Then
                            Me.mプランの確定方法 = en.プランの確定方法.プランから実績を再作成
                        End If
                        If Me.m請求計算情報.DB月単位情報_プラン IsNot Nothing Then
                            Me.m請求計算情報.DB月単位情報_プラン.確定済フラグ = .CheckBox1.Checked
                        End If
                    Else
                        ' Closing the dialog without OK cancels the whole state change.
                        VB.MsgBox("『確定』は、取り消されました。")
                        isCancel = True
                        Exit Sub
                    End If
                End With
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Scans the month's schedules for home-nursing entries (service type 13) that do not match the
    ''' user's 定期巡回 status. A 対象_13_サービス種別 of 0 is flagged for a 定期巡回 user, and any other value is
    ''' flagged for a normal user. Entries carrying medical data are skipped. Returns "" when
    ''' nothing is flagged; otherwise it returns the message of the last mismatch, since each match
    ''' overwrites ret.
    ''' </summary>
    Private Function f_do訪問看護_妥当性エラー_メッセージ(ByVal i月間スケジュール_リスト As List(Of c月間DB_データ)) As String
        Dim ret As String = ""
        Dim 利用者情報 = mCashManager.Get利用者情報(Me.mSelected利用者Key)

        '利用者情報が定期巡回の利用者で訪問看護で
        '通常の訪問看護で請求する利用者が定期巡回を請求していたらアラートを出す
        '<訪問看護　定期巡回　未請求エラー>
        '   究極的には、定期巡回の場合、訪問看護（定期巡回）を選択してくださいとエラー（警告）を出させる。
        For Each tt In i月間スケジュール_リスト
            With tt
                If tt._医療_月間DB_データ IsNot Nothing Then
                    Continue For
                End If

                If 13 = .Intサービス種類 Then
                    Dim iサービス種類 As Integer = fc.ToInt(.対象_13_サービス種別, False)

                    Select Case iサービス種類
                        Case Is = 0
                            If 利用者情報.Is定期巡回の利用者 Then
                                ret = "定期巡回の利用者に対し「通常の訪問看護」のスケジュールが存在します。"
                            End If
                        Case Else
                            If 利用者情報.Is定期巡回の利用者 Then
                            Else
                                ret = "通常の利用者に対し「訪問看護(定期巡回)」のスケジュールが存在します。"
                            End If
                    End Select
                End If
            End With
        Next

        Return ret
    End Function
    Private Sub クライアントForm_btnプラン状態_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Applies a state change that passed クライアントForm_btnプラン状態_Clicking. The cache is reloaded
        ' first, then the selected combo row's record is looked up. A missing selection or record
        ' only asserts and returns, leaving the state unchanged.
        mCashManager.ReloadCashData(False)
        Dim selectd対象年月 As cComboData
        Dim ret対象年月 As Boolean
        Dim del_XXメイン As c請求_月単位情報
        Dim i As Integer

        With Me.クライアントForm
            selectd対象年月 = TryCast(.cmb対象年月.SelectedItem, cComboData)
            If selectd対象年月 Is Nothing Then
                fc._Assert(selectd対象年月 IsNot Nothing, "cmb対象年月 が未選択なのに、プラン状態がクリックされた")
                Exit Sub
            End If

            del_XXメイン = c請求_月単位情報.Find(Me.mCmb対象年月リスト, selectd対象年月.内部キー)
            If del_XXメイン Is Nothing Then
                fc._Assert(del_XXメイン IsNot Nothing, "XXメイン データがList内に存在しない - " & selectd対象年月.表示テキスト情報(0).表示テキスト)
                Exit Sub
            End If
            ' The handler stays detached until the rebuild ends; each exit after this point,
            ' including the failure exit, reattaches it.
            RemoveHanlder_cmb対象年月()

            ' Works out the transition from the button and the record's state before that state is
            ' overwritten. The 試算 button gives 暫定から試算, and leaving a trial gives 試算から暫定. Anything
            ' else starts as 暫定のまま and becomes 暫定から確定 only after a successful 確定 save.
            mプラン状態の遷移 = en.プラン状態の遷移.暫定のまま
            If CType(sender, MyButton)._My文字列 = "試算" Then
                mプラン状態の遷移 = en.プラン状態の遷移.暫定から試算
            Else
                If del_XXメイン.XX_状態 = "試算" Then
                    mプラン状態の遷移 = en.プラン状態の遷移.試算から暫定
                End If
            End If

            ' The record takes the requested state before saving, so the save writes it. A trial
            ' is built by createプラン_試算, and any other state is saved by InvokeSaveData. If that
            ' save fails while the transition is 暫定のまま, the record is set back to 暫定; for example,
            ' a failed 確定 leaves it 暫定 in the list.
            del_XXメイン.XX_状態 = CType(sender, MyButton)._My文字列

            Dim is試算のOKチェックOK As Boolean = False
            ret対象年月 = False
            If del_XXメイン.XX_状態 = "試算" Then
                ret対象年月 = createプラン_試算()
                If ret対象年月 Then
                    is試算のOKチェックOK = True
                End If
            Else
                ret対象年月 = InvokeSaveData(False)
                If ret対象年月 Then
                    If del_XXメイン.XX_状態 = "確定" Then
                        mプラン状態の遷移 = en.プラン状態の遷移.暫定から確定
                    End If
                Else
                    If mプラン状態の遷移 = en.プラン状態の遷移.暫定のまま Then
                        del_XXメイン.XX_状態 = "暫定"
                    End If
                End If
            End If
            mIs期間の重複チェック済み = False
            If ret対象年月 = False Then
                AddHandler_cmb対象年月()
                Exit Sub
            End If
            If ret対象年月 Then
                ' Finds the combo row whose 内部キー equals the record's 更新キー and replaces it, while
                ' the combo is hidden, with a freshly built row at the same index. mCmb対象年月リスト and
                ' the combo items stay index-aligned, and the inserts and removals below rely on
                ' that.
                selectd対象年月 = del_XXメイン.MakeCombo行情報()
                For i = 0 To .cmb対象年月.Items.Count - 1
                    selectd対象年月 = CType(.cmb対象年月.Items(i), cComboData)
                    If selectd対象年月.内部キー = del_XXメイン.更新キー Then
                        .cmb対象年月.Visible = False
                        .cmb対象年月.Items.Remove(selectd対象年月)
                        selectd対象年月 = del_XXメイン.MakeCombo行情報()
                        .cmb対象年月.Items.Insert(i, selectd対象年月)
                        .cmb対象年月.SelectedItem = selectd対象年月
                        If Me.mプラン状態の遷移 = en.プラン状態の遷移.暫定から試算 Then
                            ' When going to a trial, a blank record for the billing month with an
                            ' empty 更新キー and a (なし) row are inserted at index i in both lists.
                            ' This moves the trial row to i+1.
                            del_XXメイン = New c請求_月単位情報(Me.mSelected利用者Key, fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初))
                            del_XXメイン.XX_対象年月 = fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初)
                            del_XXメイン.更新キー = ""
                            selectd対象年月 = New cComboData(String.Format("{0}       (なし)", fc.d日付関係.和暦YM(del_XXメイン.XX_対象年月_Date, False)), "")
                            Me.mCmb対象年月リスト.Insert(i + 0, del_XXメイン)
                            .cmb対象年月.Items.Insert(i + 0, selectd対象年月)

                        ElseIf Me.mプラン状態の遷移 = en.プラン状態の遷移.試算から暫定 Then
                            ' When leaving a trial, the month's extra non-trial row next to the
                            ' converted one is dropped. If the row at i-1 has the same month and
                            ' is not a trial, it is removed and the converted row, now at i-1, is
                            ' selected. Otherwise the test at i passes because that row is the
                            ' converted record itself, and the row at i+1, asserted to be the same
                            ' month, is removed.
                            If 0 < i AndAlso Me.mCmb対象年月リスト(i - 1).XX_対象年月 = del_XXメイン.XX_対象年月 AndAlso Me.mCmb対象年月リスト(i - 1).XX_状態 <> "試算" Then
                                Me.mCmb対象年月リスト.RemoveAt(i - 1)
                                .cmb対象年月.Items.RemoveAt(i - 1)
                                .cmb対象年月.SelectedIndex = i - 1
                            ElseIf i < .cmb対象年月.Items.Count - 1 AndAlso Me.mCmb対象年月リスト(i - 0).XX_対象年月 = del_XXメイン.XX_対象年月 AndAlso Me.mCmb対象年月リスト(i - 0).XX_状態 <> "試算" Then
                                fc._Assert(Me.mCmb対象年月リスト(i - 0).XX_対象年月 = Me.mCmb対象年月リスト(i + 1).XX_対象年月, _
                                        "「試算」のプランの直後に同一対象年月の「(なし)」行が存在しない - " & _
                                        fc.d日付関係.西暦YMD(Me.mCmb対象年月リスト(i).XX_対象年月_Date) & " <> " & _
                                        fc.d日付関係.西暦YMD(Me.mCmb対象年月リスト(i + 1).XX_対象年月_Date))
                                Me.mCmb対象年月リスト.RemoveAt(i + 1)
                                .cmb対象年月.Items.RemoveAt(i + 1)
                                .cmb対象年月.SelectedIndex = i
                            End If
                        End If

                        .cmb対象年月.Visible = True
                        If ret対象年月 AndAlso Me.mプラン状態の遷移 = en.プラン状態の遷移.暫定から確定 Then
                            is試算のOKチェックOK = True
                        End If
                        Exit For
                    End If
                Next
                dispボタン_プラン状態()

                ' After a successful trial build or any 確定 click, the screen counts as saved and
                ' IsUpdate is cleared; a change to 暫定 leaves IsUpdate set.
                If is試算のOKチェックOK OrElse CType(sender, MyButton)._My文字列 = "確定" Then
                    Me.IsUpdate = False
                Else
                    Me.IsUpdate = True
                End If
                ' Keeps the current mode's in-memory month record in step with the new state. Only
                ' a fresh plan confirmation stamps today's date as 最終確定日時, recalculates billing,
                ' redraws the view and reinitialises the buttons.
                If Me.Isプラン Then
                    Me.m請求計算情報.DB月単位情報_プラン.XX_状態 = CType(sender, MyButton)._My文字列
                    If Me.mプラン状態の遷移 = en.プラン状態の遷移.暫定から確定 Then
                        Me.m請求計算情報.DB月単位情報_プラン.最終確定日時 = fc.d日付関係.当日()
                        calcInit請求計算(False)
                        calc請求計算(True)
                        dispViewMain()
                        initボタン(Me.m請求計算情報.DB月単位情報_プラン, False)
                    End If
                Else
                    Me.m請求計算情報.DB月単位情報_実績.XX_状態 = CType(sender, MyButton)._My文字列
                End If
                AddHandler_cmb対象年月()

                Dim 対象年月Python As String = "プラン"
                If Me.Is実績 Then
                    対象年月Python = "実績"
                    ' In actual mode, the 請求対象外 label is shown only while the actuals are 暫定.
                    .lbl請求対象外.Visible = (CType(sender, MyButton)._My文字列 = "暫定")
                End If
                Me.mプラン状態の遷移 = en.プラン状態の遷移.暫定のまま
            End If
        End With
    End Sub
    ''' <summary>
    ''' The clicked row's 内部キー holds an index into m事業所別_表示用単位数リスト. That entry's service type and
    ''' office number select the matching schedules in the monthly or calendar view; other views
    ''' change nothing. The type list's selection is cleared first.
    ''' </summary>
    Private Sub クライアントForm_事業所別単位数リストClick(ByVal Index As Integer, ByRef obj As cComboData)
        クライアントForm.lst種類別_月間スケジュール.ListIndex = -1

        Dim sel = obj
        Dim iIndex As Integer = fc.ToInt(sel.内部キー, False)
        Dim dt As c表示用_事業所別単位数 = Me.m事業所別_表示用単位数リスト(iIndex)
        With dt
            '選択している事業所の色で事業所を選択する
            Select Case Me.mView表示形式
                Case en.View表示形式.月間
                    クライアントForm.My月間_スケジュールビュー1.SelectSchedule(.サービス種類, .FK_事業所番号)

                    クライアントForm.My月間_短期系_福祉用具ビュー1.Refresh()


                Case en.View表示形式.カレンダー
                    クライアントForm.Myビュー_月間_カレンダー1.SelectSchedule(.サービス種類, .FK_事業所番号)

            End Select
        End With
        クライアントForm.lst種類別_月間スケジュール.Refresh()
    End Sub
#End Region


End Class
