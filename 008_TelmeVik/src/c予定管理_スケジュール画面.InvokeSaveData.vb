' Saves the schedule screen's plan (プラン) or actual (実績) data for one user and one month back to
' the database. The method first reads the weekly, monthly and unit-count rows now stored for the
' month, then diffs them by 更新キー against the in-memory lists held in m請求計算情報: stored rows missing
' from memory are deleted, changed rows are rewritten and rows only in memory are appended. In
' plan mode it then saves the main monthly record and, depending on mプランの確定方法, rebuilds the 実績
' tables from the plan or updates only what differs. In 実績 mode it ends by syncing the user's
' service end date with any terminal-care death date. The write phase runs on the ado念のため
' connection, which is locked here and released in Finally unless the screen already holds
' mAdoObj.
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    ''' <summary>
    ''' Returns False when validation fails, when the user declines the warning prompt, or when the
    ''' read phase throws. Otherwise it returns whether the whole write phase reached its end
    ''' without an exception.
    ''' </summary>
    Public Overloads Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        ' This runs before any query or lock, so a failed check leaves the database untouched.
        If IsDataOK(False) = False Then Return False
        Dim Is更新保存処理済 As Boolean = False
        ' The read phase uses adoObj. When cAdo.Isロック中 is set, the reads go through fc.AdoObj_Upd
        ' instead of fc.AdoObj_Seq.
        Dim adoObj As cAdo = fc.AdoObj_Seq
        If cAdo.Isロック中 Then
            adoObj = fc.AdoObj_Upd
        End If
        ' Set when the record-driven update of the actual schedule changes something. It then
        ' triggers a billing recalculation, and later it swaps in the recalculated 実績 unit-count
        ' list before the 実績 tables are rebuilt.
        Dim Is記録による実績スケジュールの更新 As Boolean
        Dim Sql As String = ""

        ' These lists are a snapshot of the rows already in the database, read before any write.
        ' DBList週間_保存, db月間_保存 and db単位数管理_保存 are the "before" side of the diffs. db単位数管理リスト holds
        ' the stored 実績 unit rows, whose 実績回収 values are carried over later.
        Dim DBList週間_保存 As New List(Of c週間DB_データ)
        Dim db月間_保存 As New List(Of c月間DB_データ)
        Dim db単位数管理_保存 As New List(Of c単位数管理DB_データ)
        Dim db単位数管理リスト As New List(Of c単位数管理DB_データ)
        ' The defaults point at the plan tables and fields. The Is実績 block below switches each one
        ' to its 実績 counterpart, so the shared diff code further down follows the mode.
        Dim dbMain請求_元データ As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
        ' This is filled only if a stored 実績 main row exists for the month. Otherwise its 更新キー
        ' stays empty, and the plan-confirmation branches later treat that as "no 実績 yet".
        Dim dbMain請求_元データReadOnly As New c請求_月単位情報("", 0)
        Dim MainのFKフィールド名 As String = "FK_プラン_メイン"
        Dim MainDBフィールド名 As String = DB_TBL_NAME
        Dim DB月間_フィールド名 As String = "T_予定管理_居宅月間"
        ' This is the in-memory monthly list that the stored rows are diffed against. It is
        ' assigned only after the medical entries have been split off.
        Dim db月間_キャッシュKKK As List(Of c月間DB_データ) = Nothing
        Dim DB単位数管理_フィールド名 As String = "T_予定管理_単位数管理"
        ' This is the in-memory unit-count list to be written. In 実績 mode it is replaced by the 実績
        ' list.
        Dim db単位数_保存 As List(Of c単位数管理DB_データ) = m請求計算情報.DB単位数管理プラン_リスト
        Dim db予定OrDB実績 As en.プランまたは実績 = en.プランまたは実績.プラン

        If Is実績 Then
            dbMain請求_元データ = m請求計算情報.DB月単位情報_実績
            MainのFKフィールド名 = "FK_実績_メイン"
            MainDBフィールド名 = "T_実績管理_月単位情報"
            DB月間_フィールド名 = "T_実績管理_居宅_月間"
            db月間_キャッシュKKK = Nothing
            DB単位数管理_フィールド名 = "T_実績管理_単位数管理"
            db単位数_保存 = m請求計算情報.DB単位数管理実績_リスト
            db予定OrDB実績 = en.プランまたは実績.実績

            ' This is only a warning. When medical 実績 monthly rows exist but the medical month
            ' record has no input, the user is told, and the save still continues.
            If m請求計算情報_医療 IsNot Nothing AndAlso _
               m請求計算情報_医療.DB月単位情報_実績 IsNot Nothing AndAlso _
               0 < m請求計算情報_医療.DB月間実績_リスト.Count Then
                If m請求計算情報_医療.DB月単位情報_実績._Isデータ入力あり = False Then
                    MsgBox("医療の月単位情報が未入力だと、請求できません。" & vbCr & _
                           "画面下の「明細」ボタンで設定してください。")
                End If
            End If
        End If

        ' Any validation text for visiting nursing is shown with a Yes/No prompt. Only "No" stops
        ' the save.
        Dim Msg As String = f_do訪問看護_妥当性エラー_メッセージ(m請求計算情報._p予定または実績_月間DBデータ_リスト)
        If "" <> Msg Then
            If MsgBox(Msg & vbCr & vbCr & "続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If

        ' The key fields of the main record must all be filled, because every query below filters
        ' on them.
        Dim pUpdate_Key As String = dbMain請求_元データ.更新キー
        fc._Assert(Not (pUpdate_Key = ""), "プラン(実績)メイン<請求_月単位情報>の更新キーが空")
        fc._Assert(Not (dbMain請求_元データ.PK_XXメイン = ""), "プラン(実績)メイン<請求_月単位情報>のPKキーが空")
        fc._Assert(Not (dbMain請求_元データ.FK_利用者 = ""), "プラン(実績)メイン<請求_月単位情報>のFK_利用者キーが空")
        fc._Assert(Not (dbMain請求_元データ.XX_対象年月 = 0), "プラン(実績)メイン<請求_月単位情報>の対象年月が空")

        '-------------------------------------------------------
        '更新のための読み込み
        '-------------------------------------------------------
        Is記録による実績スケジュールの更新 = False

        ' In plan mode these three addition values are copied from the stored 実績 main row. When 実績
        ' is rebuilt from the plan, they are re-derived from the user's current attributes.
        Dim op_20_UpdateChecked_認知症加算 As String = ""
        Dim op_20_UpdateChecked_独居高齢者加算 As String = ""
        Dim op_20_UpdateChecked_中山間地域_サービス提供加算 As String = ""
        ' This is the death date as already stored, taken from the 実績 main row or, in 実績 mode,
        ' from a stored monthly row. At the end it is compared with the new date to decide whether
        ' the user's service end date must be cleared.
        Dim dbd死亡日_プラン As DateTime = Nothing
        ' Every monthly row of the diff cache is collected here. The final death-date scan reads
        ' these rows.
        Dim db月間_終了日 As New List(Of c月間DB_データ)

        ' This is a LIKE pattern covering every main key of the user and month. For example,
        ' FK_利用者 U1 and 対象年月 202404 give "U1_202404_%", which also matches a 実績 main key built
        ' later as "U1_202404_0".
        Dim Str更新キー絞込み As String = String.Format("{0}_{1}_%", dbMain請求_元データ.FK_利用者, dbMain請求_元データ.XX_対象年月)

        ' Read phase. Nothing is written here except what the record update and calc請求計算 do, and
        ' any exception returns False before the write lock is taken.
        Try
            If Isプラン Then
                ' Only the first matching 実績 main row is read, because of Exit For.
                For Each f実績OpenAdo As cAdo In New SelectAll("T_実績管理_月単位情報",
                                                String.Format("[FK_利用者] = '{0}' And [実績_対象年月] = '{1}'", dbMain請求_元データ.FK_利用者, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), "", adoObj)
                    op_20_UpdateChecked_認知症加算 = f実績OpenAdo.GetString("認知症加算")
                    op_20_UpdateChecked_独居高齢者加算 = f実績OpenAdo.GetString("独居高齢者加算")
                    op_20_UpdateChecked_中山間地域_サービス提供加算 = f実績OpenAdo.GetString("中山間地域_サービス提供加算")
                    Exit For
                Next

                ' Weekly rows exist only for plans. Each loaded row gets the billing month as its
                ' _対象年月, so it compares on the same month as the in-memory rows.
                Sql = String.Format("[FK_プラン_メイン] = '{0}'", dbMain請求_元データ.PK_XXメイン)
                adoObj.GetRs_SelectAll("T_予定管理_居宅週間", Sql, "")
                While adoObj.EOF = False
                    Dim dbList週間 As New c週間DB_データ
                    dbList週間.LoadData_Ado(adoObj)
                    dbList週間._対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
                    DBList週間_保存.Add(dbList週間)
                    adoObj.MoveNext()
                End While
            End If

            ' Monthly rows are selected through the FK field and table chosen for the current
            ' mode.
            Sql = String.Format("[{0}] = '{1}'", MainのFKフィールド名, dbMain請求_元データ.PK_XXメイン)
            adoObj.GetRs_SelectAll(DB月間_フィールド名, Sql, "")
            While adoObj.EOF = False
                Dim db月間 As New c月間DB_データ
                db月間.LoadData_Ado(adoObj, db予定OrDB実績)
                db月間_保存.Add(db月間)
                adoObj.MoveNext()
            End While
            ' Unit-count rows are joined on FK_メイン in both modes; only the table name differs.
            Sql = String.Format("[FK_メイン] = '{0}'", dbMain請求_元データ.PK_XXメイン)
            adoObj.GetRs_SelectAll(DB単位数管理_フィールド名, Sql, "")
            While adoObj.EOF = False
                Dim db単位数管理 As New c単位数管理DB_データ("", "", Date.MinValue, "", "")
                db単位数管理.LoadData_Ado(adoObj, dbMain請求_元データ, m請求計算情報.保険証情報.Is自社の利用者)
                db単位数管理_保存.Add(db単位数管理)
                adoObj.MoveNext()
            End While

            ' The 実績 main row of the month is read in both modes. In plan mode it supplies the
            ' existing 実績 key, PK and additions that the 実績 rebuild keeps.
            Sql = String.Format("[FK_利用者] = '{0}' And [実績_対象年月] = '{1}'", m請求計算情報.FK_利用者, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
            adoObj.GetRs_SelectAll("T_実績管理_月単位情報", Sql, "")
            If adoObj.EOF = False Then
                dbMain請求_元データReadOnly.LoadData_Ado(adoObj, en.プランまたは実績.実績)
                ' The stored 実績 main's death date is the starting value. In 実績 mode the first
                ' stored monthly row whose terminal-care flag starts with "Y" or "2" and has a
                ' non-null death date replaces it.
                dbd死亡日_プラン = dbMain請求_元データReadOnly.ターミナルケア_摘要_死亡日
                If Is実績 Then
                    For Each db月間 As c月間DB_データ In db月間_保存
                        With db月間
                            If "Y" = Mid(.対象_13_ターミナルケア, 1, 1) OrElse "2" = Mid(.対象_13_ターミナルケア, 1, 1) Then
                                If mAdo.isNullDate(.対象_13_死亡日) = False Then
                                    dbd死亡日_プラン = .対象_13_死亡日
                                    Exit For
                                End If
                            End If
                        End With
                    Next
                    ' The terminal-care fields of the read-only copy are overwritten with the
                    ' in-memory 実績 values. The unit-count deletion check later then protects the
                    ' terminal-care row the user currently has set.
                    dbMain請求_元データReadOnly.ターミナルケア_摘要_死亡日 = m請求計算情報.DB月単位情報_実績.ターミナルケア_摘要_死亡日
                    dbMain請求_元データReadOnly.ターミナルケア算定_FK_事業所 = m請求計算情報.DB月単位情報_実績.ターミナルケア算定_FK_事業所
                    dbMain請求_元データReadOnly.ターミナルケア算定_サービス種類 = m請求計算情報.DB月単位情報_実績.ターミナルケア算定_サービス種類
                End If
            End If

            ' The stored 実績 unit-count rows are looked up by the read-only copy's PK. They are
            ' used only to carry their 実績回収 values into the rebuilt rows.
            Sql = String.Format("Select * From [{0}] {1} [FK_メイン] = '{2}'", "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), dbMain請求_元データReadOnly.PK_XXメイン)
            adoObj.GetRs(Sql)
            While adoObj.EOF = False
                Dim db単位数 As New c単位数管理DB_データ("", "", Date.MinValue, "", "")
                db単位数.LoadData_Ado(adoObj, dbMain請求_元データReadOnly, m請求計算情報.保険証情報.Is自社の利用者)
                db単位数管理リスト.Add(db単位数)
                adoObj.MoveNext()
            End While

            ' The service start/end, bathing-assistance and function-training records are rebuilt
            ' from the database before the record-driven schedule update reads them.
            m請求計算情報.s_Makeサービス開始終了記録(adoObj)
            m請求計算情報.s_Make入浴介助記録(adoObj)
            m請求計算情報.s_Make機能訓練記録(adoObj)

            ' When a 実績 is saved without a plan-confirmation method, the actual schedule is first
            ' updated from the records. If that changed anything, billing is recalculated under a
            ' user-level lock, and Finally releases the lock even when the calculation throws.
            If Is実績 AndAlso mプランの確定方法 = en.プランの確定方法.なし Then
                Is記録による実績スケジュールの更新 = f_update記録による実績スケジュールの更新(m請求計算情報.DB月間実績_リスト, Nothing, False)
                If Is記録による実績スケジュールの更新 Then
                    mIsNeedRefreshView = Is記録による実績スケジュールの更新
                    Dim 全体Lock As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                    Try
                        calc請求計算(True)
                    Catch ex As Exception
                        ' The exception goes on to the outer Catch, which reports it and returns
                        ' False.
                        Throw
                    Finally
                        mLock.UnLockDB(全体Lock, "", Nothing)
                    End Try
                End If
            End If

        Catch ex As Exception
            ' A failure while reading aborts the save with a message. No diff has been written at
            ' this point.
            MsgBox("保存処理(DB読込み)でエラー : " & ex.Message & vbCr & ex.StackTrace)
            Return False
        End Try

        Dim divide新規削除週間 As New List(Of c週間DB_データ)
        Dim divide新規追加月間 As New List(Of c月間DB_データ)
        Dim divide新規削除単位数 As New List(Of c単位数管理DB_データ)
        Dim db月間_元データ As New List(Of c月間DB_データ)
        Dim db単位数管理_元データ As New List(Of c単位数管理DB_データ)
        Dim sqlWhere As cSqlString = Nothing
        Dim sqlFields As cSqlString = Nothing
        Dim ado念のため As cAdo = Nothing
        ' When the screen holds no connection, a user-level lock is taken for the write phase and
        ' released in Finally. When mAdoObj is reused, Finally leaves it alone.
        If mAdoObj Is Nothing Then
            ado念のため = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Else
            ado念のため = mAdoObj
        End If
        ' Set only when a 加減算 row is written. It triggers the 実績事象 cache refresh near the end.
        Dim isMemUpdate As Boolean = False

        Try
            Dim is医療_記録更新 As Boolean = False
            Dim db週間_DEL候補 As New List(Of c週間DB_データ)
            Dim thisDB週間_追加 As New List(Of c週間DB_データ)
            ' In-memory weekly plan entries are split. Those with medical data go to the medical
            ' save routine, and the rest are diffed against the stored care weekly rows.
            For Each archiveDB従来週間 As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
                If archiveDB従来週間._医療_週間DB_データ Is Nothing Then
                    db週間_DEL候補.Add(archiveDB従来週間)
                Else
                    thisDB週間_追加.Add(archiveDB従来週間)
                End If
            Next

            Dim divide新規月間 As New List(Of c月間DB_データ)
            Dim db月間_追加 As New List(Of c月間DB_データ)
            Dim db月間_削除 As New List(Of c月間DB_データ)
            Dim db月間_変更 As New List(Of c月間DB_データ)
            ' Monthly plan and 実績 lists are split the same way. The non-medical parts become the
            ' diff cache for their mode, and the medical parts go to the medical routine.
            For Each archiveOne月間 As c月間DB_データ In m請求計算情報.DB月間プラン_リスト
                If archiveOne月間._医療_月間DB_データ Is Nothing Then
                    divide新規月間.Add(archiveOne月間)
                Else
                    db月間_追加.Add(archiveOne月間)
                End If
            Next
            For Each archiveOne月間 As c月間DB_データ In m請求計算情報.DB月間実績_リスト
                If archiveOne月間._医療_月間DB_データ Is Nothing Then
                    db月間_削除.Add(archiveOne月間)
                Else
                    db月間_変更.Add(archiveOne月間)
                End If
            Next

            ' The medical entries are saved first, on the same write connection, before the
            ' non-medical diffs run.
            InvokeSaveDataExtractedFor医療(dbMain請求_元データ, dbMain請求_元データReadOnly, ado念のため, is医療_記録更新,
                                                            thisDB週間_追加, db月間_追加, db月間_変更)
            ' In plan mode the cache is the non-medical plan monthly list. In 実績 mode it is the
            ' non-medical 実績 monthly list.
            db月間_キャッシュKKK = divide新規月間
            If Is実績 Then
                db月間_キャッシュKKK = db月間_削除
            End If

            Dim isUpdate As Boolean
            isUpdate = False
            sqlFields = New cSqlString

            Dim isEdit_cache As Boolean = False
            If Isプラン Then
                ' When a plan moves from 試算 to 暫定, the other non-試算 main rows of the same user and
                ' month, apart from this one's 更新キー, are deleted. Only one non-試算 main row then
                ' remains.
                If mプラン状態の遷移 = en.プラン状態の遷移.試算から暫定 Then
                    Dim sql_del As String = String.Format("Delete From [{0}] {1} [更新キー] <> '{2}' And [ケアプラン_対象年月] = '{3}' And [FK_利用者] = '{4}' And [ケアプラン_状態] <> '試算'",
                                                            DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), dbMain請求_元データ.更新キー, dbMain請求_元データ.XX_対象年月, m請求計算情報.FK_利用者)
                    ado念のため.ExecCmd(sql_del, False)
                End If
                Dim week_sql削除条件 As String = ""
                ' Stored weekly rows whose key is absent from the in-memory set are marked deleted
                ' by stamping レコード削除情報 with today's date rather than removed. The LIKE on
                ' FK_プラン_メイン keeps the stamp within this user and month. For example, stored keys
                ' A and B with in-memory keys A and C stamp only B.
                For Each db週間 As c週間DB_データ In DBList週間_保存
                    isUpdate = False
                    For Each db週間_Y As c週間DB_データ In db週間_DEL候補
                        If db週間.更新キー = db週間_Y.更新キー Then
                            isUpdate = True
                            Exit For
                        End If
                    Next
                    If Not isUpdate Then
                        If "" <> week_sql削除条件 Then week_sql削除条件 &= " OR "
                        week_sql削除条件 &= String.Format("([更新キー] = '{0}' And [FK_プラン_メイン] Like '{1}')", db週間.更新キー, Str更新キー絞込み)
                    End If
                Next
                If "" <> week_sql削除条件 Then
                    ado念のため.ExecCmd("Update [T_予定管理_居宅週間] Set [レコード削除情報] = '" & fc.d日付関係.当日() & "' " & mAdo.AdoMakeSqlWhere("", False) & week_sql削除条件, False)
                End If
                sqlWhere = New cSqlString
                isUpdate = False
                isEdit_cache = False

                ' In-memory weekly rows that are also stored are collected for an update query.
                ' Rows that are only in memory are queued for appending.
                For Each db週間 As c週間DB_データ In db週間_DEL候補
                    isUpdate = False
                    For Each dbListItem週間 As c週間DB_データ In DBList週間_保存
                        If db週間.更新キー = dbListItem週間.更新キー Then
                            isUpdate = True
                            Exit For
                        End If
                    Next
                    If isUpdate Then
                        sqlWhere.Add(db週間.更新キー, "'", ",", "")
                    Else
                        divide新規削除週間.Add(db週間)
                    End If
                Next

                ' With no key to update, the "Is Null" filter still opens an updatable recordset
                ' on the table, so the Append calls below have one to add to.
                If 0 = sqlWhere.List.Length Then
                    ado念のため.GetRs_Update("T_予定管理_居宅週間", "[更新キー] Is Null")
                Else
                    ado念のため.GetRs_Update("T_予定管理_居宅週間", sqlWhere.Text("更新キー", False, False))
                End If
                ' Each opened stored row is paired with its snapshot and its in-memory row by
                ' 更新キー. It is rewritten only when IsUpdate reports a difference.
                While ado念のため.EOF = False
                    'archive存在チェック
                    For Each dbListItem週間 As c週間DB_データ In DBList週間_保存
                        If ado念のため.GetString("更新キー") = dbListItem週間.更新キー Then
                            For Each db週間 As c週間DB_データ In db週間_DEL候補
                                If db週間.更新キー = dbListItem週間.更新キー Then
                                    If db週間.IsUpdate(dbListItem週間) Then
                                        ' The helper assignment is taken from the stored row only
                                        ' when service kind, start, end and provider are all
                                        ' unchanged. Editing any of them saves the row without the
                                        ' old assignment.
                                        If dbListItem週間.Intサービス種類 = db週間.Intサービス種類 AndAlso
                                            dbListItem週間.サービス開始日時 = db週間.サービス開始日時 AndAlso
                                            dbListItem週間.サービス終了日時 = db週間.サービス終了日時 AndAlso
                                            dbListItem週間.FK_サービス事業所 = db週間.FK_サービス事業所 Then
                                            db週間.Setヘルパーアサイン情報(dbListItem週間)
                                        End If
                                        db週間.SaveData_Ado(ado念のため)
                                        isEdit_cache = True
                                    End If
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    ado念のため.MoveNext()
                End While
                ' New weekly rows are appended with Setヘルパーアサイン情報(Nothing). A single Update then
                ' commits the appended and edited rows.
                For Each db週間 As c週間DB_データ In divide新規削除週間
                    ado念のため.Append()
                    db週間.Setヘルパーアサイン情報(Nothing)
                    db週間.SaveData_Ado(ado念のため)
                Next
                ado念のため.Update()

            End If

            '月間データ START
            '-------------------------------------------------------
            '削除されたデータ
            '-------------------------------------------------------
            sqlFields = New cSqlString
            ' Stored monthly rows whose key is missing from the cache are deleted one at a time.
            ' For example, stored keys M1 and M2 with cache keys M1 and M3 delete M2.
            For Each dbItem月間_保存後 As c月間DB_データ In db月間_保存
                isUpdate = False
                For Each dbItem月間_元 As c月間DB_データ In db月間_キャッシュKKK
                    If dbItem月間_保存後.更新キー = dbItem月間_元.更新キー Then
                        isUpdate = True
                        Exit For
                    End If
                Next
                If isUpdate = False Then
                    sqlFields.Add(dbItem月間_保存後.更新キー, "'", ",", "")
                End If
            Next
            ' The deletion query runs only when at least one key was collected.
            If "" <> sqlFields.Text("", True, False) Then
                ado念のため.GetRs_Update(DB月間_フィールド名, sqlFields.Text("更新キー", False, False))
                While ado念のため.EOF = False
                    System.Diagnostics.Debug.Print(DB月間_フィールド名 & "<削除>: 日時:" & ado念のため.GetDate("サービス開始日時") & "～" & ado念のため.GetDate("サービス終了日時") & ":" & ado念のため.GetString("対象_サービス種類") & ":" & ado念のため.GetString("FK_サービス事業所"))
                    ado念のため.Delete()
                    ado念のため.Update()
                    ado念のため.MoveNext()
                End While
            End If

            sqlWhere = New cSqlString
            isEdit_cache = False
            ' Cache rows already stored go into the update query, and the rest are queued for
            ' appending. Every cache row is also kept for the closing death-date scan.
            For Each dbItem月間_想定 As c月間DB_データ In db月間_キャッシュKKK
                isUpdate = False
                For Each dbItem月間_DB As c月間DB_データ In db月間_保存
                    If dbItem月間_想定.更新キー = dbItem月間_DB.更新キー Then
                        isUpdate = True
                        Exit For
                    End If
                Next
                If isUpdate Then
                    sqlWhere.Add(dbItem月間_想定.更新キー, "'", ",", "")
                Else
                    divide新規追加月間.Add(dbItem月間_想定)
                End If
                db月間_終了日.Add(dbItem月間_想定)
            Next
            If "" = sqlWhere.Text("", False, False) Then
                ado念のため.GetRs_Update(DB月間_フィールド名, "[更新キー] Is Null")
            Else
                ado念のため.GetRs_Update(DB月間_フィールド名, sqlWhere.Text("更新キー", False, False))
            End If
            ' Each stored row is paired with its cache row. The cache row joins db月間_元データ whether
            ' or not it changed, because that list must end up holding the full saved monthly set
            ' used for the 実績 rebuild.
            While ado念のため.EOF = False
                For Each dbList月間 As c月間DB_データ In db月間_保存
                    If ado念のため.GetString("更新キー") = dbList月間.更新キー Then
                        For Each dbList月間_想定 As c月間DB_データ In db月間_キャッシュKKK
                            If dbList月間_想定.更新キー = dbList月間.更新キー Then
                                Dim dbList月間_保存2 As c月間DB_データ = dbList月間_想定
                                db月間_元データ.Add(dbList月間_想定)
                                ' Only rows that IsUpdate finds different are written. The rest
                                ' are skipped, and both cases are traced to the debug output.
                                If c月間DB_データ.IsUpdate(dbList月間, dbList月間_想定) Then
                                    System.Diagnostics.Debug.Print(DB月間_フィールド名 & "<変更>: 日時:" & dbList月間_保存2.サービス開始日時 & "～" & dbList月間_保存2.サービス終了日時 & ":" & dbList月間_保存2.対象_サービス種類 & ":" & dbList月間_保存2.FK_サービス事業所)
                                    ' As with weekly rows, the helper assignment survives only
                                    ' when kind, start, end and provider all match the stored row.
                                    If dbList月間.Intサービス種類 = dbList月間_保存2.Intサービス種類 AndAlso
                                        dbList月間.サービス開始日時 = dbList月間_保存2.サービス開始日時 AndAlso
                                        dbList月間.サービス終了日時 = dbList月間_保存2.サービス終了日時 AndAlso
                                        dbList月間.FK_サービス事業所 = dbList月間_保存2.FK_サービス事業所 Then
                                        dbList月間_保存2.Setヘルパーアサイン情報(dbList月間)
                                    End If
                                    dbList月間_保存2.SaveData_Ado(ado念のため, db予定OrDB実績)
                                    isEdit_cache = True
                                Else
                                    System.Diagnostics.Debug.Print(DB月間_フィールド名 & "<<<<<スキップ>>>>>: 日時:" & dbList月間_保存2.サービス開始日時 & "～" & dbList月間_保存2.サービス終了日時 & ":" & dbList月間_保存2.対象_サービス種類 & ":" & dbList月間_保存2.FK_サービス事業所)
                                End If
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
                Next
                ado念のため.MoveNext()
            End While

            ' Appended monthly rows take the main record's PK and user key, start with no helper
            ' assignment, and are added to the saved monthly set.
            For Each db月間_想定 As c月間DB_データ In divide新規追加月間
                ado念のため.Append()

                Dim dbList月間_保存2 As c月間DB_データ = db月間_想定
                System.Diagnostics.Debug.Print(DB月間_フィールド名 & "<追加>: 日時:" & dbList月間_保存2.サービス開始日時 & "～" & dbList月間_保存2.サービス終了日時 & ":" & dbList月間_保存2.対象_サービス種類 & ":" & dbList月間_保存2.FK_サービス事業所)

                dbList月間_保存2.FK_XXメイン = dbMain請求_元データ.PK_XXメイン
                dbList月間_保存2.FK_利用者 = dbMain請求_元データ.FK_利用者
                dbList月間_保存2.Clearヘルパーアサイン情報()
                dbList月間_保存2.SaveData_Ado(ado念のため, db予定OrDB実績)
                db月間_元データ.Add(db月間_想定)
            Next
            ado念のため.Update()
            ' When a plan is confirmed into 実績, the record-driven update is run against the
            ' just-saved monthly set. For the recalculation, that set temporarily replaces
            ' DB月間実績_リスト, and the previous list is put back afterwards.
            If Isプラン Then
                If mプランの確定方法 = en.プランの確定方法.プランから実績を再作成 OrElse
                   mプランの確定方法 = en.プランの確定方法.内容が異なるもののみ更新 Then
                    Is記録による実績スケジュールの更新 = f_update記録による実績スケジュールの更新(db月間_元データ, m請求計算情報.DB月間実績_リスト, False)
                    If Is記録による実績スケジュールの更新 Then
                        mIsNeedRefreshView = Is記録による実績スケジュールの更新
                        Dim xxx As List(Of c月間DB_データ) = m請求計算情報.DB月間実績_リスト
                        m請求計算情報.DB月間実績_リスト = db月間_元データ
                        calc請求計算(False)
                        m請求計算情報.DB月間実績_リスト = xxx
                    End If
                End If
            End If

            '月間データ END
            '-------------------------------------------------------

            sqlFields = New cSqlString
            ' A stored unit-count row is kept only if it is valid and some cache monthly row has
            ' the same service kind, compared as integers, and the same provider. Otherwise it is
            ' deleted, unless it is the terminal-care row for the terminal-care service kind at
            ' the company's own provider for that kind.
            For Each db単位数 As c単位数管理DB_データ In db単位数管理_保存
                isUpdate = False
                If db単位数.Is有効なデータ Then
                    For Each dbList月間 As c月間DB_データ In db月間_キャッシュKKK
                        If fc.ToInt(db単位数.サービス種類コード, False) = fc.ToInt(dbList月間.対象_サービス種類, False) AndAlso
                            db単位数.FK_サービス提供事業所番号 = dbList月間.FK_サービス事業所 Then
                            isUpdate = True
                            Exit For
                        End If
                    Next
                End If
                If isUpdate = False Then
                    ' Example: a stored row for kind 11 at provider P1 with no monthly row for
                    ' 11/P1 is deleted. It is kept when terminal care is charged under kind 11 and
                    ' P1 is the company's own provider for kind 11.
                    If fc.ToInt(db単位数.サービス種類コード, False) = fc.ToInt(dbMain請求_元データReadOnly.ターミナルケア算定_サービス種類, False) AndAlso
                        dbMain請求_元データReadOnly.ターミナルケア算定_FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(dbMain請求_元データReadOnly.ターミナルケア算定_サービス種類, False)) Then
                    Else
                        sqlFields.Add(db単位数.更新キー, "'", ",", "")
                    End If
                End If
            Next
            If "" <> sqlFields.Text("", True, False) Then
                ado念のため.GetRs_Update(DB単位数管理_フィールド名, sqlFields.Text("更新キー", False, False))
                While ado念のため.EOF = False
                    System.Diagnostics.Debug.Print(DB単位数管理_フィールド名 & "<削除>: " & ado念のため.GetString("サービス種類コード") & ":" & ado念のため.GetString("FK_サービス提供事業所番号"))
                    ado念のため.Delete()
                    ado念のため.Update()
                    ado念のため.MoveNext()
                End While
            End If

            sqlWhere = New cSqlString
            isEdit_cache = False
            ' An in-memory unit row matches a stored one by 更新キー or by the same kind and provider.
            ' Matched rows are updated, and unmatched valid rows are appended.
            For Each db単位数 As c単位数管理DB_データ In db単位数_保存
                isUpdate = False
                For Each db単位数_DB As c単位数管理DB_データ In db単位数管理_保存
                    If db単位数.更新キー = db単位数_DB.更新キー OrElse (fc.ToInt(db単位数.サービス種類コード, False) = fc.ToInt(db単位数_DB.サービス種類コード, False) AndAlso _
                        db単位数.FK_サービス提供事業所番号 = db単位数_DB.FK_サービス提供事業所番号) Then
                        isUpdate = True
                        Exit For
                    End If
                Next
                If isUpdate Then
                    sqlWhere.Add(db単位数.更新キー, "'", ",", "")
                Else
                    If db単位数.Is有効なデータ Then
                        divide新規削除単位数.Add(db単位数)
                    End If
                End If
            Next
            If "" = sqlWhere.Text("", False, False) Then
                ado念のため.GetRs_Update(DB単位数管理_フィールド名, "[更新キー] Is Null")
            Else
                ado念のため.GetRs_Update(DB単位数管理_フィールド名, sqlWhere.Text("更新キー", False, False))
            End If
            ' As with monthly rows, every matched in-memory unit row joins db単位数管理_元データ, so that
            ' list ends up as the full saved unit-count set. Only rows that IsUpdate finds
            ' different are written.
            While ado念のため.EOF = False
                For Each dbList単位数 As c単位数管理DB_データ In db単位数管理_保存
                    If ado念のため.GetString("更新キー") = dbList単位数.更新キー Then
                        For Each dbList単位数_取り込み済み As c単位数管理DB_データ In db単位数_保存
                            If dbList単位数_取り込み済み.更新キー = dbList単位数.更新キー OrElse (fc.ToInt(dbList単位数_取り込み済み.サービス種類コード, False) = fc.ToInt(dbList単位数.サービス種類コード, False) AndAlso
                                    dbList単位数_取り込み済み.FK_サービス提供事業所番号 = dbList単位数.FK_サービス提供事業所番号) Then
                                Dim dbList単位数_保存2 As c単位数管理DB_データ = dbList単位数_取り込み済み
                                db単位数管理_元データ.Add(dbList単位数_取り込み済み)
                                If dbList単位数_保存2.IsUpdate(dbList単位数) Then
                                    System.Diagnostics.Debug.Print(DB単位数管理_フィールド名 & "<変更>: " & dbList単位数_保存2.サービス種類コード & ":" & dbList単位数_保存2.FK_サービス提供事業所番号)
                                    dbList単位数_保存2.SaveData_Ado(ado念のため)
                                    isEdit_cache = True
                                Else
                                    System.Diagnostics.Debug.Print(DB単位数管理_フィールド名 & "<<<<<スキップ>>>>>: " & dbList単位数_保存2.サービス種類コード & ":" & dbList単位数_保存2.FK_サービス提供事業所番号)
                                End If
                                Exit For

                            End If
                        Next
                        Exit For
                    End If
                Next
                ado念のため.MoveNext()
            End While
            ' Invalid rows are skipped. A row without an owner gets the main record's PK and user
            ' key before it is appended.
            For Each db単位数管理 As c単位数管理DB_データ In divide新規削除単位数
                If db単位数管理.Is有効なデータ = False Then
                    Continue For
                End If
                ado念のため.Append()
                Dim dbList単位数_保存2 As c単位数管理DB_データ = db単位数管理

                If "" = dbList単位数_保存2.FK_メイン Then
                    dbList単位数_保存2.FK_メイン = dbMain請求_元データ.PK_XXメイン
                    dbList単位数_保存2.FK_利用者 = dbMain請求_元データ.FK_利用者
                End If

                System.Diagnostics.Debug.Print(DB単位数管理_フィールド名 & "<追加>: " & dbList単位数_保存2.サービス種類コード & ":" & dbList単位数_保存2.FK_サービス提供事業所番号)

                dbList単位数_保存2.SaveData_Ado(ado念のため)
                isEdit_cache = True
                db単位数管理_元データ.Add(db単位数管理)
            Next

            ' The deletions were committed row by row, so this final Update runs only when an edit
            ' or append is pending.
            If isEdit_cache Then
                ado念のため.Update()
            End If

            '--------------------------------------------------------
            If Is記録による実績スケジュールの更新 Then
                ' After a record-driven update, the recalculated in-memory 実績 unit list replaces
                ' the rows collected from the diff, so the 実績 rebuild writes the recalculated
                ' values.
                db単位数管理_元データ = m請求計算情報.DB単位数管理実績_リスト
            End If

            ' A 試算 main record is matched only against 試算 rows, and any other state only against
            ' non-試算 rows. For example, a 暫定 plan filters with "[ケアプラン_状態] <> '試算'".
            Dim 状態 As String = "<> '試算'"
            If "試算" = dbMain請求_元データ.XX_状態 Then
                状態 = "= '試算'"
            End If
            Dim 対象年月フィールド名 As String = "ケアプラン_対象年月"
            Dim 状態フィールド名 As String = "ケアプラン_状態"

            If Is実績 Then
                対象年月フィールド名 = "実績_対象年月"
                状態フィールド名 = "実績_状態"
            End If
            ado念のため.GetRs_Update(MainDBフィールド名, String.Format("[FK_利用者] = '{0}' And [{1}] = '{2}' And [{3}] {4}", m請求計算情報.FK_利用者,
                                                                        対象年月フィールド名, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初),
                                                                        状態フィールド名, 状態))
            Dim isMain更新対象 As Boolean = ado念のため.EOF = False
            ' A plan with no main row of matching state falls back to a lookup by its own 更新キー,
            ' and appends a row if even that finds nothing.
            If Isプラン AndAlso ado念のため.EOF Then
                ado念のため.GetRs_Update(MainDBフィールド名, String.Format("[更新キー] = '{0}'", pUpdate_Key))
                If ado念のため.EOF Then
                    ado念のため.Append()
                End If
                dbMain請求_元データ.SaveData_Ado(ado念のため, en.プランまたは実績.プラン)
                isMain更新対象 = True
            End If
            If isMain更新対象 Then
                ' Index 0 of the staff combo is not taken as a selection. A staff entry with an
                ' empty code leaves the main record's staff fields unchanged.
                If m担当者コンボ.SelectedIndex > 0 Then
                    Dim wk職員 As cデータ_ログイン = mCashManager.Get職員情報(CType(m担当者コンボ.SelectedItem, cComboData).内部キー)
                    If "" <> wk職員.SyokuinCode Then
                        dbMain請求_元データ.ケアプラン_担当者コード = wk職員.SyokuinCode
                        dbMain請求_元データ.ケアプラン_専門員番号 = wk職員.SenmonCode
                        dbMain請求_元データ.ケアプラン_担当者名 = wk職員.Sei & " " & wk職員.Mei
                    End If
                End If
                ' The main record is saved again after the staff fields are set, so in the
                ' fallback case this second save overwrites the first with the staff data.
                dbMain請求_元データ.SaveData_Ado(ado念のため, db予定OrDB実績)
                If Isプラン Then

                    ' If the previous month carries a 集中減算44 value and the target month has none,
                    ' a 加減算 row is written for the target month. That row holds the previous
                    ' month's 44, 48 and 49 values, and 49 and 48 are replaced by the own
                    ' provider's settings when the provider record has a PK.
                    If fc.Is居宅支援モード Then
                        Dim 前月_集中減算44 As String = ""
                        Dim 対象月の前月 As DateTime = fc.d日付関係.翌月または前月(dbMain請求_元データ.XX_対象年月_Date, -1)
                        mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(対象月の前月, 44, 前月_集中減算44)
                        If "" <> 前月_集中減算44 Then
                            Dim 対象月_集中減算44 As String = ""
                            Dim 対象月_中山間事業所48 As String = ""
                            Dim 対象月_事業所加算49 As String = ""

                            mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(dbMain請求_元データ.XX_対象年月_Date, 44, 対象月_集中減算44)
                            If "" = 対象月_集中減算44 Then
                                mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(対象月の前月, 44, 対象月_集中減算44)
                                mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(対象月の前月, 48, 対象月_中山間事業所48)
                                mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(対象月の前月, 49, 対象月_事業所加算49)

                                Dim ob As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(43))
                                If "" <> ob.PK_サービス事業者 Then
                                    対象月_事業所加算49 = ob.詳細_サービス計画_特定事業所加算
                                    対象月_中山間事業所48 = ob.詳細_サービス計画_中山間地域事業所
                                End If

                                Dim データ_実績事象1 As New cデータ_実績事象
                                With データ_実績事象1
                                    .TaisyoBi = dbMain請求_元データ.XX_対象年月_Date
                                    .TaisyoService(44) = 対象月_集中減算44
                                    .TaisyoService(48) = 対象月_中山間事業所48
                                    .TaisyoService(49) = 対象月_事業所加算49
                                    ' The 加減算 table is opened with the "Is Null" filter before
                                    ' SaveData_Ado_居宅介護支援_加減算 writes to it.
                                    ado念のため.GetRs_Update("T_実績管理_月単位_加減算情報", "[更新キー] Is Null")
                                    .SaveData_Ado_居宅介護支援_加減算(ado念のため)
                                    isMemUpdate = True
                                End With
                            End If
                        End If

                    End If

                    ' The 実績 is rebuilt wholesale from the plan. The stored 実績 values are saved to
                    ' locals first, because Clone overwrites the read-only copy with the plan main
                    ' record.
                    If mプランの確定方法 = en.プランの確定方法.プランから実績を再作成 Then

                        Dim op_実績_Update_Key As String = dbMain請求_元データReadOnly.更新キー
                        Dim op_実績_主キー As String = dbMain請求_元データReadOnly.PK_XXメイン
                        Dim is実績_新規 As Boolean = "" = dbMain請求_元データReadOnly.更新キー
                        Dim 居宅介護支援費 As String = dbMain請求_元データReadOnly.居宅介護支援費
                        Dim 居宅介護支援_初回加算 As String = dbMain請求_元データReadOnly.居宅介護支援_初回加算
                        Dim 退院_退所加算 As String = dbMain請求_元データReadOnly.退院_退所加算
                        Dim 認知症加算 As String = dbMain請求_元データReadOnly.認知症加算
                        Dim 独居高齢者加算 As String = dbMain請求_元データReadOnly.独居高齢者加算
                        Dim 小規模多機能連携加算 As String = dbMain請求_元データReadOnly.小規模多機能連携加算
                        Dim 入院時連携加算 As String = dbMain請求_元データReadOnly.入院時連携加算
                        Dim 緊急時カンファレンス連携加算 As String = dbMain請求_元データReadOnly.緊急時カンファレンス連携加算
                        Dim 複合型サービス連携加算 As String = dbMain請求_元データReadOnly.複合型サービス連携加算
                        Dim 中山間地域_サービス提供加算 As String = dbMain請求_元データReadOnly.中山間地域_サービス提供加算
                        Dim H15_43_運営基準減算 As String = dbMain請求_元データReadOnly.H15_43_運営基準減算

                        dbMain請求_元データReadOnly.Clone(dbMain請求_元データ)
                        ' With 居宅介護支援 only, the 実績 is always billable. Otherwise the initial
                        ' setting for 請求対象外 decides.
                        If fc.Is居宅介護支援のみ Then
                            dbMain請求_元データReadOnly.請求外フラグ = False
                        Else
                            If mCashManager.m初期値情報.実績_初期値_請求対象外 Then
                                dbMain請求_元データReadOnly.請求外フラグ = True
                            Else
                                dbMain請求_元データReadOnly.請求外フラグ = False
                            End If
                        End If

                        With dbMain請求_元データReadOnly
                            Dim ob As cCashRiyosya = mCashManager.Get利用者情報(m請求計算情報.FK_利用者)
                            Dim ob_保険 As cCashHokensyo

                            ob_保険 = ob.GetHokensyoInf(.XX_対象年月_Date, False, "")

                            ' Each of the three additions is switched on as "2.あり" when the user
                            ' now qualifies and the stored value does not convert to 2. It is
                            ' cleared when it converts to 2 and the user no longer qualifies. For
                            ' example, "" for a user living in a mountainous area becomes "2.あり".
                            If 2 <> fc.ToInt(op_20_UpdateChecked_中山間地域_サービス提供加算, False) AndAlso ob.Is中山間地域に居住 Then
                                op_20_UpdateChecked_中山間地域_サービス提供加算 = "2.あり"
                            End If
                            If 2 = fc.ToInt(op_20_UpdateChecked_中山間地域_サービス提供加算, False) AndAlso ob.Is中山間地域に居住 = False Then
                                op_20_UpdateChecked_中山間地域_サービス提供加算 = ""
                            End If

                            If 2 <> fc.ToInt(op_20_UpdateChecked_独居高齢者加算, False) AndAlso ob.Is独居高齢者 Then
                                op_20_UpdateChecked_独居高齢者加算 = "2.あり"
                            End If
                            If 2 = fc.ToInt(op_20_UpdateChecked_独居高齢者加算, False) AndAlso ob.Is独居高齢者 = False Then
                                op_20_UpdateChecked_独居高齢者加算 = ""
                            End If

                            If 2 <> fc.ToInt(op_20_UpdateChecked_認知症加算, False) AndAlso ob_保険.Is認知症 Then
                                op_20_UpdateChecked_認知症加算 = "2.あり"
                            End If
                            If 2 = fc.ToInt(op_20_UpdateChecked_認知症加算, False) AndAlso ob_保険.Is認知症 = False Then
                                op_20_UpdateChecked_認知症加算 = ""
                            End If

                            .中山間地域_サービス提供加算 = op_20_UpdateChecked_中山間地域_サービス提供加算
                            .独居高齢者加算 = op_20_UpdateChecked_独居高齢者加算
                            .認知症加算 = op_20_UpdateChecked_認知症加算
                        End With

                        ' A new 実績 gets a fresh GUID key, and its PK is the user, month and "_0",
                        ' such as "U1_202404_0", which the LIKE pattern built earlier matches. The
                        ' state is 暫定 only when the initial setting asks for it and the user is
                        ' the company's own.
                        If is実績_新規 Then
                            With dbMain請求_元データReadOnly
                                .更新キー = Guid.NewGuid.ToString

                                .XX_状態 = IIf(mCashManager.m初期値情報.実績_初期値_暫定 AndAlso m請求計算情報.保険証情報.Is自社の利用者, "暫定", "確定")
                                .PK_XXメイン = dbMain請求_元データ.FK_利用者 & "_" & dbMain請求_元データ.XX_対象年月 & "_0"
                            End With
                        Else
                            ' An existing 実績 keeps its key and PK. When 加算を初期化しない is set, the
                            ' stored additions are restored, which also overrides the three
                            ' re-derived values above.
                            With dbMain請求_元データReadOnly
                                .更新キー = op_実績_Update_Key

                                .XX_状態 = IIf(mCashManager.m初期値情報.実績_初期値_暫定 AndAlso m請求計算情報.保険証情報.Is自社の利用者, "暫定", "確定")
                                .PK_XXメイン = op_実績_主キー

                                If mCashManager.m初期値情報.実績_初期値_加算を初期化しない Then
                                    .居宅介護支援費 = 居宅介護支援費
                                    .居宅介護支援_初回加算 = 居宅介護支援_初回加算
                                    .退院_退所加算 = 退院_退所加算
                                    .認知症加算 = 認知症加算
                                    .独居高齢者加算 = 独居高齢者加算
                                    .中山間地域_サービス提供加算 = 中山間地域_サービス提供加算
                                    .入院時連携加算 = 入院時連携加算
                                    .緊急時カンファレンス連携加算 = 緊急時カンファレンス連携加算
                                    .複合型サービス連携加算 = 複合型サービス連携加算
                                    .小規模多機能連携加算 = 小規模多機能連携加算
                                    .H15_43_運営基準減算 = H15_43_運営基準減算
                                End If
                            End With
                        End If

                        ' An empty key opens the table with the "Is Null" filter. If the key finds
                        ' no row, one is appended, so the 実績 main row is inserted or updated in
                        ' place.
                        If "" = op_実績_Update_Key Then
                            ado念のため.GetRs_Update("T_実績管理_月単位情報", "[更新キー] Is Null")
                        Else
                            ado念のため.GetRs_Update("T_実績管理_月単位情報", String.Format("[更新キー] = '{0}'", op_実績_Update_Key))
                        End If
                        If ado念のため.EOF Then
                            ado念のため.Append()
                        End If
                        dbMain請求_元データReadOnly.SaveData_Ado(ado念のため, en.プランまたは実績.実績)
                        ado念のため.Update()

                        '実績月間の全クリア
                        ado念のため.ExecCmd(String.Format("Delete From [{0}] {1} [FK_実績_メイン] Like '{2}'", "T_実績管理_居宅_月間", mAdo.AdoMakeSqlWhere("", False), Str更新キー絞込み), False)
                        ado念のため.GetRs_Update("T_実績管理_居宅_月間", "[更新キー] Is Null")
                        For Each dbList月間 As c月間DB_データ In db月間_元データ
                            ado念のため.Append()
                            dbList月間.Set付帯サービス情報()
                            dbList月間.SaveData_Ado(ado念のため, en.プランまたは実績.実績)

                            ' Each reinserted row gets a fresh GUID as its key. Its PK is the main
                            ' PK, the user's name and the first 6 characters of that GUID, for
                            ' example "U1_202404_0_<name>_1a2b3c".
                            Dim op_実績_Update_Key_月間 As String = System.Guid.NewGuid().ToString()
                            With ado念のため
                                .SetString("PK_実績_居宅月間", dbMain請求_元データReadOnly.PK_XXメイン & "_" & m請求計算情報.氏名 & "_" & Mid(op_実績_Update_Key_月間, 1, 6))
                                .SetString("更新キー", op_実績_Update_Key_月間)
                                .SetString("FK_実績_メイン", dbMain請求_元データReadOnly.PK_XXメイン)
                            End With
                            ado念のため.Update()
                        Next

                        ' The 実績 unit-count rows of this main are replaced the same way, skipping
                        ' invalid rows.
                        ado念のため.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), dbMain請求_元データReadOnly.PK_XXメイン), False)
                        ado念のため.GetRs_Update("T_実績管理_単位数管理", "[更新キー] Is Null")
                        For Each db単位数管理 As c単位数管理DB_データ In db単位数管理_元データ
                            If db単位数管理.Is有効なデータ = False Then
                                Continue For
                            End If
                            ado念のため.Append()
                            db単位数管理.SaveData_Ado(ado念のため)

                            Dim op_実績_Update_Key_単位数 As String = System.Guid.NewGuid().ToString()

                            With ado念のため
                                .SetString("PK_単位数管理", dbMain請求_元データReadOnly.PK_XXメイン & "_" & m請求計算情報.氏名 & "_" & Mid(op_実績_Update_Key_単位数, 1, 6))
                                .SetString("更新キー", op_実績_Update_Key_単位数)
                                .SetString("FK_メイン", dbMain請求_元データReadOnly.PK_XXメイン)
                            End With
                            ado念のため.Update()
                        Next
                    ElseIf mプランの確定方法 = en.プランの確定方法.内容が異なるもののみ更新 Then
                        ' In the mode that updates only what differs, the stored 実績 values,
                        ' including 請求外フラグ, are kept in locals before Clone and restored below for
                        ' an existing 実績.
                        Dim op_実績_Update_Key As String = dbMain請求_元データReadOnly.更新キー
                        Dim op_実績_主キー As String = dbMain請求_元データReadOnly.PK_XXメイン
                        Dim is実績_新規 As Boolean = "" = dbMain請求_元データReadOnly.更新キー
                        Dim op_実績_請求外 As Boolean = dbMain請求_元データReadOnly.請求外フラグ
                        Dim op_実績_居宅介護支援費 As String = dbMain請求_元データReadOnly.居宅介護支援費
                        Dim op_実績_居宅介護支援_初回加算 As String = dbMain請求_元データReadOnly.居宅介護支援_初回加算
                        Dim op_実績_退院_退所加算 As String = dbMain請求_元データReadOnly.退院_退所加算
                        Dim op_実績_認知症加算 As String = dbMain請求_元データReadOnly.認知症加算
                        Dim op_実績_独居高齢者加算 As String = dbMain請求_元データReadOnly.独居高齢者加算
                        Dim op_実績_小規模多機能連携加算 As String = dbMain請求_元データReadOnly.小規模多機能連携加算
                        Dim op_実績_入院時連携加算 As String = dbMain請求_元データReadOnly.入院時連携加算
                        Dim op_実績_緊急時カンファレンス連携加算 As String = dbMain請求_元データReadOnly.緊急時カンファレンス連携加算
                        Dim op_実績_複合型サービス連携加算 As String = dbMain請求_元データReadOnly.複合型サービス連携加算
                        Dim op_実績_中山間地域_サービス提供加算 As String = dbMain請求_元データReadOnly.中山間地域_サービス提供加算
                        Dim op_実績_H15_43_運営基準減算 As String = dbMain請求_元データReadOnly.H15_43_運営基準減算

                        dbMain請求_元データReadOnly.Clone(dbMain請求_元データ)

                        With dbMain請求_元データReadOnly
                            Dim ob As cCashRiyosya = mCashManager.Get利用者情報(m請求計算情報.FK_利用者)
                            Dim ob_保険 As cCashHokensyo

                            ob_保険 = ob.GetHokensyoInf(.XX_対象年月_Date, False, "")

                            If 2 <> fc.ToInt(op_20_UpdateChecked_中山間地域_サービス提供加算, False) AndAlso ob.Is中山間地域に居住 Then
                                op_20_UpdateChecked_中山間地域_サービス提供加算 = "2.あり"
                            End If
                            If 2 = fc.ToInt(op_20_UpdateChecked_中山間地域_サービス提供加算, False) AndAlso ob.Is中山間地域に居住 = False Then
                                op_20_UpdateChecked_中山間地域_サービス提供加算 = ""
                            End If

                            If 2 <> fc.ToInt(op_20_UpdateChecked_独居高齢者加算, False) AndAlso ob.Is独居高齢者 Then
                                op_20_UpdateChecked_独居高齢者加算 = "2.あり"
                            End If
                            If 2 = fc.ToInt(op_20_UpdateChecked_独居高齢者加算, False) AndAlso ob.Is独居高齢者 = False Then
                                op_20_UpdateChecked_独居高齢者加算 = ""
                            End If

                            If 2 <> fc.ToInt(op_20_UpdateChecked_認知症加算, False) AndAlso ob_保険.Is認知症 Then
                                op_20_UpdateChecked_認知症加算 = "2.あり"
                            End If
                            If 2 = fc.ToInt(op_20_UpdateChecked_認知症加算, False) AndAlso ob_保険.Is認知症 = False Then
                                op_20_UpdateChecked_認知症加算 = ""
                            End If

                            .中山間地域_サービス提供加算 = op_20_UpdateChecked_中山間地域_サービス提供加算
                            .独居高齢者加算 = op_20_UpdateChecked_独居高齢者加算
                            .認知症加算 = op_20_UpdateChecked_認知症加算

                        End With

                        ' A new 実績 is marked non-billable only when the initial setting asks for
                        ' it. An existing one keeps its stored flag and inherits further plan-main
                        ' fields through Setプランメインから実績メインの情報引継ぎ.
                        If is実績_新規 Then
                            If mCashManager.m初期値情報.実績_初期値_請求対象外 Then
                                dbMain請求_元データReadOnly.請求外フラグ = True
                            End If
                            With dbMain請求_元データReadOnly
                                .更新キー = Guid.NewGuid.ToString

                                .XX_状態 = IIf(mCashManager.m初期値情報.実績_初期値_暫定 AndAlso m請求計算情報.保険証情報.Is自社の利用者, "暫定", "確定")
                                .PK_XXメイン = dbMain請求_元データ.FK_利用者 & "_" & dbMain請求_元データ.XX_対象年月 & "_0"
                            End With
                        Else
                            With dbMain請求_元データReadOnly
                                .更新キー = op_実績_Update_Key

                                .XX_状態 = IIf(mCashManager.m初期値情報.実績_初期値_暫定 AndAlso m請求計算情報.保険証情報.Is自社の利用者, "暫定", "確定")
                                .PK_XXメイン = op_実績_主キー
                                .請求外フラグ = op_実績_請求外
                                If mCashManager.m初期値情報.実績_初期値_加算を初期化しない Then
                                    .居宅介護支援費 = op_実績_居宅介護支援費
                                    .居宅介護支援_初回加算 = op_実績_居宅介護支援_初回加算
                                    .退院_退所加算 = op_実績_退院_退所加算
                                    .認知症加算 = op_実績_認知症加算
                                    .独居高齢者加算 = op_実績_独居高齢者加算
                                    .中山間地域_サービス提供加算 = op_実績_中山間地域_サービス提供加算
                                    .入院時連携加算 = op_実績_入院時連携加算
                                    .緊急時カンファレンス連携加算 = op_実績_緊急時カンファレンス連携加算
                                    .複合型サービス連携加算 = op_実績_複合型サービス連携加算
                                    .小規模多機能連携加算 = op_実績_小規模多機能連携加算
                                    .H15_43_運営基準減算 = op_実績_H15_43_運営基準減算

                                End If
                                .Setプランメインから実績メインの情報引継ぎ(dbMain請求_元データ)

                            End With

                        End If

                        If "" = op_実績_Update_Key Then
                            ado念のため.GetRs_Update("T_実績管理_月単位情報", "[更新キー] Is Null")
                        Else
                            ado念のため.GetRs_Update("T_実績管理_月単位情報", String.Format("[更新キー] = '{0}'", op_実績_Update_Key))
                        End If
                        If ado念のため.EOF Then
                            ado念のため.Append()
                        End If
                        dbMain請求_元データReadOnly.SaveData_Ado(ado念のため, en.プランまたは実績.実績)
                        ado念のため.Update()

                        ' All stored 実績 monthly rows of the user and month are loaded, including
                        ' rows under other 実績 main keys matched by the pattern.
                        ado念のため.GetRs_SelectAll("T_実績管理_居宅_月間", String.Format("[FK_実績_メイン] Like '{0}'", Str更新キー絞込み), "")
                        Dim db月間_元データ2 As New List(Of c月間DB_データ)
                        While ado念のため.EOF = False
                            Dim dbList月間_DB残存 As New c月間DB_データ
                            dbList月間_DB残存.LoadData_Ado(ado念のため, en.プランまたは実績.実績)
                            db月間_元データ2.Add(dbList月間_DB残存)
                            ado念のため.MoveNext()
                        End While

                        Dim db月間_取り込み済み As New List(Of c月間DB_データ)(db月間_元データ)
                        Dim db月間_取り込み_チェック済み As New List(Of c月間DB_データ)
                        sqlFields = New cSqlString
                        ' A stored row survives only if it belongs to the current 実績 main and
                        ' matches a saved plan row on schedule and date. Welfare-equipment rows
                        ' must also match price and product code, and non-insured rows unit, time
                        ' class, price and code. Every other stored row is queued for deletion.
                        For Each dbList月間_DB残存 As c月間DB_データ In db月間_元データ2
                            isUpdate = False
                            For Each dbList月間_DB残存_1 As c月間DB_データ In db月間_取り込み済み
                                Dim is一致 As Boolean = dbList月間_DB残存.Equals_スケジュール一致_日付も一致(dbList月間_DB残存_1, False)
                                If dbList月間_DB残存.Is福祉用具 Then
                                    If dbList月間_DB残存.対象_17_貸与品の価格 <> dbList月間_DB残存_1.対象_17_貸与品の価格 OrElse
                                        dbList月間_DB残存.対象_17_商品コード <> dbList月間_DB残存_1.対象_17_商品コード Then
                                        is一致 = False
                                    End If
                                End If

                                If dbList月間_DB残存.Is保険外_スケジュール Then
                                    If dbList月間_DB残存.対象_99_サービス単位 <> dbList月間_DB残存_1.対象_99_サービス単位 OrElse
                                        dbList月間_DB残存.対象_99_時間指定区分 <> dbList月間_DB残存_1.対象_99_時間指定区分 OrElse
                                        dbList月間_DB残存.対象_99_単価 <> dbList月間_DB残存_1.対象_99_単価 OrElse
                                        dbList月間_DB残存.対象_99_保険外コード <> dbList月間_DB残存_1.対象_99_保険外コード Then
                                        is一致 = False
                                    End If

                                End If

                                If dbList月間_DB残存.FK_XXメイン = dbMain請求_元データReadOnly.PK_XXメイン Then
                                    ' A matched welfare-equipment or non-insured plan row is
                                    ' removed from the candidates, so it can match only one stored
                                    ' row.
                                    If is一致 Then
                                        If dbList月間_DB残存.Is福祉用具 Then
                                            db月間_取り込み済み.Remove(dbList月間_DB残存_1)
                                        End If
                                        If dbList月間_DB残存.Is保険外_スケジュール Then
                                            db月間_取り込み済み.Remove(dbList月間_DB残存_1)
                                        End If
                                        isUpdate = True
                                        Exit For
                                    End If
                                End If
                            Next
                            If isUpdate = False Then
                                sqlFields.Add(dbList月間_DB残存.更新キー, "'", ",", "")
                            End If
                            db月間_取り込み_チェック済み.Add(dbList月間_DB残存)
                        Next
                        For Each dbList月間 As c月間DB_データ In db月間_取り込み_チェック済み
                            db月間_元データ2.Remove(dbList月間)
                        Next
                        For Each dbList月間 As c月間DB_データ In db月間_元データ2
                            If dbList月間.Is福祉用具 Then
                                sqlFields.Add(dbList月間.更新キー, "'", ",", "")
                            End If
                        Next

                        If "" <> sqlFields.Text("", True, False) Then
                            ado念のため.GetRs_Update("T_実績管理_居宅_月間", sqlFields.Text("更新キー", False, False))
                            While ado念のため.EOF = False
                                System.Diagnostics.Debug.Print(DB月間_フィールド名 & "<削除>: 日時:" & ado念のため.GetDate("サービス開始日時") & "～" & ado念のため.GetDate("サービス終了日時") & ":" & ado念のため.GetString("対象_サービス種類") & ":" & ado念のため.GetString("FK_サービス事業所"))

                                ado念のため.Delete()
                                ado念のため.Update()

                                ado念のため.MoveNext()
                            End While
                        End If

                        ' The surviving rows of the current 実績 main are reloaded, so the next pass
                        ' sees the post-deletion state.
                        ado念のため.GetRs_SelectAll("T_実績管理_居宅_月間", String.Format("[FK_実績_メイン] = '{0}'", dbMain請求_元データReadOnly.PK_XXメイン), "")
                        Dim db月間_元データ3 As New List(Of c月間DB_データ)
                        While ado念のため.EOF = False
                            Dim dbList月間_DB保存後 As New c月間DB_データ
                            dbList月間_DB保存後.LoadData_Ado(ado念のため, en.プランまたは実績.実績)
                            db月間_元データ3.Add(dbList月間_DB保存後)
                            ado念のため.MoveNext()
                        End While

                        Dim db月間_取り込み済み_保険外 As New List(Of c月間DB_データ)
                        ' For each surviving stored row, the first fitting plan row inherits its
                        ' helper assignment and ancillary service data. Each plan row is marked as
                        ' used once it has inherited.
                        For Each dbList月間_想定_保険外 As c月間DB_データ In db月間_元データ3
                            For Each dbList月間 As c月間DB_データ In db月間_元データ
                                ' A non-insured plan row that has already inherited is skipped,
                                ' and the search moves on to the next plan row.
                                If dbList月間.Is保険外_スケジュール AndAlso dbList月間_想定_保険外.Is保険外_スケジュール Then
                                    Dim is取り込み済み保険外 As Boolean = False
                                    For Each dbList月間_保険外_EXIST As c月間DB_データ In db月間_取り込み済み_保険外
                                        If dbList月間_保険外_EXIST.更新キー = dbList月間.更新キー Then
                                            is取り込み済み保険外 = True
                                            Exit For
                                        End If
                                    Next
                                    If is取り込み済み保険外 Then
                                        Continue For
                                    End If
                                End If

                                Dim is福祉_取り込み済み As Boolean = False
                                ' A welfare-equipment plan row fits only with the same schedule
                                ' and date and the same rental price, and only if it has not
                                ' inherited yet. Other kinds fit through the stricter comparison
                                ' called with True.
                                If dbList月間.Is福祉用具 Then
                                    If dbList月間_想定_保険外.Equals_スケジュール一致_日付も一致(dbList月間, False) Then
                                        If dbList月間_想定_保険外.対象_17_貸与品の価格 = dbList月間.対象_17_貸与品の価格 Then
                                            Dim is取り込み済み_貸与品のため As Boolean = False
                                            For Each dbList月間_保険外_EXIST As c月間DB_データ In db月間_取り込み済み_保険外
                                                If dbList月間.更新キー = dbList月間_保険外_EXIST.更新キー Then
                                                    is取り込み済み_貸与品のため = True
                                                    Exit For
                                                End If
                                            Next
                                            If is取り込み済み_貸与品のため Then
                                                Continue For
                                            End If
                                            is福祉_取り込み済み = True
                                        End If
                                    End If
                                End If
                                If is福祉_取り込み済み OrElse dbList月間.Is福祉用具 = False AndAlso dbList月間_想定_保険外.Equals_スケジュール一致_日付も一致(dbList月間, True) Then
                                    dbList月間.Clone_プランの確定でヘルパーアサインや付帯サービス情報を引き継ぐ(dbList月間_想定_保険外)
                                    db月間_取り込み済み_保険外.Add(dbList月間)
                                    Exit For
                                End If
                            Next
                        Next

                        ' Each saved plan row is written under its own key, and a row not found is
                        ' appended. Rows that inherited keep that data. Other rows get fresh
                        ' ancillary data and no helper assignment, and all of them are attached to
                        ' the current 実績 main.
                        For Each dbList月間_キャッシュKKK As c月間DB_データ In db月間_元データ
                            isUpdate = False
                            Dim dbList月間_DB残存 As c月間DB_データ
                            dbList月間_DB残存 = Nothing
                            For Each dbList月間_DB残存 In db月間_取り込み済み_保険外
                                If dbList月間_キャッシュKKK.Equals(dbList月間_DB残存) Then
                                    isUpdate = True
                                    Exit For
                                End If
                            Next

                            ado念のため.GetRs_Update("T_実績管理_居宅_月間", String.Format("[更新キー] = '{0}'", dbList月間_キャッシュKKK.更新キー))
                            If ado念のため.EOF Then
                                isUpdate = False
                                ado念のため.Append()
                            End If
                            dbList月間_キャッシュKKK.FK_XXメイン = dbMain請求_元データReadOnly.PK_XXメイン
                            If isUpdate Then
                                dbList月間_キャッシュKKK.SaveData_Ado(ado念のため, en.プランまたは実績.実績)
                            Else
                                dbList月間_キャッシュKKK.Set付帯サービス情報()
                                dbList月間_キャッシュKKK.Clearヘルパーアサイン情報()
                                dbList月間_キャッシュKKK.SaveData_Ado(ado念のため, en.プランまたは実績.実績)
                            End If

                            ado念のため.Update()
                        Next

                        ' The 実績回収 values of the stored 実績 unit rows are copied onto the saved
                        ' unit rows with the same kind and provider before those rows are
                        ' replaced.
                        For Each db単位数 As c単位数管理DB_データ In db単位数管理_元データ
                            For Each dbList単位数 As c単位数管理DB_データ In db単位数管理リスト
                                If fc.ToInt(db単位数.サービス種類コード, False) = fc.ToInt(dbList単位数.サービス種類コード, False) AndAlso
                                        db単位数.FK_サービス提供事業所番号 = dbList単位数.FK_サービス提供事業所番号 Then
                                    db単位数.実績回収 = dbList単位数.実績回収
                                    db単位数.サービス提供_実績回収 = dbList単位数.サービス提供_実績回収
                                    Exit For
                                End If
                            Next
                        Next

                        '単位数管理　総入れ替え
                        ado念のため.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere("", False), dbMain請求_元データReadOnly.PK_XXメイン), False)
                        ado念のため.GetRs_Update("T_実績管理_単位数管理", "[更新キー] Is Null")
                        For Each db単位数管理 As c単位数管理DB_データ In db単位数管理_元データ
                            ado念のため.Append()
                            db単位数管理.SaveData_Ado(ado念のため)
                            Dim op_実績_Update_Key_単位数 As String = System.Guid.NewGuid().ToString()
                            With ado念のため
                                ' Unlike the rebuild branch, only the first 8 characters of the
                                ' name go into the PK here.
                                .SetString("PK_単位数管理", dbMain請求_元データReadOnly.PK_XXメイン & "_" & Mid(m請求計算情報.氏名, 1, 8) & "_" & Mid(op_実績_Update_Key_単位数, 1, 6))
                                .SetString("更新キー", op_実績_Update_Key_単位数)
                                .SetString("FK_メイン", dbMain請求_元データReadOnly.PK_XXメイン)
                            End With
                            ado念のため.Update()
                        Next

                    ElseIf mプランの確定方法 = en.プランの確定方法.実績を変更せずに確定のみ Then

                    End If

                    If fc.Is高齢者住宅版_認証済み Then
                    End If

                    If Isプラン AndAlso fc.Is小規模多機能版_認証済み AndAlso PropIni.IsDebug_小規模多機能版で毎月繰り返しの居住サービスに対応済み Then
                    End If

                    Dim cb As cComboData
                    ' For a non-試算 main record, the combo item for this month that still contains
                    ' "なし" is replaced by the row built from the saved main record. The control is
                    ' hidden during the swap.
                    With クライアントForm.cmb対象年月
                        For k As Integer = 0 To .Items.Count - 1
                            cb = .Items(k)
                            If "試算" <> dbMain請求_元データ.XX_状態 Then
                                If InStr(cb.表示テキスト情報(0).表示テキスト, "なし") > 0 Then
                                    If Mid(cb.表示テキスト情報(0).表示テキスト, 1, 8) = fc.d日付関係.和暦YM(dbMain請求_元データ.XX_対象年月_Date, False) Then
                                        .Visible = False
                                        cb = dbMain請求_元データ.MakeCombo行情報()
                                        .Items(k) = cb
                                        .Visible = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                    End With
                End If
            Else

            End If

            '---------------------------------------------------------------------------

            If Is実績 Then
                ' The new death date starts from the in-memory 実績 main row. The first cache
                ' monthly row with a terminal-care flag of "Y" or "2" and a non-null death date
                ' overrides it.
                Dim DBd死亡日_実績 As DateTime = m請求計算情報.DB月単位情報_実績.ターミナルケア_摘要_死亡日

                For Each db月間 As c月間DB_データ In db月間_終了日
                    With db月間
                        If "Y" = Mid(.対象_13_ターミナルケア, 1, 1) OrElse "2" = Mid(.対象_13_ターミナルケア, 1, 1) Then
                            If mAdo.isNullDate(.対象_13_死亡日) = False Then
                                DBd死亡日_実績 = .対象_13_死亡日
                                Exit For
                            End If
                        End If
                    End With
                Next

                Dim dbList利用者 As cCashRiyosya = mCashManager.Get利用者情報(mSelected利用者Key)
                ' With no death date now but one previously stored, a service end date already set
                ' on the user is cleared along with its reason. With a death date that differs
                ' from the user's end date, the end date is set to it and the reason to "4.死亡".
                If mAdo.isNullDate(DBd死亡日_実績) Then
                    If mAdo.isNullDate(dbd死亡日_プラン) = False AndAlso
                            mAdo.isNullDate(dbList利用者.ServiceSyuryoBi) = False Then
                        With ado念のため
                            .GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", mSelected利用者Key))
                            If .EOF = False Then
                                .SetDate("サービス終了日", Nothing)
                                .SetString("サービス終了理由", "")
                                .Update()
                            End If
                        End With
                    End If
                Else
                    If dbList利用者.ServiceSyuryoBi <> DBd死亡日_実績 Then
                        With ado念のため
                            .GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", mSelected利用者Key))
                            If .EOF = False Then
                                .SetDate("サービス終了日", DBd死亡日_実績)
                                .SetString("サービス終了理由", "4.死亡")
                                .Update()
                            End If
                        End With
                    End If
                End If
            End If

            mCashManager.Update管理情報_利用者基本(ado念のため, mSelected利用者Key, False)

            ' The check timestamp comes from the database server's clock via GetDate(), not the
            ' local machine.
            ado念のため.GetRs("Select GetDate() As SysDate")
            m請求計算情報.DB読み込み更新チェック用時間 = ado念のため.GetDate("SysDate")

            ' The 実績事象 cache is refreshed only when a 加減算 row was written above.
            If isMemUpdate Then
                mCashManager.Update管理情報_実績事象(ado念のため)
            End If
            ' Reached only when every step above completed without an exception, so it decides
            ' both the return value and how Finally releases the lock.
            Is更新保存処理済 = True

        Catch ex As Exception
            ' Write-phase errors are logged rather than shown, and the method returns False.
            PropLog.ErrCatchMsg = "保存処理でエラー : " & ex.Message & vbCr & ex.StackTrace
        Finally
            ' Only a lock taken by this method is released. On success it is released with
            ' UnLockDB. On failure CancelLockDB is called and the main PK and user key are logged.
            If mAdoObj Is Nothing Then
                If Is更新保存処理済 Then
                    mLock.UnLockDB(ado念のため, "", Nothing)
                Else
                    mLock.CancelLockDB(ado念のため)
                    PropLog.ExceptionLog("プラン情報_スケジュール.InvokedSaveData()： " & MainDBフィールド名 & "=" & dbMain請求_元データ.PK_XXメイン & ", FK_利用者=" & dbMain請求_元データ.FK_利用者)
                End If
            End If
        End Try

        Return Is更新保存処理済
    End Function

End Class
