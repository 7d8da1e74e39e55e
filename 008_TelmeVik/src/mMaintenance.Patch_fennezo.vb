' One-time database patches, each guarded by a flag property on PropDB. A routine returns at once
' when its flag begins with "済". Otherwise it does its work and then stores "済," plus the current
' timestamp, so it does not run again. The first routine reads two unit-count tables in key order
' and collects the 更新キー of each row whose key repeats the row before it. It then deletes those
' rows in a single locked step. The other two routines walk M_登録情報_サービス事業者 as an updatable
' recordset under a lock, copy facility class and large-scale values into fiscal-year columns and
' fill new columns with defaults, optionally showing progress on a label and progress bar.
Option Strict Off
Option Explicit On

Partial Module mMaintenance

    '2010/06/23
    '単位数管理テーブルに重複レコードがあり、①②両方表示されることがあるため、1つ削除する
    Private Sub Patch_fennezo_単位数管理重複レコード_削除(Optional ByVal lblMsg As System.Windows.Forms.Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        ' The flag is written only after the deletes succeed, so a run that fails or finds nothing
        ' is tried again the next time.
        If Mid(PropDB.Patch_fennezo_単位数管理重複削除, 1, 1) = "済" Then Exit Sub

        ' col1 holds the 更新キー values of duplicate rows in T_予定管理_単位数管理, and col2 does the same for
        ' T_実績管理_単位数管理.
        Dim col1 As New List(Of String)
        Dim col2 As New List(Of String)
        Dim Sql As cSqlString
        Dim Sql2 As cSqlString

        ' This object is used only for reading. The deletes go through the separate connection
        ' returned by mLock.LockDB.
        Dim Adotmp As cAdo = fc.AdoObj_Seq

        'モニ① -----------------------------------------------------------------------------
        Adotmp.GetRs_SelectAll("T_予定管理_単位数管理", "", "[FK_メイン],[FK_サービス提供事業所番号],[サービス種類コード]")

        ' s0 keeps the key of the previous row. Duplicates are found only because the recordset is
        ' ordered by main, office and service code, which puts equal keys next to each other.
        Dim s0 As String = ""
        Dim s4 As cCashRiyosya
        Do While Adotmp.EOF = False
            Dim S1 As String = Adotmp.GetString("FK_メイン")
            Dim S2 As String = Adotmp.GetString("FK_サービス提供事業所番号")
            ' Only the first two characters of the service code count. For example, codes "1111"
            ' and "1122" under the same main and office give the same key.
            Dim S3 As String = Mid(Adotmp.GetString("サービス種類コード"), 1, 2)

            Dim s5 As String = S1 & "_" & S2 & "_" & S3

            ' The first row of each key group is kept, and every later row in the group is queued
            ' for deletion. With three equal keys, the second and third rows are queued. s5 always
            ' contains two underscores, so it never matches the initial empty s0.
            If s5 = s0 Then
                ' The user lookup only feeds the debug print. It has no effect on which rows are
                ' queued.
                s4 = mCashManager.Get利用者情報(Adotmp.GetString(Field_モニタリング_FK_利用者))
                Debug.Print("ダブりあり " & s5 & " name=" & s4.simei)
                col1.Add(Adotmp.GetString("更新キー"))
            End If

            s0 = s5
            Adotmp.MoveNext()
        Loop

        'モニ② -----------------------------------------------------------------------------
        Adotmp.GetRs_SelectAll("T_実績管理_単位数管理", "", "[FK_メイン],[FK_サービス提供事業所番号],[サービス種類コード]")

        ' s0 is reset so the first row of this table is not compared with the last row of the
        ' previous table.
        s0 = ""
        Dim s4_2 As cCashRiyosya
        Do While Adotmp.EOF = False
            Dim S1 As String = Adotmp.GetString("FK_メイン")
            Dim S2 As String = Adotmp.GetString("FK_サービス提供事業所番号")
            Dim S3 As String = Mid(Adotmp.GetString("サービス種類コード"), 1, 2)

            Dim s5 As String = S1 & "_" & S2 & "_" & S3

            If s5 = s0 Then
                s4_2 = mCashManager.Get利用者情報(Adotmp.GetString(Field_モニタリング_FK_利用者))
                Debug.Print("ダブりあり " & s5 & " name=" & s4_2.simei)
                col2.Add(Adotmp.GetString("更新キー"))
            End If

            s0 = s5
            Adotmp.MoveNext()
        Loop

        Adotmp = Nothing

        '---------------------------------------------------------------------
        If col1.Count > 0 OrElse col2.Count > 0 Then
            Dim bOK As Boolean = False
            ' The lock is released with UnLockDB after both deletes succeed, and with CancelLockDB
            ' after any failure.
            Dim Adoupd As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
            Try
                If col1.Count > 0 Then
                    Sql = New cSqlString
                    For Each tmp2 As String In col1
                        ' Each key is added with quote and comma separators. Sql.Text then builds
                        ' the 更新キー condition that follows the WHERE prefix from AdoMakeSqlWhere,
                        ' so all duplicates in one table are removed by one statement.
                        Sql.Add(tmp2, "'", ",", "")
                    Next
                    Adoupd.ExecCmd(String.Format("Delete From [{0}] {1} {2}", "T_予定管理_単位数管理", mAdo.AdoMakeSqlWhere(), Sql.Text("更新キー", False, False)))
                End If

                If col2.Count > 0 Then
                    Sql2 = New cSqlString
                    For Each tmp2_2 As String In col2
                        Sql2.Add(tmp2_2, "'", ",", "")
                    Next
                    Adoupd.ExecCmd(String.Format("Delete From [{0}] {1} {2}", "T_実績管理_単位数管理", mAdo.AdoMakeSqlWhere(), Sql2.Text("更新キー", False, False)))
                End If

                ' bOK becomes True only when every delete that was needed has run without
                ' throwing. If the second delete throws after the first one ran, bOK stays False.
                bOK = True
            Catch ex As Exception
                PropLog.ErrCatchMsg = "エラーが発生 - " & ex.Message
            Finally
                If bOK Then
                    mLock.UnLockDB(Adoupd)
                Else
                    mLock.CancelLockDB(Adoupd)
                End If
                ' The failure is logged after the lock is cancelled, and the message captured in
                ' the Catch is kept on PropLog.
                If Not bOK Then PropLog.ExceptionLog("mMaintenance:単位数管理重複レコード_削除")
            End Try

            ' The done flag is stored only on success, so a failed patch runs again next time.
            If bOK Then PropDB.Patch_fennezo_単位数管理重複削除 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        End If
    End Sub

    '2010/03/17
    '資料としてとってあったDBに施設情報のデータあり
    '・「施設区分」と「大規模減算」だけ年度ごとに移行したい
    '・M_登録情報_サービス事業者に追加した
    '   [詳細_通所介護_施設区分] が
    '
    '[詳細_通所介護_平成18年度_施設区分]
    '[詳細_通所介護_平成19年度_施設区分]
    '[詳細_通所介護_平成20年度_施設区分]
    '

    Private Sub Patch_fennezo_通所介護施設区分と大規模減算_年度別項目移行(Optional ByVal lblMsg As System.Windows.Forms.Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Dim Adoupd As cAdo = fc.AdoObj_Upd
        ' Returns before any lock is taken when this patch is already marked done.
        If Mid(PropDB.Patch_fennezo_通所施設区分など, 1, 1) = "済" Then Exit Sub

        Adoupd = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim Cnt As Integer
        Dim s1 As String
        Dim sKubun As String
        Dim sDaikibo As String
        With Adoupd
            Cnt = 0
            ' The count uses the same filter as the update recordset below. It only sets the
            ' progress bar maximum.
            .GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [詳細_通所介護_施設区分] Is Not Null", "M_登録情報_サービス事業者", mAdo.AdoMakeSqlWhere()))
            Cnt = .GetInt("cnt")

            If pbar IsNot Nothing Then
                With pbar
                    .Value = 0
                    .Maximum = Cnt
                    .Refresh()
                End With
            End If

            ' Opens an updatable recordset over the same rows: those with a non-null base facility
            ' class.
            .GetRs_Update("M_登録情報_サービス事業者", "[詳細_通所介護_施設区分] Is Not Null")

            Do While .EOF = False
                s1 = .GetString("詳細_通所介護_施設区分")
                '3.小規模型事業所　のデータにはいっている
                If "3" = Mid(s1, 1, 1) Then

                    s1 = "3.小規模型事業所"

                End If

                sKubun = s1

                sDaikibo = .GetString("詳細_通所介護_大規模事業所")

                ' The same class and large-scale values are written to all three fiscal-year
                ' columns, 平成18 to 平成20, so every year starts from the current base value.
                .SetString("詳細_通所介護_平成18年度_施設区分", sKubun)
                .SetString("詳細_通所介護_平成19年度_施設区分", sKubun)
                .SetString("詳細_通所介護_平成20年度_施設区分", sKubun)

                .SetString("詳細_通所介護_平成18年度_大規模事業所", sDaikibo)
                .SetString("詳細_通所介護_平成19年度_大規模事業所", sDaikibo)
                .SetString("詳細_通所介護_平成20年度_大規模事業所", sDaikibo)
                ' Update commits the edited row before MoveNext leaves it.
                .Update()
                .MoveNext()

                ' lblMsg is updated only when pbar is supplied. The text reads, for example, "5/20
                ' を更新しています...".
                If pbar IsNot Nothing Then
                    With pbar
                        .Value += 1
                        .Refresh()
                    End With
                    With lblMsg
                        .Text = pbar.Value & "/" & Cnt & " を更新しています..."
                        .Refresh()
                    End With
                    ' Lets the form repaint while the loop runs.
                    fc._DoEvents()
                End If
            Loop

        End With
        ' The lock is released before the done flag is written.
        mLock.UnLockDB(Adoupd)

        PropDB.Patch_fennezo_通所施設区分など = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

        ' Resets the bar so the next routine starts from zero.
        If pbar IsNot Nothing Then
            pbar.Value = 0
        End If
    End Sub

    Private Sub Patch_fennezo_事業所情報Ver4移行(Optional ByVal lblMsg As System.Windows.Forms.Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Dim Adoupd As cAdo = fc.AdoObj_Upd
        ' Skips the whole migration once its flag begins with "済".
        If Mid(PropDB.Patch_fennezo_事業所情報Ver4移行, 1, 1) = "済" Then Exit Sub

        Adoupd = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim Cnt As Integer
        Dim s1 As String
        With Adoupd
            Cnt = 0
            ' Counts the rows that the update pass below will visit, for the progress bar.
            .GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} ([有効フラグ] Is Not Null)", "M_登録情報_サービス事業者", mAdo.AdoMakeSqlWhere()))
            Cnt = .GetInt("cnt")

            If pbar IsNot Nothing Then
                With pbar
                    .Value = 0
                    .Maximum = Cnt
                    .Refresh()
                End With
            End If

            .GetRs_Update("M_登録情報_サービス事業者", "([有効フラグ] Is Not Null)")

            Do While .EOF = False
                ' Every visited row is marked valid. Each service block below runs only when that
                ' row's service-type flag is True.
                .SetBoolean("有効フラグ", True)


                '-- サービス計画
                If .GetBoolean("種類43_サービス計画") = True Then
                    ' A value starting with "2" is rewritten to the full label "2.加算型Ⅰ". Other
                    ' values are kept.
                    If "2" = Mid(.GetString("詳細_ｻｰﾋﾞｽ計画_特定事業所加算"), 1, 1) Then
                        .SetString("詳細_ｻｰﾋﾞｽ計画_特定事業所加算", "2.加算型Ⅰ")
                    End If

                    '新規追加
                    .SetString("詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模", "1.非該当")

                End If


                '-- 訪問介護
                If .GetBoolean("種類11_訪問介護") = True Then
                    ' The helper-level setting is overwritten to "1.なし" whatever it held before.
                    .SetString("詳細_訪問介護_３級ヘルパー体制", "1.なし")

                    '新規追加
                    .SetString("詳細_訪問介護_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_訪問介護_中山間地域加算_規模", "1.非該当")

                End If


                '-- 訪問入浴
                If .GetBoolean("種類12_訪問入浴") = True Then

                    '新規追加
                    .SetString("詳細_訪問入浴_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_訪問入浴_中山間地域加算_規模", "1.非該当")
                    .SetString("詳細_訪問入浴_サービス提供体制強化加算", "1.なし")

                End If


                '-- 訪問看護
                If .GetBoolean("種類13_訪問看護") = True Then

                    '新規追加
                    .SetString("詳細_訪問看護_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_訪問看護_中山間地域加算_規模", "1.非該当")
                    .SetString("詳細_訪問看護_サービス提供体制強化加算", "1.なし")

                End If


                '-- 訪問リハビリ
                If .GetBoolean("種類14_訪問リハ") = True Then

                    '新規追加
                    .SetString("詳細_訪問リハ_サービス提供体制強化加算", "1.なし")

                End If


                '-- 通所介護
                s1 = .GetString("名称")
                If .GetBoolean("種類15_通所介護") = True Then
                    ' The class comes from the latest non-empty fiscal column, checked in the
                    ' order 平成20, 19, 18, and falls back to the base column. For example, 平成20 ""
                    ' and 平成19 "2.x" give "2.x".
                    Dim Kubun As String = .GetString("詳細_通所介護_施設区分")

                    Dim KubunSub As String = .GetString("詳細_通所介護_平成20年度_施設区分")
                    If "" = KubunSub Then
                        KubunSub = .GetString("詳細_通所介護_平成19年度_施設区分")
                    End If
                    If "" = KubunSub Then
                        KubunSub = .GetString("詳細_通所介護_平成18年度_施設区分")
                    End If

                    If "" <> KubunSub Then
                        Kubun = KubunSub
                    End If

                    '3.小規模型事業所　のデータにはいっている
                    If "3" = Mid(Kubun, 1, 1) Then

                        Kubun = "3.小規模型事業所"

                    End If


                    ' A class starting with "5" becomes the 療養 type and sets its priority flag.
                    ' The large-scale check is skipped for it.
                    If "5" = Mid(Kubun, 1, 1) Then
                        '療養通所介護は新規追加
                        Kubun = "5.療養通所介護事業所"
                        .SetBoolean("詳細_通所介護_施設区分_優先_療養型通所介護", True)
                    Else
                        '新設
                        '1．通常規模の事業所型　＋　旧）大規模減算なし　
                        '1.時間区分による区別を行う  2. 1に該当しない 3 通常の事業所（月延べとかじゃなくて）
                        Dim DaiKibo As String = .GetString("詳細_通所介護_大規模事業所")
                        ' The large-scale value uses the same newest-first fallback as the class.
                        Dim DaiKiboSub As String = .GetString("詳細_通所介護_平成20年度_大規模事業所")
                        If "" = DaiKiboSub Then
                            DaiKiboSub = .GetString("詳細_通所介護_平成19年度_大規模事業所")
                        End If
                        If "" = DaiKiboSub Then
                            DaiKiboSub = .GetString("詳細_通所介護_平成18年度_大規模事業所")
                        End If

                        If "" <> DaiKiboSub Then
                            DaiKibo = DaiKiboSub
                        End If

                        ' A large-scale value that is non-empty and starts with neither "N" nor
                        ' "1" forces "7.大規模型事業所（Ⅱ）". This overrides the "3" normalization. So
                        ' "2.あり" gives 7, while "1.なし" keeps the class.
                        If DaiKibo <> "" _
                            AndAlso "N" <> Mid(DaiKibo, 1, 1) _
                            AndAlso "1" <> Mid(DaiKibo, 1, 1) Then

                            '▼「大規模Ⅰ」と「大規模Ⅱ」が存在するため、以下に変更
                            Kubun = "7.大規模型事業所（Ⅱ）"

                        End If
                    End If


                    ' The result is written to 平成21, 22 and 23 alike.
                    .SetString("詳細_通所介護_平成21年度_施設区分", Kubun)
                    .SetString("詳細_通所介護_平成22年度_施設区分", Kubun)
                    .SetString("詳細_通所介護_平成23年度_施設区分", Kubun)

                    '新規追加
                    .SetString("詳細_通所介護_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_通所介護_サービス提供体制強化加算", "1.なし")

                End If


                '-- 通所リハビリ
                If .GetBoolean("種類16_通所リハ") = True Then
                    Dim Kubun As String = .GetString("詳細_通所リハ_施設区分")

                    ' Classes that fc.ToInt reads as 1, 2 or 3 are unified to "4.通常規模の事業所".
                    If 1 = fc.ToInt(Kubun) OrElse 2 = fc.ToInt(Kubun) OrElse 3 = fc.ToInt(Kubun) Then
                        '「１．通常規模の老健」と「２．大規模」「３．通常規模の老人診療所」を「４．通常規模の事業所」に統一
                        Kubun = "4.通常規模の事業所"
                    End If

                    Dim DaiKibo As String = .GetString("詳細_通所リハ_大規模事業所")

                    ' A large-scale value that reads as 2 overrides the class with "6.大規模の事業所（Ⅱ）",
                    ' including any class just unified to 4.
                    If 2 = fc.ToInt(DaiKibo) Then
                        Kubun = "6.大規模の事業所（Ⅱ）"
                    End If


                    .SetString("詳細_通所リハ_平成21年度_施設区分", Kubun)
                    .SetString("詳細_通所リハ_平成22年度_施設区分", Kubun)
                    .SetString("詳細_通所リハ_平成23年度_施設区分", Kubun)

                    '新規追加
                    .SetString("詳細_通所リハ_認知症短期集中リハビリテーション加算", "1.なし")
                    .SetString("詳細_通所リハ_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_通所リハ_サービス提供体制強化加算", "1.なし")

                End If


                '-- 福祉用具貸与
                If .GetBoolean("種類17_用具貸与") = True Then

                    '新規追加
                    .SetString("詳細_福祉用具_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_福祉用具_中山間地域加算_規模", "1.非該当")

                End If


                '-- 短期入所生活介護
                If .GetBoolean("種類21_短期生活") = True Then

                    '新規追加
                    .SetString("詳細_短期生活_看護体制加算", "1.なし")
                    .SetString("詳細_短期生活_夜勤職員配置加算", "1.なし")
                    .SetString("詳細_短期生活_療養食加算", "1.なし")
                    .SetString("詳細_短期生活_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_短期生活_サービス提供体制強化加算", "1.なし")

                End If


                '-- 短期入所老健
                If .GetBoolean("種類22_短期老健") = True Then
                    ' The rehabilitation setting is overwritten to "3.その他" unconditionally.
                    .SetString("詳細_短期老健_リハビリ提供体制", "3.その他")

                    '新規追加
                    .SetString("詳細_短期老健_夜勤職員配置加算", "1.なし")
                    .SetString("詳細_短期老健_療養食加算", "1.なし")
                    .SetString("詳細_短期老健_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_短期老健_サービス提供体制強化加算", "1.なし")

                End If


                '-- 短期入所療養介護
                If .GetBoolean("種類23_短期医療") = True Then
                    ' Only values starting with "4" are rewritten to the full label "4.加算型Ⅳ".
                    If "4" = Mid(.GetString("詳細_短期医療_夜間勤務条件"), 1, 1) Then
                        .SetString("詳細_短期医療_夜間勤務条件", "4.加算型Ⅳ")
                    End If

                    '新規追加
                    .SetString("詳細_短期医療_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_短期医療_療養食加算", "1.なし")
                    .SetString("詳細_短期医療_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防訪問介護
                If .GetBoolean("種類61_介護予防訪問介護") = True Then
                    .SetString("詳細_介護予防訪問介護_３級ヘルパー体制", "1.なし")

                    '新規追加
                    .SetString("詳細_介護予防訪問介護_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_介護予防訪問介護_中山間地域加算_規模", "1.非該当")

                End If


                '-- 介護予防訪問入浴
                If .GetBoolean("種類62_介護予防訪問入浴") = True Then

                    '新規追加
                    .SetString("詳細_介護予防訪問入浴_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_介護予防訪問入浴_中山間地域加算_規模", "1.非該当")
                    .SetString("詳細_介護予防訪問入浴_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防訪問看護
                If .GetBoolean("種類63_介護予防訪問看護") = True Then

                    '新規追加
                    .SetString("詳細_介護予防訪問看護_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_介護予防訪問看護_中山間地域加算_規模", "1.非該当")
                    .SetString("詳細_介護予防訪問看護_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防訪問リハビリテーション
                If .GetBoolean("種類64_介護予防訪問リハ") = True Then

                    '新規追加
                    .SetString("詳細_介護予防訪問リハ_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防通所介護
                If .GetBoolean("種類65_介護予防通所介護") = True Then

                    '新規追加
                    .SetString("詳細_介護予防通所介護_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_介護予防通所介護_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防通所リハビリテーション
                If .GetBoolean("種類66_介護予防通所リハ") = True Then

                    '新規追加
                    .SetString("詳細_介護予防通所リハ_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_介護予防通所リハ_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防福祉用具貸与
                If .GetBoolean("種類67_介護予防用具貸与") = True Then

                    '新規追加
                    .SetString("詳細_介護予防福祉用具_中山間地域加算_地域", "1.非該当")
                    .SetString("詳細_介護予防福祉用具_中山間地域加算_規模", "1.非該当")

                End If


                '-- 介護予防短期入所生活介護
                If .GetBoolean("種類24_介護予防短期生活") = True Then

                    '新規追加
                    .SetString("詳細_介護予防短期生活_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_介護予防短期生活_療養食加算", "1.なし")
                    .SetString("詳細_介護予防短期生活_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防短期入所老健
                If .GetBoolean("種類25_介護予防短期老健") = True Then

                    '新規追加
                    .SetString("詳細_介護予防短期老健_夜勤職員配置加算", "1.なし")
                    .SetString("詳細_介護予防短期老健_療養食加算", "1.なし")
                    .SetString("詳細_介護予防短期老健_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_介護予防短期老健_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防短期入所療養介護
                If .GetBoolean("種類26_介護予防短期医療") = True Then
                    ' Same "4" relabelling as the non-preventive short-stay block.
                    If "4" = Mid(.GetString("詳細_介護予防短期医療_夜間勤務条件"), 1, 1) Then
                        .SetString("詳細_介護予防短期医療_夜間勤務条件", "4.加算型Ⅳ")
                    End If

                    '新規追加
                    .SetString("詳細_介護予防短期医療_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_介護予防短期医療_療養食加算", "1.なし")
                    .SetString("詳細_介護予防短期医療_サービス提供体制強化加算", "1.なし")

                End If


                '-- 夜間対応型訪問介護
                If .GetBoolean("種類71_夜間対応型訪問介護") = True Then

                    '新規追加
                    .SetString("詳細_夜間対応型訪問介護_２４時間通報対応加算", "1.対応不可")
                    .SetString("詳細_夜間対応型訪問介護_３級ヘルパー体制", "1.なし")
                    .SetString("詳細_夜間対応型訪問介護_サービス提供体制強化加算", "1.なし")

                End If


                '-- 認知症対応型通所介護
                If .GetBoolean("種類72_地域密着通所介護") = True Then

                    '新規追加
                    .SetString("詳細_地域密着通所介護_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_地域密着通所介護_サービス提供体制強化加算", "1.なし")

                End If


                '-- 小規模多機能型居宅介護
                If .GetBoolean("種類73_小規模多機能") = True Then

                    '新規追加
                    .SetString("詳細_小規模多機能_看護職員配置加算", "1.なし")
                    .SetString("詳細_小規模多機能_サービス提供体制強化加算", "1.なし")
                    .SetString("詳細_小規模多機能_独自報酬基準", "1.なし")

                End If


                '-- 予防型認知症対応型通所介護
                If .GetBoolean("種類74_地域密着通所介護") = True Then

                    '新規追加
                    .SetString("詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_介護予防地域密着通所介護_サービス提供体制強化加算", "1.なし")

                End If


                '-- 予防型小規模多機能型居宅介護
                If .GetBoolean("種類75_介護予防小規模多機能") = True Then

                    '新規追加
                    .SetString("詳細_介護予防小規模多機能_サービス提供体制強化加算", "1.なし")

                End If


                '-- 短期共同生活
                If .GetBoolean("種類38_短期痴呆共同") = True Then

                    '新規追加
                    .SetString("詳細_短期痴呆共同_夜間ケア加算", "1.なし")
                    .SetString("詳細_短期痴呆共同_認知症専門ケア加算", "1.なし")
                    .SetString("詳細_短期痴呆共同_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_短期痴呆共同_サービス提供体制強化加算", "1.なし")

                End If


                '-- 介護予防短期共同生活
                If .GetBoolean("種類39_介護予防短期痴呆共同") = True Then

                    '新規追加
                    .SetString("詳細_介護予防短期痴呆共同_夜間ケア加算", "1.なし")
                    .SetString("詳細_介護予防短期痴呆共同_認知症専門ケア加算", "1.なし")
                    .SetString("詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算", "1.なし")
                    .SetString("詳細_介護予防短期痴呆共同_サービス提供体制強化加算", "1.なし")

                End If

                ' Commits every field set for this row in one Update.
                .Update()
                .MoveNext()

                If pbar IsNot Nothing Then
                    With pbar
                        .Value += 1
                        .Refresh()
                    End With
                    With lblMsg
                        .Text = pbar.Value & "/" & Cnt & " を更新しています..."
                        .Refresh()
                    End With
                    fc._DoEvents()
                End If
            Loop

            ' A second pass covers rows with a non-null 通所リハ class. The progress bar restarts with
            ' the new count.
            .GetRs("Select Count(*) As Cnt From [" & "M_登録情報_サービス事業者" & "] " & mAdo.AdoMakeSqlWhere() & " ([詳細_通所リハ_施設区分] Is Not Null)")
            Cnt = .GetInt("cnt")

            If pbar IsNot Nothing Then
                With pbar
                    .Value = 0
                    .Maximum = Cnt
                    .Refresh()
                End With
            End If

            .GetRs_Update("M_登録情報_サービス事業者", "([詳細_通所リハ_施設区分] Is Not Null)")

            ' No field is set in this loop. Each row is only passed through Update and MoveNext,
            ' with progress reported as in the first pass.
            Do While .EOF = False
                .Update()
                .MoveNext()

                If pbar IsNot Nothing Then
                    With pbar
                        .Value += 1
                        .Refresh()
                    End With
                    With lblMsg
                        .Text = pbar.Value & "/" & Cnt & " を更新しています..."
                        .Refresh()
                    End With
                    fc._DoEvents()
                End If
            Loop
        End With
        ' The lock is released only after both passes finish.
        mLock.UnLockDB(Adoupd)

        ' The done flag is stored last, so an earlier exception leaves it unset.
        PropDB.Patch_fennezo_事業所情報Ver4移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

        If pbar IsNot Nothing Then
            pbar.Value = 0
        End If
    End Sub

End Module
