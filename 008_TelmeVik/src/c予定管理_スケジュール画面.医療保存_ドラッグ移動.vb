' Persists the medical-insurance part of a monthly schedule and drives several events of the
' schedule screen. InvokeSaveDataExtractedFor医療 takes the main billing records and the
' medical-only weekly and monthly lists. Through SelectUpdate and SelectAppend on one shared cAdo
' object, it updates or appends the monthly summary row, rewrites child weekly and monthly rows,
' and deletes stale ones; in plan mode it can also copy the plan into the 実績 tables. The other
' members handle deletion, the category list click sequence (using mIs画面切替え直前 and the focus
' handlers), painting of the blue line picture boxes, and a drag button. On each mouse move, that
' button's size and target view are recomputed from mDragSyuruiStartXY, mView表示形式 and
' mSyuruiFocusNo.
Imports TelmeVik.en

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    '-------------------------
    '-------------------------

#Region "保存用SQLロード＆セーブ"

    ''' <summary>
    ''' Works in two phases on the same adoObj. First, when mプランの確定方法 is なし or 実績を変更せずに確定のみ, it
    ''' saves the summary and monthly list of the current side, plan or 実績 as chosen by Me.Is実績.
    ''' Then, by Isプラン or Is実績, it handles weekly rows, copies the plan to 実績, or cleans up. The
    ''' is医療データあり argument is only a starting value; each branch recomputes it before use.
    ''' </summary>
    Private Sub InvokeSaveDataExtractedFor医療(ByVal mainData As c請求_月単位情報,
                                               ByVal jissekiMain As c請求_月単位情報,
                                               ByVal adoObj As cAdo,
                                               ByVal is医療データあり As Boolean,
                                               ByVal w医療スケジュールのみの週間_リスト As List(Of c週間DB_データ),
                                               ByVal w医療スケジュールのみの月間_予定リスト As List(Of c月間DB_データ),
                                               ByVal w医療スケジュールのみの月間_実績リスト As List(Of c月間DB_データ))
        '-----------------------------------------
        '医療訪問看護：データ入力要素がある場合
        '-----------------------------------------
        If (mプランの確定方法 = en.プランの確定方法.なし OrElse
            mプランの確定方法 = en.プランの確定方法.実績を変更せずに確定のみ) Then
            ' These defaults describe the plan side; when Is実績 is set, the If below switches all
            ' four values to the 実績 side, so one save path serves both.
            Dim main医療 As c医療_請求_月単位情報 = m請求計算情報_医療.DB月単位情報_予定
            Dim w医メインKey As String = mainData.PK_XXメイン
            Dim m医療_月間リスト As List(Of c医療_月間DB_データ) = m請求計算情報_医療.DB月間予定_リスト
            Dim pl As en.プランまたは実績 = プランまたは実績.プラン
            If Me.Is実績 Then
                main医療 = m請求計算情報_医療.DB月単位情報_実績
                w医メインKey = main医療.FK_メイン
                ' An empty FK_メイン on the 実績 summary means it is not yet tied to a main record, so
                ' the key of jissekiMain is used instead.
                If "" = w医メインKey Then
                    w医メインKey = jissekiMain.PK_XXメイン
                End If
                m医療_月間リスト = m請求計算情報_医療.DB月間実績_リスト
                pl = プランまたは実績.実績
            End If
            ' Data counts as present if any of three checks holds, tested in order: entered
            ' values, at least one monthly row, or a pending 療養費 detail update. For example, no
            ' input and zero rows with Is療養費明細Update True still leads to a save.
            is医療データあり = main医療._Isデータ入力あり
            If (Not is医療データあり) Then
                is医療データあり = (0 < m医療_月間リスト.Count)
            End If
            If (Not is医療データあり) Then
                is医療データあり = main医療.Is療養費明細Update
            End If
            If is医療データあり Then
                ' Header fields come from the main billing record and amounts from the medical
                ' calculation totals, so the saved summary matches what was calculated.
                main医療.FK_メイン = w医メインKey
                main医療.FK_利用者 = mainData.FK_利用者
                main医療.状態 = mainData.XX_状態
                main医療.対象年月 = mainData.XX_対象年月
                main医療.請求金額 = m請求計算情報_医療._合計_請求金額
                main医療.保険給付額 = m請求計算情報_医療._合計_保険分
                main医療.公費請求額 = m請求計算情報_医療._合計_公費分
                main医療.利用者負担額 = m請求計算情報_医療._合計_利用者負担分
                ' A new GUID is set only when no 更新キー exists, so an already saved record keeps its
                ' key.
                If "" = main医療.更新キー Then main医療.更新キー = System.Guid.NewGuid.ToString
                Dim main医療_IsExists As Boolean = False
                ' Upsert: every row matching FK_メイン is overwritten; if the loop finds none, the
                ' flag stays False and one new row is appended below.
                For Each w対象 In New SelectUpdate(c医療_請求_月単位情報.get__TBL名(pl), String.Format("[FK_メイン] = '{0}'",
                                                   main医療.FK_メイン), adoObj)
                    main医療_IsExists = True
                    main医療.SaveData_Ado(w対象, False)
                Next
                If main医療_IsExists = False Then
                    For Each w新規 In New SelectAppend(c医療_請求_月単位情報.get__TBL名(pl), adoObj)
                        w新規.Append()
                        ' After Append, the new row gets the resolved main key and always a fresh
                        ' GUID, replacing any key assigned above.
                        main医療.FK_メイン = w医メインKey
                        main医療.更新キー = System.Guid.NewGuid.ToString
                        main医療.SaveData_Ado(w新規, False)
                    Next
                End If
                ' Monthly child rows are written under the same main key and the same plan/実績 side
                ' as the summary.
                c医療_月間DB_データ.WriteDB_介護スケジュールリストから保存(
                                  adoObj, pl, w医メインKey, m医療_月間リスト)
            End If
        End If

        '-----------------------------------------
        '訪問看護医療保険
        '-----------------------------------------
        If (Me.Isプラン) Then
            ' Plan data counts as present if the plan summary has input or the medical-only
            ' monthly plan list has entries; weekly rows are decided separately below.
            Dim main医療も_IsDataあり As Boolean = m請求計算情報_医療.DB月単位情報_予定._Isデータ入力あり
            If (Not main医療も_IsDataあり) Then
                main医療も_IsDataあり = (0 < w医療スケジュールのみの月間_予定リスト.Count)
            End If
            ' When the medical-only weekly list has entries, weekly rows are written from the
            ' calculation's DB週間予定_リスト. Otherwise every weekly row under this main key is removed,
            ' so no old week pattern remains.
            If 0 < w医療スケジュールのみの週間_リスト.Count Then

                Dim w医メインKey As String = mainData.PK_XXメイン
                c医療_週間DB_データ.WriteDB_介護スケジュールリストから保存(
                                  adoObj, w医メインKey, m請求計算情報_医療.DB週間予定_リスト)
            Else
                For Each w対象 In New SelectUpdate(c医療_週間DB_データ._TBL名, String.Format("[FK_メイン] = '{0}'",
                                                   mainData.PK_XXメイン), adoObj)
                    ' Each matched row is deleted and then Update is called on it; every removal
                    ' in this method uses this same pair.
                    w対象.Delete()
                    w対象.Update()
                Next
            End If
            If (main医療も_IsDataあり) Then

                If "" = m請求計算情報_医療.DB月単位情報_予定.更新キー Then m請求計算情報_医療.DB月単位情報_予定.更新キー = System.Guid.NewGuid.ToString
                ' Runs only under the IsDebug_訪問看護_医療保険 setting and only while the main plan is
                ' 試算. If no other plan of the same user and month has a state other than 試算, the
                ' 実績 summary, the 実績 monthly rows and the 実績管理 rows derived from this main key are
                ' deleted.
                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                    If mainData.XX_状態 = "試算" Then
                        Dim 他確定済みのケアマネプランあり As Boolean = False
                        ' This loop only sets a flag: any matching row means another plan for this
                        ' user and month is not 試算.
                        For Each w予定データ_他確定済み In New SelectUpdate(DB_TBL_NAME, String.Format("[PK_プラン_メイン] <> '{0}' And [FK_利用者] = '{1}' And [ケアプラン_対象年月] = '{2}' And [ケアプラン_状態] <> '試算'",
                                                                            mainData.PK_XXメイン,
                                                                            mainData.FK_利用者,
                                                                            mainData.XX_対象年月), adoObj)
                            他確定済みのケアマネプランあり = True
                        Next
                        If Not (他確定済みのケアマネプランあり) Then
                            adoObj.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'",
                                                         c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績),
                                                         mAdo.AdoMakeSqlWhere("", False),
                                                         mainData.PK_XXメイン),
                                                         False)
                            adoObj.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'",
                                                         c医療_月間DB_データ._TBL名(en.プランまたは実績.実績),
                                                         mAdo.AdoMakeSqlWhere("", False),
                                                         mainData.PK_XXメイン),
                                                         False)
                            ' The pattern is the main key without its last two characters,
                            ' followed by _%. In SQL LIKE the underscore matches any single
                            ' character, so this matches keys that start with the shortened key
                            ' and have at least one more character. Example: key ABCD01 gives
                            ' ABCD_%.
                            adoObj.ExecCmd(String.Format("Delete From [{0}] {1} [PK_実績_メイン] Like '{2}_%'",
                                                         "T_実績管理_月単位情報",
                                                         mAdo.AdoMakeSqlWhere("", False),
                                                         Mid(mainData.PK_XXメイン, 1, Len(mainData.PK_XXメイン) - 2)),
                                                         False)
                        End If
                    End If
                End If

                '**********************************************************************
                Dim Isプランコピー_実績連動_予定ケアマネ再作成 As Boolean = False
                ' Only the two confirm methods プランから実績を再作成 and 内容が異なるもののみ更新 save the plan summary
                ' and rebuild the 実績 side from it.
                If mプランの確定方法 = en.プランの確定方法.プランから実績を再作成 Then
                    Isプランコピー_実績連動_予定ケアマネ再作成 = True
                End If
                If mプランの確定方法 = en.プランの確定方法.内容が異なるもののみ更新 Then
                    Isプランコピー_実績連動_予定ケアマネ再作成 = True
                End If
                If Isプランコピー_実績連動_予定ケアマネ再作成 Then
                    ' As in the first phase, the plan summary is bound to mainData and given the
                    ' calculated totals before the upsert.
                    m請求計算情報_医療.DB月単位情報_予定.FK_メイン = mainData.PK_XXメイン
                    m請求計算情報_医療.DB月単位情報_予定.FK_利用者 = mainData.FK_利用者
                    m請求計算情報_医療.DB月単位情報_予定.状態 = mainData.XX_状態
                    m請求計算情報_医療.DB月単位情報_予定.対象年月 = mainData.XX_対象年月
                    m請求計算情報_医療.DB月単位情報_予定.請求金額 = m請求計算情報_医療._合計_請求金額
                    m請求計算情報_医療.DB月単位情報_予定.保険給付額 = m請求計算情報_医療._合計_保険分
                    m請求計算情報_医療.DB月単位情報_予定.公費請求額 = m請求計算情報_医療._合計_公費分
                    m請求計算情報_医療.DB月単位情報_予定.利用者負担額 = m請求計算情報_医療._合計_利用者負担分

                    Dim 既存の医療請求データあり As Boolean = False
                    For Each w対象 In New SelectUpdate(c医療_請求_月単位情報.get__TBL名(プランまたは実績.プラン),
                                                       String.Format("[FK_メイン] = '{0}'",
                                                       m請求計算情報_医療.DB月単位情報_予定.FK_メイン),
                                                       adoObj)
                        既存の医療請求データあり = True
                        m請求計算情報_医療.DB月単位情報_予定.SaveData_Ado(w対象, False)
                    Next
                    If Not (既存の医療請求データあり) Then
                        For Each w新規追加 In New SelectAppend(c医療_請求_月単位情報.get__TBL名(プランまたは実績.プラン), adoObj)
                            w新規追加.Append()
                            m請求計算情報_医療.DB月単位情報_予定.SaveData_Ado(w新規追加, False)
                        Next
                    End If

                    '------------------------
                    Dim 実績DB__更新キー As String = m請求計算情報_医療.DB月単位情報_実績.更新キー
                    Dim main実績_FK_メイン As String = jissekiMain.PK_XXメイン
                    If "" = 実績DB__更新キー Then 実績DB__更新キー = System.Guid.NewGuid.ToString
                    ' The existing 実績 更新キー is kept, or a new GUID is made. The 実績 main key is then
                    ' replaced by the plan summary's FK_メイン, so the copied 実績 rows use the same
                    ' main key as the plan.
                    main実績_FK_メイン = m請求計算情報_医療.DB月単位情報_予定.FK_メイン
                    '------------------------
                    For Each w古い実績データ In New SelectUpdate(c医療_請求_月単位情報.get__TBL名(プランまたは実績.実績),
                                                                 String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}' And [FK_メイン] <> '{2}'",
                                                                 mainData.FK_利用者,
                                                                 mainData.XX_対象年月,
                                                                 m請求計算情報_医療.DB月単位情報_予定.FK_メイン),
                                                                 adoObj)
                        w古い実績データ.Delete()
                        w古い実績データ.Update()
                    Next

                    ' The 実績 record is a clone of the plan summary; its key fields are then
                    ' overwritten.
                    Dim 医療_実績データ As c医療_請求_月単位情報 = New c医療_請求_月単位情報("", 0)
                    医療_実績データ.Clone(m請求計算情報_医療.DB月単位情報_予定)
                    医療_実績データ.FK_メイン = main実績_FK_メイン
                    医療_実績データ.更新キー = 実績DB__更新キー

                    医療_実績データ.対象年月 = mainData.XX_対象年月
                    ' 請求外フラグ is taken from defaults when jissekiMain has no 更新キー or the 実績 is
                    ' being recreated. In that case it is empty when fc.Is居宅介護支援のみ is set,
                    ' otherwise "1" if the initial 請求対象外 setting is on. In every other case, the
                    ' existing jissekiMain flag is carried over as "1" or empty.
                    If String.IsNullOrEmpty(jissekiMain.更新キー) OrElse
                       mプランの確定方法 = en.プランの確定方法.プランから実績を再作成 Then
                        If (fc.Is居宅介護支援のみ) Then
                            医療_実績データ.請求外フラグ = ""
                        ElseIf mCashManager.m初期値情報.実績_初期値_請求対象外 Then
                            医療_実績データ.請求外フラグ = "1"
                        Else
                            医療_実績データ.請求外フラグ = ""
                        End If
                    Else
                        医療_実績データ.請求外フラグ = IIf(jissekiMain.請求外フラグ, "1", "")
                    End If

                    Dim 医療請求_実績_登録_IsOK As Boolean = False

                    For Each w医療請求_実績_サーチ In New SelectUpdate(c医療_請求_月単位情報.get__TBL名(プランまたは実績.実績),
                                                                       String.Format("[FK_メイン] = '{0}'",
                                                                       医療_実績データ.FK_メイン),
                                                                       adoObj)
                        医療請求_実績_登録_IsOK = True
                        医療_実績データ.SaveData_Ado(w医療請求_実績_サーチ, True)
                    Next
                    ' This is the same upsert against the 実績 table. On append, FK_メイン is set to
                    ' mainData's key and a new GUID is used.
                    If Not (医療請求_実績_登録_IsOK) Then
                        For Each w新規追加 In New SelectAppend(c医療_請求_月単位情報.get__TBL名(プランまたは実績.実績), adoObj)
                            w新規追加.Append()
                            医療_実績データ.FK_メイン = mainData.PK_XXメイン
                            医療_実績データ.更新キー = System.Guid.NewGuid.ToString
                            医療_実績データ.SaveData_Ado(w新規追加, True)
                        Next
                    End If
                    ' At this point 医療_実績データ.FK_メイン equals mainData.PK_XXメイン on both the update
                    ' and the append path, so plan monthly rows are saved under that key.
                    c医療_月間DB_データ.WriteDB_介護スケジュールリストから保存(
                               adoObj, プランまたは実績.プラン, 医療_実績データ.FK_メイン, m請求計算情報_医療.DB月間予定_リスト)
                    '--------------------------------------------
                    '対象年月における医療月間データの残存確認
                    '--------------------------------------------
                    For Each w訪看_医療_月間_スケジュール In New SelectUpdate(c医療_月間DB_データ._TBL名(プランまたは実績.実績),
                                                                             String.Format("[FK_メイン] = '{0}'",
                                                                             jissekiMain.PK_XXメイン), adoObj)
                        ' Before each 実績 monthly row under jissekiMain's key is deleted, its 処理ログ
                        ' is passed through ログ設定 with an empty second argument and set back on the
                        ' row.
                        Dim w処理ログ As String = w訪看_医療_月間_スケジュール.GetString("処理ログ")
                        w処理ログ = c医療_月間DB_データ.ログ設定(w処理ログ, "")
                        w訪看_医療_月間_スケジュール.SetString("処理ログ", w処理ログ)

                        w訪看_医療_月間_スケジュール.Delete()
                        w訪看_医療_月間_スケジュール.Update()
                    Next
                    ' Each medical-only plan monthly entry is cloned, and its medical part gets a
                    ' new 更新キー, so the 実績 copies do not share keys with the plan rows. When the
                    ' medical part is Nothing, Nothing is still added to the list.
                    Dim 実績コピー用_訪問看護_医療保険月間データ_リスト As New List(Of c医療_月間DB_データ)
                    For Each w訪問看護_医療保険月間データ In w医療スケジュールのみの月間_予定リスト
                        Dim add As New c月間DB_データ
                        add.Clone(w訪問看護_医療保険月間データ)
                        If add._医療_月間DB_データ IsNot Nothing Then
                            add._医療_月間DB_データ.更新キー =
                                System.Guid.NewGuid.ToString
                        End If
                        実績コピー用_訪問看護_医療保険月間データ_リスト.Add(add._医療_月間DB_データ)
                    Next

                    ' Saves the copies as 実績 monthly rows under the same main key, which completes
                    ' the copy from plan to 実績.
                    c医療_月間DB_データ.WriteDB_介護スケジュールリストから保存(
                               adoObj, プランまたは実績.実績, 医療_実績データ.FK_メイン, 実績コピー用_訪問看護_医療保険月間データ_リスト)
                End If
            Else
                '***訪問看護_医療保険：予定
                For Each w訪問看護_医療保険月間データ In New SelectUpdate(c医療_月間DB_データ._TBL名(プランまたは実績.プラン),
                                                                         String.Format("[FK_メイン] = '{0}'",
                                                                         mainData.PK_XXメイン), adoObj)
                    ' With no medical plan data, every plan monthly row under this main key is
                    ' deleted. Under the two rebuilding confirm methods, the matching 実績 monthly
                    ' rows are deleted too.
                    w訪問看護_医療保険月間データ.Delete()
                    w訪問看護_医療保険月間データ.Update()
                Next


                If mプランの確定方法 = en.プランの確定方法.プランから実績を再作成 OrElse
                   mプランの確定方法 = en.プランの確定方法.内容が異なるもののみ更新 Then

                    For Each w訪問看護_医療保険月間データ In New SelectUpdate(c医療_月間DB_データ._TBL名(プランまたは実績.実績),
                                                                             String.Format("[FK_メイン] = '{0}'",
                                                                             mainData.PK_XXメイン), adoObj)
                        w訪問看護_医療保険月間データ.Delete()
                        w訪問看護_医療保険月間データ.Update()
                    Next

                End If

            End If
        ElseIf (Me.Is実績) Then
            ' In 実績 mode nothing is done when the 実績 summary object is Nothing.
            If m請求計算情報_医療.DB月単位情報_実績 IsNot Nothing Then
                '---------------------------------------------
                '実データがない場合の実績データ削除
                '---------------------------------------------
                is医療データあり = m請求計算情報_医療.DB月単位情報_実績._Isデータ入力あり
                If (Not is医療データあり) Then
                    is医療データあり = (0 < w医療スケジュールのみの月間_実績リスト.Count)
                End If
                ' With no input and no medical-only 実績 monthly entries, only the monthly rows are
                ' deleted; the 実績 summary row is left as it is.
                If Not (is医療データあり) Then
                    For Each w訪問看護_医療保険月間データ In New SelectUpdate(c医療_月間DB_データ._TBL名(プランまたは実績.実績),
                                                                             String.Format("[FK_メイン] = '{0}'",
                                                                             m請求計算情報_医療.DB月単位情報_実績.FK_メイン), adoObj)
                        w訪問看護_医療保険月間データ.Delete()
                        w訪問看護_医療保険月間データ.Update()
                    Next
                Else
                    If "" = m請求計算情報_医療.DB月単位情報_実績.更新キー Then m請求計算情報_医療.DB月単位情報_実績.更新キー = System.Guid.NewGuid.ToString
                    ' With data present, only existing summary rows are updated; nothing is
                    ' appended here when no row matches FK_メイン.
                    For Each w医療請求_実績_サーチ In New SelectUpdate(c医療_請求_月単位情報.get__TBL名(プランまたは実績.実績),
                                                                       String.Format("[FK_メイン] = '{0}'",
                                                                       m請求計算情報_医療.DB月単位情報_実績.FK_メイン), adoObj)
                        m請求計算情報_医療.DB月単位情報_実績.SaveData_Ado(w医療請求_実績_サーチ, True)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The user list cache is renewed only when the base delete succeeds, and the base result is
    ''' returned unchanged.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim okFlag As Boolean = MyBase.InvokeDeleteData()
        If (okFlag) Then m利用者リスト.RenewCashAndRiyosyaList(False)
        Return okFlag
    End Function

    ''' <summary>
    ''' Re-attaches the focus handlers after a cancelled screen change, which undoes their removal
    ''' in カテゴリ別共通リスト_Clicking.
    ''' </summary>
    Public Overrides Sub bc画面遷移がキャンセルされた()
        AddHandler_Focusイベント()
    End Sub
#End Region

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        ' The base refresh runs first, then this screen is notified.
        Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        '----------------------------
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
        '----------------------------
        If Not (isCancel) Then
            ' Focus handlers are removed only when the switch was not cancelled and the user list
            ' is not in the middle of a 基準年月 click.
            If Not (m利用者リスト.Is基準年月Click中) Then
                RemoveHandler_Focusイベント()
            End If
        End If
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        ' An empty key, or a pending move to another screen, ends the click with no changes.
        If (PK_Riyosya = "") Then Exit Sub
        If (Me.Is他の画面へ移ろうとしているとき) Then Exit Sub

        ' Both "message shown" flags are reset so the messages can appear again after this click.
        mIsターミナルケア算定メッセージ表示済み = False
        mIs日割警告メッセージ表示済み = False

        Me.AddHandler_Focusイベント()

        ' For a different user, the selected date is cleared, the month combo is set to no
        ' selection (-1) and the form restarts. For the same user, only the selected date is
        ' restored, and only when a combo item is selected.
        If (mSelected利用者Key <> PK_Riyosya) Then
            mFirstCare_共通情報.Selected対象年月日 = Nothing
            クライアントForm.cmb対象年月.SelectedIndex = -1
            クライアントForm_Myプログラム開始()
        Else

            If (propSelected_Cmb対象年月 IsNot Nothing) Then
                mFirstCare_共通情報.Selected対象年月日 = propSelected_対象年月_年月日
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills each blue line picture box with one RGB color, then draws single dots at fixed or
    ''' layout-based positions. The カレンダー view gets none; 提供票 gets white dots at x 232 and 884.
    ''' Other views get a colored and a white dot at the day gauge's left edge, plus a white dot
    ''' just right of pic計画活動_提供回数; the 短期系と福祉用具の境界 line gets none.
    ''' </summary>
    Private Sub pic青い線_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles pic月間ビュー_青い横線_上段.Paint,
                pic月間ビュー_青い横線_下段.Paint,
                pic月間ビュー_青い横線_短期系と福祉用具の境界.Paint,
                pic月間ビュー_青い縦線.Paint
        Dim targetPic As PictureBox = CType(sender, PictureBox)
        Dim g As Graphics = e.Graphics
        Dim c As Color = Color.FromArgb(38, 161, 242)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, targetPic.Width, targetPic.Height, c, c, 1)
        Dim x As Integer = 0
        ' The test uses the clip rectangle, so repaints 100 pixels wide or less skip the dots,
        ' while the fill above always runs.
        If (e.ClipRectangle.Width <= 100) Then Exit Sub
        With クライアントForm
            If (mView表示形式 = View表示形式.カレンダー) Then
            ElseIf (mView表示形式 = View表示形式.提供票) Then
                fc.gグラフィック関係.draw点(g, 232, 0, Color.White)
                fc.gグラフィック関係.draw点(g, 884, 0, Color.White)
            Else
                If sender.Equals(pic月間ビュー_青い横線_短期系と福祉用具の境界) Then Exit Sub

                x = .pic曜日_日付ゲージ.Left - 1
                fc.gグラフィック関係.draw点(g, x, 0, Color.FromArgb(209, 210, 179))
                fc.gグラフィック関係.draw点(g, x + 1, 0, Color.White)
                x = .pic計画活動_提供回数.Left + 1
                fc.gグラフィック関係.draw点(g, x, 0, Color.White)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Does nothing in the カレンダー view. Otherwise it stores the press point inside the button for
    ''' later offset math and clears the schedule selection in the week or month view.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_MouseDown(ByVal sender As Object,
                                           ByVal e As System.Windows.Forms.MouseEventArgs) _
                                     Handles btnドラッグ中サービス種類.MouseDown
        If (mView表示形式 = View表示形式.カレンダー) Then Exit Sub
        Me.mDragSyuruiStartXY = e.Location
        With クライアントForm
            Select Case mView表示形式
                Case View表示形式.週間
                    .My週間ビュー1._My表示ViewManager.Reset選択中解除_表示スケジュール()
                    .My週間ビュー1.Refresh()
                Case View表示形式.月間
                    .My月間_スケジュールビュー1._My表示ViewManager.Reset選択中解除_表示スケジュール()
                    .My月間_スケジュールビュー1.Refresh()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' On each move the button follows the mouse. It is then resized to the drop size of the view
    ''' under the cursor, or set back to the palette button size.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_MouseMove(ByVal sender As Object,
                                           ByVal e As System.Windows.Forms.MouseEventArgs) _
                                     Handles btnドラッグ中サービス種類.MouseMove
        With btnドラッグ中サービス種類
            If (mView表示形式 = View表示形式.カレンダー) Then
                btnドラッグ中サービス種類.Visible = False
                btnドラッグ中サービス種類.Cursor = Cursors.Default
                Exit Sub
            Else
                btnドラッグ中サービス種類.Visible = True
                btnドラッグ中サービス種類.Cursor = Cursors.Hand
            End If
            ' Visibility and cursor are set even with no button held, but moving and resizing
            ' happen only while the left button is down.
            If (e.Button <> Windows.Forms.MouseButtons.Left) Then Exit Sub

            Dim isWidth変更 As Boolean = False
            If (mView表示形式 = View表示形式.カレンダー) Then
                isWidth変更 = False
            Else
                ' The new position is the old position plus how far the cursor is from the press
                ' point. Example: Left 100, press X 10 and current X 25 give Left 115.
                btnドラッグ中サービス種類.Location = New Point(btnドラッグ中サービス種類.Left +
                                                               e.Location.X - mDragSyuruiStartXY.X,
                                                               btnドラッグ中サービス種類.Top +
                                                               e.Location.Y - mDragSyuruiStartXY.Y)
            End If
            Dim wBtn初期幅 As Integer = 0
            Dim wBtn初期時間_高さ_縦幅 As Integer = 0


            With クライアントForm
                mViewLeft = .baseビュー.Left
                mViewTop = .baseビュー.Top
                Dim desMaxX As Integer = 0
                Dim desMaxY As Integer = 0
                ' desSyurui starts as the focused code. It becomes 73 for the authenticated 小規模多機能
                ' version with a defined kind, and is mapped by Get居宅To予防_サービス種類 when the
                ' month-end care level contains 支援. It is used only for default height lookups.
                Dim desSyurui As Integer = mSyuruiFocusNo

                If (is小規模多機能版_認証済み) AndAlso
                   (m小規模多機能サービス種別 <> en.小規模多機能サービス種別.未定義) Then
                    desSyurui = 73
                    If (m請求計算情報.保険証情報.月末の要介護度 <> "") AndAlso
                       (InStr(m請求計算情報.保険証情報.月末の要介護度, "支援") > 0) Then
                        desSyurui = c請求_基本.Get居宅To予防_サービス種類(desSyurui)
                    End If
                End If

                ' Each case adds a child view's offset to the base view. This gives the target
                ' rectangle from (mViewLeft, mViewTop) to (desMaxX, desMaxY) and the size the
                ' button takes inside that view.
                Select Case mView表示形式
                    Case View表示形式.週間
                        mViewLeft += .My週間ビュー1.Left
                        desMaxX = mViewLeft + .My週間ビュー1.Width
                        mViewTop += .My週間ビュー1.Top
                        desMaxY = mViewTop + .My週間ビュー1.Height

                        ' In the week view, the width is the week view's time width. The height is
                        ' the month view's _MyTimeHeight times the default height count for
                        ' desSyurui.
                        isWidth変更 = (btnドラッグ中サービス種類.Width <> .My週間ビュー1._MyTimeWidth)
                        wBtn初期幅 = .My週間ビュー1._MyTimeWidth
                        wBtn初期時間_高さ_縦幅 = .My月間_スケジュールビュー1._MyTimeHeight
                        wBtn初期時間_高さ_縦幅 *= GetDefaultHeight_サービス種類(desSyurui)

                    Case View表示形式.月間

                        ' In the month view, code 73 starts as a stay drag. Unless the kind is
                        ' 初期加算, it stays one only while the cursor (button position plus press
                        ' offset) is inside the short-stay/welfare view.
                        Me.mIsDrag中の小規模多機能_宿泊スケジュール = (73 = mSyuruiFocusNo)
                        '-----------------------------------------
                        Dim sinMaxY As Integer
                        Dim sinMaxX As Integer
                        If (mIsDrag中の小規模多機能_宿泊スケジュール) AndAlso
                           (m小規模多機能サービス種別 <> en.小規模多機能サービス種別.初期加算) Then
                            Dim kasanStartX As Integer = mViewLeft + .My月間_短期系_福祉用具ビュー1.Left
                            sinMaxX = kasanStartX + .My月間_短期系_福祉用具ビュー1.Width
                            Dim kasanStartY As Integer = mViewTop + .My月間_短期系_福祉用具ビュー1.Top
                            sinMaxY = kasanStartY + .My月間_短期系_福祉用具ビュー1.Height
                            If kasanStartX <= btnドラッグ中サービス種類.Location.X + mDragSyuruiStartXY.X AndAlso
                                     btnドラッグ中サービス種類.Location.X + mDragSyuruiStartXY.X <= sinMaxX AndAlso
                               kasanStartY <= btnドラッグ中サービス種類.Location.Y + mDragSyuruiStartXY.Y AndAlso
                                     btnドラッグ中サービス種類.Location.Y + mDragSyuruiStartXY.Y <= sinMaxY Then
                                Me.mIsDrag中の小規模多機能_宿泊スケジュール = True
                            Else
                                Me.mIsDrag中の小規模多機能_宿泊スケジュール = False
                            End If
                        End If
                        '-----------------------------------------
                        Me.mIsDrag中の医療訪問看護_スケジュール = False
                        ' Under the IsDebug_訪問看護_医療保険 setting, codes 13 and 63 count as medical
                        ' nursing drags, but only while the cursor is inside the same
                        ' short-stay/welfare view.
                        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                            Me.mIsDrag中の医療訪問看護_スケジュール =
                                (13 = mSyuruiFocusNo) OrElse
                                (63 = mSyuruiFocusNo)
                            If (mIsDrag中の医療訪問看護_スケジュール) Then
                                Dim kasanStartX As Integer = mViewLeft + .My月間_短期系_福祉用具ビュー1.Left
                                sinMaxX = kasanStartX + .My月間_短期系_福祉用具ビュー1.Width
                                Dim kasanStartY As Integer = mViewTop + .My月間_短期系_福祉用具ビュー1.Top
                                sinMaxY = kasanStartY + .My月間_短期系_福祉用具ビュー1.Height
                                If kasanStartX <= btnドラッグ中サービス種類.Location.X + mDragSyuruiStartXY.X AndAlso
                                         btnドラッグ中サービス種類.Location.X + mDragSyuruiStartXY.X <= sinMaxX AndAlso
                                   kasanStartY <= btnドラッグ中サービス種類.Location.Y + mDragSyuruiStartXY.Y AndAlso
                                         btnドラッグ中サービス種類.Location.Y + mDragSyuruiStartXY.Y <= sinMaxY Then
                                    Me.mIsDrag中の医療訪問看護_スケジュール = True
                                Else
                                    Me.mIsDrag中の医療訪問看護_スケジュール = False
                                End If
                            End If
                        End If

                        ' Checked in order: the listed codes and stay cases go to the
                        ' short-stay/welfare view, then medical drags, and everything else goes to
                        ' the schedule view. Stay drags get one day width minus 1 and height 18.
                        ' The other listed codes get the default day count times the day width
                        ' minus 1 and keep their current height.
                        If (21 <= mSyuruiFocusNo AndAlso mSyuruiFocusNo <= 23) OrElse
                           (17 = mSyuruiFocusNo) OrElse
                           (38 = mSyuruiFocusNo) OrElse
                           (27 = mSyuruiFocusNo) OrElse
                           (28 = mSyuruiFocusNo) OrElse
                           (mIsDrag中の小規模多機能_宿泊スケジュール) OrElse
                           (m小規模多機能サービス種別 = en.小規模多機能サービス種別.宿泊) Then
                            mViewLeft += .My月間_短期系_福祉用具ビュー1.Left
                            desMaxX = mViewLeft + .My月間_短期系_福祉用具ビュー1.Width
                            mViewTop += .My月間_短期系_福祉用具ビュー1.Top
                            desMaxY = mViewTop + .My月間_短期系_福祉用具ビュー1.Height
                            isWidth変更 = True
                            If (mIsDrag中の小規模多機能_宿泊スケジュール) OrElse
                               (m小規模多機能サービス種別 = en.小規模多機能サービス種別.宿泊) Then
                                wBtn初期幅 = 0 + (1 * .My月間_短期系_福祉用具ビュー1._MyDayWidth)
                                wBtn初期幅 += -1 'マージン分
                                wBtn初期時間_高さ_縦幅 = 18
                            Else
                                wBtn初期幅 = 0 + (mCashManager.m初期値情報.短期生活_21_デフォルト日数 * .My月間_短期系_福祉用具ビュー1._MyDayWidth)
                                wBtn初期幅 += -1 'マージン分
                                wBtn初期時間_高さ_縦幅 = btnドラッグ中サービス種類.Height
                            End If
                        ElseIf (mIsDrag中の医療訪問看護_スケジュール) Then
                            '医療訪問看護ButtonShow（月間ビュー）
                            mViewLeft += .My月間_短期系_福祉用具ビュー1.Left
                            desMaxX = mViewLeft + .My月間_短期系_福祉用具ビュー1.Width
                            mViewTop += .My月間_短期系_福祉用具ビュー1.Top
                            desMaxY = mViewTop + .My月間_短期系_福祉用具ビュー1.Height
                            isWidth変更 = True
                            wBtn初期幅 = 0 + (1 * .My月間_短期系_福祉用具ビュー1._MyDayWidth)
                            wBtn初期幅 += -1 'マージン分
                            wBtn初期時間_高さ_縦幅 = 18
                        Else
                            '通常スケジュール予定（月間ビュー）
                            mViewLeft += .My月間_スケジュールビュー1.Left
                            desMaxX = mViewLeft + .My月間_スケジュールビュー1.Width
                            mViewTop += .My月間_スケジュールビュー1.Top
                            desMaxY = mViewTop + .My月間_スケジュールビュー1.Height
                            ' The width flag is set only when the current width differs from the
                            ' day width, so caption and color are reset once on entering this
                            ' view, not on every move.
                            isWidth変更 = (btnドラッグ中サービス種類.Width <> .My月間_スケジュールビュー1._MyDayWidth)
                            wBtn初期幅 = .My月間_スケジュールビュー1._MyDayWidth
                            wBtn初期時間_高さ_縦幅 = .My月間_スケジュールビュー1._MyTimeHeight
                            Dim sLen As Integer = GetDefaultHeight_サービス種類(desSyurui)
                            ' The height is the time height times half the default count, plus 1
                            ' for odd counts. Example: time height 20 with count 3 gives
                            ' CInt(30)+1 = 31; count 4 gives 40.
                            If sLen Mod 2 = 0 Then
                                wBtn初期時間_高さ_縦幅 = CInt(CDbl(wBtn初期時間_高さ_縦幅) * CDbl(sLen) / 2)
                            Else
                                wBtn初期時間_高さ_縦幅 = CInt(CDbl(wBtn初期時間_高さ_縦幅) * CDbl(sLen) / 2) + 1
                            End If
                        End If
                    Case View表示形式.カレンダー
                End Select

                ' The test uses the cursor point (button position plus press offset), not the
                ' button's corner, so the drop target follows the mouse.
                If (mViewLeft <= btnドラッグ中サービス種類.Location.X + mDragSyuruiStartXY.X AndAlso
                    btnドラッグ中サービス種類.Location.X + mDragSyuruiStartXY.X <= desMaxX AndAlso
                    mViewTop <= btnドラッグ中サービス種類.Location.Y + mDragSyuruiStartXY.Y AndAlso
                    btnドラッグ中サービス種類.Location.Y + mDragSyuruiStartXY.Y <= desMaxY) Then
                    btnドラッグ中サービス種類.Width = wBtn初期幅
                    btnドラッグ中サービス種類.Height = wBtn初期時間_高さ_縦幅
                    mIsDragInView = True
                    If isWidth変更 Then
                        ' After a width change inside a view, the press point moves to the
                        ' button's horizontal center so the resized button stays centred under the
                        ' cursor. The caption is cleared and the face color is taken from the
                        ' service code.
                        mDragSyuruiStartXY.X = CInt(btnドラッグ中サービス種類.Width / 2)
                        mSyuruiCaption = ""
                        mSyuruiFaceColor = PropIni.SS_FaceColor(mSyuruiFocusNo, en.定義_透明度.不透明, False)
                        btnドラッグ中サービス種類.Refresh()
                    End If
                Else
                    ' Outside every target, the button goes back to the size of btn種類_11. If the
                    ' width flag is set, it also goes back to the saved caption on white.
                    mIsDragInView = False
                    btnドラッグ中サービス種類.Width = .btn種類_11.Width
                    btnドラッグ中サービス種類.Height = .btn種類_11.Height
                    If isWidth変更 Then
                        mSyuruiCaption = mSaveCaption
                        mSyuruiFaceColor = Color.White
                        btnドラッグ中サービス種類.Refresh()
                    End If
                End If
            End With
        End With
    End Sub

    ''' <summary>
    ''' Hides the drag button as soon as the mouse leaves it.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnドラッグ中サービス種類.MouseLeave
        btnドラッグ中サービス種類.Visible = False
    End Sub

End Class
