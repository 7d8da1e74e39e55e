' Runs one-time maintenance patches on the care-management database, plus a duplicate-key report
' and a table-definition dump. Each Patch_ routine with a PropDB flag skips when that flag starts
' with 済. Otherwise it takes the user lock through mLock.LockDB and runs SQL updates or row-by-row
' deletes on the returned cAdo. It then releases the lock with mLock.UnLockDB and stores 済 plus
' the current timestamp, so the patch does not run again. The duplicate check and the definition
' dump instead read user tables from sysobjects through テーブル定義 and write Shift-JIS text.
Public Partial Module mMaintenance

    '----------------------------------------------------
    Private Sub Patch_v5移行後_親テーブルが削除されているレコードを検索(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        '----------------------------------------------------
        '計画書、アセスメント系の新規作成時に、
        'V5.0.000de18まで、親とちがって、「レコード削除情報」を立てれなかった。
        'デフォルトになっていた！
        'でも削除されている！とシステムが思っているので、
        '利用者経過でテーブルをチェックするときに
        'どれも、親がひとつはあるはずなので、「変」になる。
        'そのため、フラグを立てる。
        '----------------------------------------------------

        '----------------------------------------------------
        '既にパッチされている場合は処理を終了
        '----------------------------------------------------
        If Mid$(PropDB.Patch_v5移行後_計画書関連_親テーブルが削除されているレコードを検索, 1, 1) = "済" Then
            ' The flag is stored as 済, a comma and a timestamp, so only its first character is
            ' tested; an empty flag lets the patch run.
            Exit Sub
        End If

        '----------------------------------------------------
        'Lock
        '----------------------------------------------------
        Dim adoObj1 As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        '----------------------------------------------------
        '必要情報取得
        '----------------------------------------------------
        mV5移行後_計画書系_親テーブル削除 = ""
        '----------------------------------------------------
        'パッチ処理
        '----------------------------------------------------
        Dim msg As String
        msg = "計画書関連のテーブルをメンテナンス中・・・"

        '居宅
        SetProgressBarProp(lblMsg, pbar, 0, 4, msg)
        ' Each group pairs one parent table with its child tables, and all four groups share the
        ' one locked connection adoObj1; progress moves from 0 to 4 across the groups.
        Dim tbl_居宅1 As String
        For Each tbl_居宅1 In {"T_サービス計画_居宅_計画書2", "T_サービス計画_居宅_週間計画表_01基本", "T_サービス計画_居宅_週間計画表_02スケジュール", "T_サービス計画_居宅_担当者会議", "T_サービス計画_居宅_照会内容_01基本", "T_サービス計画_居宅_照会内容_02詳細", "T_サービス計画_居宅_モニタリング評価_01基本", "T_サービス計画_居宅_モニタリング評価_02サービス詳細", "T_サービス計画_居宅_モニタリング評価_03評価詳細"} 'テーブル名
            ' 居宅 child rows are matched to the 計画書1 row through FK_利用者 and FK_計画_基準; the empty
            ' last argument makes the parent key use the same column name.
            ExcecV5移行後_親テーブル削除レコード検索(adoObj1, "T_サービス計画_居宅_計画書1", tbl_居宅1, Field_モニタリング_FK_利用者, "FK_計画_基準", "")
        Next

        '予防3枚
        SetProgressBarProp(lblMsg, pbar, 1, 4, msg)
        Dim tbl_予防3枚 As String
        For Each tbl_予防3枚 In {"T_サービス計画_予防_基本情報2", "T_サービス計画_予防_基本チェックリスト", "T_サービス計画_予防_週間計画表01_基本", "T_サービス計画_予防_週間計画表02_スケジュール", "T_サービス計画_予防_支援計画表01_基本", "T_サービス計画_予防_支援計画表02_詳細_アセスメント", "T_サービス計画_予防_支援計画表03_詳細_ポイント", "T_サービス計画_予防_支援計画表04_詳細_目標", "T_サービス計画_予防_サービス評価表01_基本", "T_サービス計画_予防_サービス評価表02_詳細"} 'テーブル名
            ' The 予防 parent is keyed by PK_計画_基準 while its children hold FK_計画_基準, so both names
            ' are passed.
            ExcecV5移行後_親テーブル削除レコード検索(adoObj1, "T_サービス計画_予防_基本情報1", tbl_予防3枚, Field_モニタリング_FK_利用者, "FK_計画_基準", "PK_計画_基準")
        Next

        'アセスメント
        SetProgressBarProp(lblMsg, pbar, 2, 4, msg)
        Dim tbl_アセス As String
        For Each tbl_アセス In {"T_アセスメント_ガイドライン01_フェイスシート", "T_アセスメント_ガイドライン02_家族状況", "T_アセスメント_ガイドライン03_サービス利用", "T_アセスメント_ガイドライン04_住居の状況", "T_アセスメント_ガイドライン05_健康状態", "T_アセスメント_ガイドライン0601_基本動作", "T_アセスメント_ガイドライン0602_生活機能", "T_アセスメント_ガイドライン0603_認知精神", "T_アセスメント_ガイドライン0604_社会生活力", "T_アセスメント_ガイドライン0605_医療健康", "T_アセスメント_ガイドライン07_全体のまとめ", "T_アセスメント_ガイドライン08_一日の予定"}
            ' Assessment child sheets match their main sheet by 登録seq番号 in both tables.
            ExcecV5移行後_親テーブル削除レコード検索(adoObj1, "T_アセスメント_ガイドライン00_メイン", tbl_アセス, Field_モニタリング_FK_利用者, "登録seq番号", "")
        Next

        '在宅検討
        SetProgressBarProp(lblMsg, pbar, 3, 4, msg)
        Dim tbl_在宅検討 As String
        For Each tbl_在宅検討 In {"T_アセスメント_包括的自立支援_チェック1", "T_アセスメント_包括的自立支援_チェック2", "T_アセスメント_包括的自立支援_チェック3", "T_アセスメント_包括的自立支援_チェック4", "T_アセスメント_包括的自立支援_チェック5", "T_アセスメント_包括的自立支援_チェック6", "T_アセスメント_包括的自立支援_チェック7"}
            ' The seven check tables are matched to the 在宅医療の検討 sheet the same way, by 登録seq番号.
            ExcecV5移行後_親テーブル削除レコード検索(adoObj1, "T_アセスメント_包括的自立支援_在宅医療の検討", tbl_在宅検討, Field_モニタリング_FK_利用者, "登録seq番号", "")
        Next
        SetProgressBarProp(lblMsg, pbar, 4, 4, msg)

        '----------------------------------------------------
        'UnLock
        '----------------------------------------------------
        mLock.UnLockDB(adoObj1, "", Nothing)

        ' The log holds one 【table】【count】 entry per child table checked, giving how many rows
        ' each UPDATE marked; it is written next to the running EXE and replaces any earlier file.
        If mV5移行後_計画書系_親テーブル削除 <> "" Then
            Dim fs As New System.IO.StreamWriter(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("v5移行時_計画書関連_不要データ削除レコード数.txt"), False)
            fs.WriteLine(mV5移行後_計画書系_親テーブル削除)
            fs.Flush()
            fs.Close()
        End If
        ' The done flag is written only after the lock is released and the log saved, so if an
        ' earlier step throws, the flag stays unset and the patch runs again.
        PropDB.Patch_v5移行後_計画書関連_親テーブルが削除されているレコードを検索 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

    End Sub

    ''' <summary>
    ''' Marks as deleted every child row that has no matching parent row by stamping レコード削除情報 with a
    ''' fixed timestamp, then appends the affected row count to the module log.
    ''' </summary>
    Private Sub ExcecV5移行後_親テーブル削除レコード検索(ByVal adoObj As cAdo, ByVal ParentTable As String, ByVal ChildTable As String, ByVal FK_利用者_FieldName As String, ByVal Child計画書キーFieldName As String, Optional ByVal Parent計画書キーFieldName As String = "")
        Dim sbSql As New System.Text.StringBuilder
        Dim sb As System.Text.StringBuilder
        ' Parent and child share the key column name unless the caller passes a different parent
        ' name.
        If Parent計画書キーFieldName = "" Then
            Parent計画書キーFieldName = Child計画書キーFieldName
        End If
        ' The correlated subquery looks up the parent's key for the child's FK_利用者 and plan key,
        ' and yields NULL when no parent matches, which selects the child for the update. Example:
        ' a child with FK_利用者 5 and key 12 is marked when the parent has no row with FK_利用者 5 and
        ' key 12.
        sbSql.Append(String.Format("Update {0} set {0}.レコード削除情報 = '2012-04-01 00:00:00' " & _
                                          "Where (Select {1}.{2} From {1} Where {0}.FK_利用者 = {1}.FK_利用者 And {0}.{3} = {1}.{2}) Is NULL", _
                                          ChildTable, ParentTable, Parent計画書キーFieldName, Child計画書キーFieldName))
        adoObj.ExecCmd(sbSql.ToString, False)
        sb = New System.Text.StringBuilder
        sb.Append(String.Format("【{0}】", ChildTable))
        ' ExecCmd後の処理件数 is read straight after ExecCmd so the logged count belongs to this table's
        ' UPDATE.
        sb.Append(String.Format("【{0}】", adoObj.ExecCmd後の処理件数))
        mV5移行後_計画書系_親テーブル削除 &= sb.ToString
        ' vbCr separates the entries, so the log file lists one table per line.
        mV5移行後_計画書系_親テーブル削除 &= vbCr
    End Sub
    '----------------------------------------------------

    '----------------------------------------------------
    Private Sub Patch_単位数管理更新(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        '----------------------------------------------------
        '一つのレコードでプラン受取として、処理した
        '場合、上記のレコードでは、そのあとに行われるはずのサービス提供_実績回収
        'をチェックしない
        'のでDepricatedになる
        '----------------------------------------------------

        '----------------------------------------------------
        '既にパッチされている場合は処理を終了
        '----------------------------------------------------
        Dim adoObj1 As cAdo = fc.AdoObj_Upd
        ' The reads below use the unlocked update connection; the lock is taken only later, for
        ' the delete pass.
        If Mid$(PropDB.Patch_単位数管理更新, 1, 1) = "済" Then
            Exit Sub
        End If

        ' Maps a grouping key to the row kept for that key; it is rebuilt for every month, so
        ' duplicates are only found within one 年月.
        Dim dic更新キー As New System.Collections.Generic.Dictionary(Of String, c単位数管理DB_データ)
        Dim ptrn As cFor(Of String)
        Dim sqlDel0, sqlDel1 As cSqlString
        Dim arySql() As cSqlString

        ' Two passes run, 予定 then 実績. arySql is indexed by the same processing index in both
        ' loops, so each table's queued 更新キー values collect separately and are later applied to
        ' that same table.
        ptrn = New cFor(Of String)({"T_予定管理_単位数管理", "T_実績管理_単位数管理"}, cFor(Of String).en処理順.先頭から)
        sqlDel0 = New cSqlString 'プラン受取
        sqlDel1 = New cSqlString 'サービス提供_実績回収

        arySql = {sqlDel0, sqlDel1}

        For Each tbl As String In ptrn 'テーブル名
            ' The nine months 201204 through 201212 are put into the filter as text, for example
            ' [年月] = '201204'.
            For 年月 As Integer = 201204 To 201212
                dic更新キー = New System.Collections.Generic.Dictionary(Of String, c単位数管理DB_データ)
                For Each ado As cAdo In New SelectAll(tbl, String.Format("[年月] = '{0}'", 年月), "", adoObj1)
                    Dim 単位数管理 As New c単位数管理DB_データ("", "", Nothing, "", "")
                    ado.Load_1レコード(単位数管理, 単位数管理.GetType.GetFields)
                    ' Rows share a key when FK_メイン, the first two characters of サービス種類コード and the
                    ' provider number all match; the [FK_利用者] part is fixed text, not a field
                    ' value.
                    Dim 検索キー As String = 単位数管理.FK_メイン & "_[FK_利用者]_" & Mid$(単位数管理.サービス種類コード, 1, 2) & "_" & 単位数管理.FK_サービス提供事業所番号
                    Dim d更新キー As c単位数管理DB_データ = Nothing
                    If dic更新キー.TryGetValue(検索キー, d更新キー) Then
                        ' A duplicate with all three receipt fields empty is itself queued for
                        ' deletion; otherwise the earlier kept row is queued and this row's 更新キー
                        ' takes its place. Example: rows A (プラン受取 set), B (all empty) and C (実績回収
                        ' set) in one month: B is queued, then A is queued, and C remains.
                        If 単位数管理.プラン受取 = "" AndAlso 単位数管理.実績回収 = "" AndAlso 単位数管理.サービス提供_実績回収 = "" Then
                            arySql(ptrn._pInt処理中Index).Add(単位数管理.更新キー, "'", ",", "")
                        Else
                            arySql(ptrn._pInt処理中Index).Add(d更新キー.更新キー, "'", ",", "")
                            ' Only 更新キー is swapped; the stored object keeps the first row's other
                            ' fields, and later duplicates are tested on their own fields.
                            d更新キー.更新キー = 単位数管理.更新キー
                        End If
                    Else
                        dic更新キー.Add(検索キー, 単位数管理)
                    End If
                Next
            Next
        Next

        ' The lock covers only the delete pass, after all keys have been collected.
        adoObj1 = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj1
            ptrn = New cFor(Of String)({"T_予定管理_単位数管理", "T_実績管理_単位数管理"}, cFor(Of String).en処理順.先頭から)
            For Each tbl As String In ptrn 'テーブル名
                ' A table with no queued keys is skipped, so no filter is built from an empty
                ' list.
                If Not arySql(ptrn._pInt処理中Index).IsEmpty Then
                    ' The queued keys become a 更新キー filter, and each matched row is deleted and
                    ' written back through Update.
                    For Each ado As cAdo In New SelectUpdate(tbl, arySql(ptrn._pInt処理中Index).Text("更新キー", False, False), adoObj1)
                        ado.Delete()
                        ado.Update()
                    Next
                End If
            Next
        End With
        mLock.UnLockDB(adoObj1, "", Nothing)

        ' The flag and the bar reset come after unlocking; lblMsg is not touched.
        PropDB.Patch_単位数管理更新 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        If Not pbar Is Nothing Then pbar.Value = 0

    End Sub

    '----------------------------------------------------
    Private Sub Patch_無効居住サービスを削除(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        '----------------------------------------------------
        '無効の居住サービスは予定、実績管理から削除
        '----------------------------------------------------

        '----------------------------------------------------
        '既にパッチされている場合は処理を終了
        '----------------------------------------------------
        Dim adoObj_Upd As cAdo = fc.AdoObj_Upd
        Dim ado_管理情報 As cAdo
        Dim 認証番号 As String
        ' The patch runs only when every K_管理情報 row's Ver5認証番号 has D, in either case, as its
        ' second character. The first row without it ends the routine before the flag is checked
        ' or set. With no rows, the loop does nothing and the patch continues.
        For Each ado_管理情報 In New SelectAll("K_管理情報", "", "", adoObj_Upd)
            認証番号 = ado_管理情報.GetString("Ver5認証番号")
            If UCase$(Mid$(認証番号, 2, 1)) <> "D" Then
                Exit Sub
            End If
        Next
        If Mid$(PropDB.Patch_無効居住サービスを削除, 1, 1) = "済" Then
            Exit Sub
        End If

        adoObj_Upd = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj_Upd

            Dim sqlBody As cSqlString '登録情報_居住サービスの更新キー
            Dim sqlBody_被参照先 As cSqlString
            Dim ado As cAdo

            sqlBody = New cSqlString
            sqlBody_被参照先 = New cSqlString
            ' Rows with a null 有効フラグ are invalid. Their 更新キー values select the rows to delete, and
            ' their 課金コード values select the allocation rows that refer to them.
            For Each ado In New SelectAll("M_登録情報_居住サービス", "[有効フラグ] Is Null", "", adoObj_Upd)
                sqlBody.Add(ado.GetString("更新キー"), "'", ",", ado.GetString("課金コード"))
                sqlBody_被参照先.Add(ado.GetString("課金コード"), "'", ",", "")
            Next
            ' Deletions, including the date-based one below, run only when at least one invalid
            ' service was found.
            If sqlBody_被参照先.IsEmpty = False Then
                For Each ado_削除 As cAdo In New SelectAll("M_登録情報_居住サービス", sqlBody.Text("更新キー", False, False), "", adoObj_Upd)
                    ado_削除.Delete()
                    ado_削除.Update()
                Next
                Dim s_Sql As String
                s_Sql = ""
                ' Six-digit year-month text compares in date order, so '201112' and '201203' are
                ' removed and '201204' stays.
                s_Sql = "Delete From [T_実績管理_居住サービス割当] Where [対象年月] <= '201203'"
                .ExecCmd(s_Sql, False)
                ' Allocations that still point at a deleted service's 課金コード are removed next.
                s_Sql = "Delete From [T_実績管理_居住サービス割当] Where " & sqlBody_被参照先.Text("課金コード", False, False)
                .ExecCmd(s_Sql, False)
            End If
        End With
        mLock.UnLockDB(adoObj_Upd, "", Nothing)

        ' The flag is set even when no invalid service was found, so the patch is not retried.
        PropDB.Patch_無効居住サービスを削除 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        If Not pbar Is Nothing Then pbar.Value = 0

    End Sub

    '----------------------------------------------------
    Private Sub Patch_売掛入金_未収金平成23年以前を削除(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        '----------------------------------------------------
        '売掛入金_未収金の平成23年以前を削除
        '----------------------------------------------------

        '----------------------------------------------------
        '既にパッチされている場合は処理を終了
        '----------------------------------------------------
        Dim adoObj_Upd As cAdo = fc.AdoObj_Upd
        If Mid$(PropDB.Patch_売掛入金_未収金平成23年以前を削除, 1, 1) = "済" Then
            Exit Sub
        End If

        adoObj_Upd = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj_Upd
            ' Each 売掛入金 row with 対象年月 up to '201112' is deleted row by row; as six-digit text,
            ' '201201' and later sort after it and stay.
            For Each ado As cAdo In New SelectUpdate(cV4_データ_売掛入金._TBL名, "[対象年月] <= '201112'", adoObj_Upd)
                ado.Delete()
                ado.Update()
            Next
        End With
        mLock.UnLockDB(adoObj_Upd, "", Nothing)

        PropDB.Patch_売掛入金_未収金平成23年以前を削除 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        If Not pbar Is Nothing Then pbar.Value = 0

    End Sub
    '----------------------------------------------------

    '----------------------------------------------------
    Private Sub Patch_食事時間_初期値登録()
        '----------------------------------------------------
        '食事時間の初期値
        '----------------------------------------------------

        '----------------------------------------------------
        '既にパッチされている場合は処理を終了
        '----------------------------------------------------
        Dim adoObj_Upd As cAdo
        adoObj_Upd = fc.AdoObj_Upd
        If Mid$(PropDB.Patch_食事時間_初期値登録, 1, 1) = "済" Then
            Exit Sub
        End If

        adoObj_Upd = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        ' Each meal time is stored as a time on the base date 1900-01-01; for example, breakfast
        ' becomes '1900-01-01 07:00:00.000'.
        Dim Format As String = "1900-01-01 {0}:00:00.000"
        Dim sql As String
        sql = String.Format("update {0} set ", "M_初期値情報")
        sql &= String.Format("食事時間_朝食 = '{0}', ", String.Format(Format, "07"))
        sql &= String.Format("食事時間_amおやつ = '{0}', ", String.Format(Format, "10"))
        sql &= String.Format("食事時間_昼食 = '{0}', ", String.Format(Format, "12"))
        sql &= String.Format("食事時間_pmおやつ = '{0}', ", String.Format(Format, "15"))
        ' The last assignment has no trailing comma, and the UPDATE has no WHERE, so every row of
        ' M_初期値情報 gets all five times.
        sql &= String.Format("食事時間_夕食 = '{0}' ", String.Format(Format, "18"))
        adoObj_Upd.ExecCmd(sql, False)

        mLock.UnLockDB(adoObj_Upd, "", Nothing)

        PropDB.Patch_食事時間_初期値登録 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

    End Sub
    '----------------------------------------------------

    '----------------------------------------------------
    Public Sub Patch_更新キー重複チェック(
     Optional ByVal lblMsg As Label = Nothing,
     Optional ByVal pbar As ProgressBar = Nothing)
        '----------------------------------------------------
        '目的　　：新エラー検知対応にて、
        '　　　　　1.保険者_自治体別上乗せ_加算算定のFK_保険者_自治体_新規がnullの場合書き込みエラーになるためnull回避
        '　　　　　2.16種類のレコードにて更新キーの重複を検出
        '----------------------------------------------------
        Dim i As テーブル定義
        ' Holds the tables to be scanned; it is filled from sysobjects, then each entry loads its
        ' column definitions.
        Dim tbls As New List(Of テーブル定義)
        ' Using disposes the sequence connection on every exit. Any exception inside is caught and
        ' dropped, so a failure produces neither file nor message.
        Using ado As cAdo = fc.AdoObj_Seq
            Try
                Dim tbls_OutOf_Target As New List(Of String)
                tbls_OutOf_Target = New List(Of String)({"M_初期値情報", "M_登録情報_職員", "M_利用者_個人", "M_履歴", _
                                                          "T_サービス計画_介護支援経過", "T_バイナリ", "T_日常業務_バイタル", _
                                                          "T_日常業務_簡易メールグループ", "T_日常業務_食事摂取記録", "T_日常業務_入浴記録", _
                                                          "T_日常業務_排泄記録", "T_予定管理_居宅月間", "T_予定管理_居宅週間", "T_利用者情報_注意事項"})

                '------------------------------
                '項目の定義を取得
                '------------------------------
                ado.GetRs("SELECT name FROM sysobjects WHERE xtype In('U') order by name")
                Dim sTbl As String
                Do Until ado.EOF
                    sTbl = ado.GetString("name")
                    ' Only tables whose names appear in tbls_OutOf_Target are added to tbls and
                    ' scanned.
                    If tbls_OutOf_Target.Contains(sTbl) Then
                        tbls.Add(New テーブル定義(sTbl, Nothing))
                    End If
                    ado.MoveNext()
                Loop
                ' Definitions are loaded only after the sysobjects recordset has been read to the
                ' end, because Load_テーブル定義 is given the same connection.
                For Each i In tbls
                    i.Load_テーブル定義(ado)
                Next

                '------------------------------
                '■重複チェック
                '------------------------------
                Dim Msg As String = ""
                Dim max As Integer = tbls.Count
                Dim c As Integer = 0
                Dim t As テーブル定義
                For Each t In tbls
                    c += 1
                    ' Progress counts the tables checked, c out of max.
                    SetProgressBarProp(lblMsg, pbar, c, max, t.テーブル名 & "をチェック中")
                    ' The subquery keeps 更新キー values that occur more than once, and the outer
                    ' query returns every row that carries one of them, so each duplicate group is
                    ' listed in full.
                    ado.GetRs(String.Format("SELECT * from {0} " & _
                                              "WHERE [更新キー] IN(SELECT [更新キー] FROM {0} group by [更新キー] HAVING count([更新キー] ) > 1)", _
                                              t.テーブル名))
                    Dim strValue As String = ""
                    Do Until ado.EOF
                        Dim strRecord As String = ""

                        Dim bFirst As Boolean = True
                        For Each r As テーブル定義.レコード定義 In t.レコード
                            If bFirst Then
                                bFirst = False
                            Else
                                strRecord &= ","
                            End If
                            ' Column values follow the order of t.レコード, joined by commas, and each
                            ' row starts on a new line in strValue.
                            strRecord &= ado.GetString(r.レコード名)
                        Next
                        strValue &= vbCrLf & strRecord
                        ado.MoveNext()
                    Loop

                    ' A table with no duplicates adds nothing to Msg.
                    If strValue <> "" Then
                        Dim strKomokuMei As String = ""
                        For Each r As テーブル定義.レコード定義 In t.レコード
                            If strKomokuMei <> "" Then
                                strKomokuMei &= ","
                            End If
                            strKomokuMei &= r.レコード名
                        Next
                        Msg &= _
                            "/*" & t.テーブル名 & "*/" & vbCrLf & _
                            "/*" & strKomokuMei & "*/" & _
                            strValue & _
                            vbCrLf
                    End If
                Next

                If Msg <> "" Then
                    ' The report goes to the current folder under the database's name, in
                    ' Shift-JIS, replacing any earlier file; the message box then shows that file
                    ' name.
                    Using sw As New System.IO.StreamWriter(fc.s文字関係.AppendYenChar(fc.fファイル関係.カレントフォルダを取得) & ado.DBName & "_更新キー重複.txt", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                        sw.Write(Msg)
                    End Using
                    MsgBox("【開発EXEのみのエラー】更新キーの重複が見つかりました。" & vbCrLf & vbCrLf & "出力ファイル名：" & ado.DBName & "_更新キー重複.txt")
                End If

            Catch ex As Exception
            End Try
        End Using
    End Sub

    '----------------------------------------------------
    '目的　　：DB定義を出力する
    '----------------------------------------------------
    Public Function DB定義出力(Optional ByVal ファイル名 As String = "") As String

        Dim strValue As String

        Dim tbls As New List(Of テーブル定義)
        Using ado As cAdo = fc.AdoObj_Seq
            Try
                ' Every user table (xtype U) is read in name order, with no list of included
                ' names, unlike the duplicate check.
                ado.GetRs("SELECT name FROM sysobjects WHERE xtype In('U') order by name")
                Do Until ado.EOF
                    tbls.Add(New テーブル定義(ado.GetString("name"), Nothing))
                    ado.MoveNext()
                Loop
                For Each i As テーブル定義 In tbls
                    i.Load_テーブル定義(ado)
                Next
            Catch ex As Exception
                ' Errors are rethrown to the caller, and Using still disposes the connection on
                ' the way out.
                Throw ex
            End Try
        End Using

        'V4のフォーマットに合わせる
        strValue = "$ Ver 5.0.000 $FcWebAccess Ver" & My.Application.Info.Version.ToString

        ' The header carries the running application's version number.
        strValue &= "$ Ver 5.0.000 $FcWebAccess Ver" & My.Application.Info.Version.ToString & vbCrLf

        Try
            For Each i As テーブル定義 In tbls
                ' Each table appends its own definition text, in the same name order.
                strValue &= i.Output_テーブル定義()
            Next
        Catch ex As Exception
            Throw ex
        End Try

        If ファイル名 <> "" Then
            ' The True argument appends to an existing file rather than replacing it; with no file
            ' name, the text is only returned.
            Using objfs As New System.IO.StreamWriter(ファイル名, True, System.Text.Encoding.GetEncoding("Shift-JIS"))
                objfs.Write(strValue)
            End Using
        End If
        Return strValue
    End Function
    '----------------------------------------------------

    '----------------------------------------------------
    Private Sub Patch_排泄記録_排泄項目_初期値登録()
        '----------------------------------------------------
        '排泄記録_排泄項目の初期値登録
        '----------------------------------------------------

        '----------------------------------------------------
        '既にパッチされている場合は処理を終了
        '----------------------------------------------------
        Dim ado As cAdo = fc.AdoObj_Upd
        If Mid$(PropDB.Patch_排泄記録_排泄項目_初期値登録, 1, 1) = "済" Then
            Exit Sub
        End If

        ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ' The ten 排泄用具 item names are stored as one tab-separated string, and the UPDATE has no
        ' WHERE, so every row of M_初期値情報 gets it.
        ado.ExecCmd(String.Format("update {0} set 排泄記録_排泄用具_項目名 = '{1}'", _
            "M_初期値情報", _
            "トイレ" & vbTab & _
            "紙おむつ" & vbTab & _
            "布おむつ" & vbTab & _
            "尿取りパッド" & vbTab & _
            "ポータブルトイレ" & vbTab & _
            "導尿" & vbTab & _
            "摘便" & vbTab & _
            "差し込み便器" & vbTab & _
            "採尿器" & vbTab & _
            "自動採尿器"), False)

        mLock.UnLockDB(ado, "", Nothing)

        PropDB.Patch_排泄記録_排泄項目_初期値登録 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

    End Sub
    '----------------------------------------------------

    '----------------------------------------------------
    Private Sub Patch_認証期限再計算(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        '----------------------------------------------------
        '会員に対して、認証期限日付を再チェック
        '----------------------------------------------------

        '----------------------------------------------------
        '既にパッチされている場合は処理を終了
        '----------------------------------------------------
        Dim adoObj_Upd As cAdo = fc.AdoObj_Upd
        ' Records whether a date was written. The 済 flag is set only in that case, so an install
        ' without a usable three-part number runs this check again next time.
        Dim b認証期限更新 As Boolean = False

        If Mid$(PropDB.Patch_認証期限再計算, 1, 1) = "済" Then
            Exit Sub
        End If

        adoObj_Upd = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj_Upd
            Dim ary As String()
            Dim 認証期限 As Date
            ' K_管理情報 rows are walked until the first non-demo row whose number has a third part.
            For Each ado As cAdo In New SelectUpdate("K_管理情報", "", Nothing)
                ' The number is split on hyphens. ReDim Preserve resizes the array to exactly
                ' three slots, so ary(2) can be read for a two-part number, and any parts beyond
                ' the third are dropped.
                ary = Split(ado.GetString("Ver5認証番号"), "-")
                ReDim Preserve ary(2)
                ' A leading D, in either case, marks a demo number, which is skipped; this test
                ' looks at the first character, while Patch_無効居住サービスを削除 looks at the second
                ' character of the same field.
                If UCase$(Mid(ary(0), 1, 1)) = "D" Then
                    'デモ
                    Continue For
                Else
                    ' A padded slot is Nothing, which VB treats as equal to an empty string, so a
                    ' two-part number falls through to Continue For.
                    If ary(2) <> "" Then
                        '第３パート目が存在する場合
                        認証期限 = m認証.s_Get認証番号2番目と3番目から認証日付取得(ary(1), ary(2))
                        ' The date derived from the second and third parts is written to 認証期限日付
                        ' and saved at once.
                        ado.SetDate("認証期限日付", 認証期限)
                        ado.Update()
                        b認証期限更新 = True
                        ' Only the first qualifying row is updated.
                        Exit For
                    End If
                    Continue For
                End If
            Next
        End With
        mLock.UnLockDB(adoObj_Upd, "", Nothing)

        If b認証期限更新 = True Then
            PropDB.Patch_認証期限再計算 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        End If
        If Not pbar Is Nothing Then pbar.Value = 0

    End Sub
    '----------------------------------------------------

End Module
