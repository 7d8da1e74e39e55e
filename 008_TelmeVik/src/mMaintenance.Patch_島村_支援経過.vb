' Holds two one-time data migrations, each skipped once its PropDB flag starts with "済" and marked
' done only after all its writes finish. The support-progress routine reads every user's rows from
' three source tables into memory and drops duplicates per user. It then sorts each user's list,
' empties T_サービス計画_介護支援経過 under a user-level lock, and inserts the rows again with a per-user
' sequence number. The survey routine rewrites each row of T_サービス計画_居宅_基本調査 in place, adding user
' and own-office data and moving numbered check columns into named ones. Both report progress
' through SetProgressBarProp to the optional label and progress bar.
Partial Module mMaintenance

#Region "機能： 支援経過　移行"

    ''' <summary>
    ''' 機能： 支援経過を新しいTBLへ変換する
    ''' </summary>
    ''' <param name="lblMsg"></param>
    ''' <param name="pbar"></param>
    ''' <remarks></remarks>
    Private Sub Patch_島村_支援経過_移行(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)

        Dim ado As cAdo = fc.AdoObj_Upd

        ' Only the first character of the flag is checked, so any value written as "済," plus a
        ' timestamp makes this routine return without touching any table.
        If Mid(PropDB.patch_島村_支援経過_移行, 1, 1) = "済" Then Exit Sub

        '対象の利用者を取得
        Dim ptKeys As New List(Of String)
        ado = fc.AdoObj_Upd
        ' Reads every row of M_利用者_個人 with no filter. Each user key is taken from the column named
        ' by Field_利用者_PK_利用者 and drives one pass of the three reads below.
        ado.GetRs(String.Format("Select * From [{0}]", "M_利用者_個人"))
        Do While Not ado.EOF
            ptKeys.Add(ado.GetString(Field_利用者_PK_利用者))
            ado.MoveNext()
        Loop

        Dim allDatas As New List(Of List(Of c記録系_基本))
        Dim cnt As Integer = 0
        Dim recCount As Integer = 0
        Dim exists As Boolean = False

        For Each ptKey As String In ptKeys

            cnt += 1 '利用者カウント
            ' Progress during the read phase counts users, not records. With 200 users it steps
            ' from 1/200 to 200/200.
            SetProgressBarProp(lblMsg, pbar, cnt, ptKeys.Count, "居宅サービス計画の支援経過TBLを読み込み中")

            Dim datas As New List(Of c記録系_基本)

            '---------------------------------------------------------------------
            '居宅の支援経過
            '---------------------------------------------------------------------
            ado = fc.AdoObj_Upd
            ' Selects this user's rows. The text from mAdo.AdoMakeSqlWhere("", False) is placed
            ' directly before the [FK_利用者] condition.
            ado.GetRs(String.Format("Select * From [{0}] {1} [FK_利用者] = '{2}'", "Z_サービス計画_居宅6", mAdo.AdoMakeSqlWhere("", False), ptKey))
            recCount = ado.RecordCount
            Do While Not ado.EOF
                Dim data As New c記録系_基本
                data.更新ユーザー情報 = ado.GetString("更新ユーザー情報")
                data.レコード更新情報 = ado.GetDate("レコード更新情報")
                data.レコード作成情報 = ado.GetDate("レコード作成情報")
                data.レコード削除情報 = ado.GetDate("レコード削除情報")
                ' The user key is read through the Field_モニタリング_FK_利用者 column-name constant, as in
                ' the other two sources.
                data.FK_利用者 = ado.GetString(Field_モニタリング_FK_利用者)
                data.姓名 = ado.GetString("姓名")
                ' Rows from both care-plan progress tables are tagged "43", and rows from the
                ' progress-record detail table are tagged "提供". サービス名称 is the only value that
                ' tells the sources apart after they merge.
                data.サービス名称 = "43"
                data.年月日 = ado.GetDate("年月日")
                data.時刻 = ado.GetDate("時刻")
                data.印刷オプション = ado.GetString("印刷オプション")
                data.強調印字オプション = ado.GetString("強調印字オプション")
                data.内容 = ado.GetString("支援経過内容")

                '重複チェック
                exists = False
                ' Each new row is compared against everything already collected for this user,
                ' including rows from the earlier source tables. Because of that, the first source
                ' read wins. For example, a 予防 row with the same date, time and text as an earlier
                ' 居宅6 row is dropped. The loop does not stop at the first match, so each check
                ' scans the whole list.
                For Each chk As c記録系_基本 In datas
                    If chk.FK_利用者 = data.FK_利用者 And chk.年月日 = data.年月日 And chk.時刻 = data.時刻 And chk.内容 = data.内容 Then exists = True
                Next
                If Not exists Then datas.Add(data)

                ado.MoveNext()
            Loop

            '---------------------------------------------------------------------
            '予防の支援経過
            '---------------------------------------------------------------------
            ado = fc.AdoObj_Upd
            ado.GetRs(String.Format("Select * From [{0}] {1} [FK_利用者] = '{2}'", "Z_サービス計画_予防_居宅7", mAdo.AdoMakeSqlWhere("", False), ptKey))
            recCount = ado.RecordCount
            Do While Not ado.EOF
                Dim data As New c記録系_基本
                data.更新ユーザー情報 = ado.GetString("更新ユーザー情報")
                data.レコード更新情報 = ado.GetDate("レコード更新情報")
                data.レコード作成情報 = ado.GetDate("レコード作成情報")
                data.レコード削除情報 = ado.GetDate("レコード削除情報")
                data.FK_利用者 = ado.GetString(Field_モニタリング_FK_利用者)
                data.姓名 = ado.GetString("姓名")
                data.サービス名称 = "43"
                data.年月日 = ado.GetDate("年月日")
                data.時刻 = ado.GetDate("時刻")
                data.場所 = ado.GetString("場所")
                data.印刷オプション = ado.GetString("印刷オプション")
                data.強調印字オプション = ado.GetString("強調印字オプション")
                data.内容 = ado.GetString("支援経過内容")

                '重複チェック
                exists = False
                ' The same four-field duplicate rule applies here. Rows repeated inside this table
                ' are also dropped, not just rows that match the 居宅6 rows read above.
                For Each chk As c記録系_基本 In datas
                    If chk.FK_利用者 = data.FK_利用者 And chk.年月日 = data.年月日 And chk.時刻 = data.時刻 And chk.内容 = data.内容 Then exists = True
                Next
                If Not exists Then datas.Add(data)

                ado.MoveNext()
            Loop

            '---------------------------------------------------------------------
            '経過記録
            '---------------------------------------------------------------------
            ado = fc.AdoObj_Upd
            ado.GetRs(String.Format("Select * From [{0}] {1} [FK_利用者] = '{2}'", "Z_サービス計画_経過記録_詳細", mAdo.AdoMakeSqlWhere("", False), ptKey))
            recCount = ado.RecordCount
            Do While Not ado.EOF
                Dim data As New c記録系_基本
                data.更新ユーザー情報 = ado.GetString("更新ユーザー情報")
                data.レコード更新情報 = ado.GetDate("レコード更新情報")
                data.レコード作成情報 = ado.GetDate("レコード作成情報")
                data.レコード削除情報 = ado.GetDate("レコード削除情報")
                data.FK_利用者 = ado.GetString(Field_モニタリング_FK_利用者)
                data.サービス名称 = "提供"
                data.年月日 = ado.GetDate("年月日")
                data.時刻 = ado.GetDate("時刻")
                data.印刷オプション = ado.GetString("印刷オプション")
                data.強調印字オプション = ado.GetString("強調印字オプション")
                ' Only this source fills 分類, from サービス種類. Rows from the other two sources keep
                ' whatever default 分類 c記録系_基本 gives them.
                data.分類 = ado.GetString("サービス種類")
                data.内容 = ado.GetString("内容")

                '重複チェック
                exists = False
                ' A progress-record row whose date, time and text match an earlier "43" row is
                ' dropped, so the stored row keeps サービス名称 "43" rather than "提供".
                For Each chk As c記録系_基本 In datas
                    If chk.FK_利用者 = data.FK_利用者 And chk.年月日 = data.年月日 And chk.時刻 = data.時刻 And chk.内容 = data.内容 Then exists = True
                Next
                If Not exists Then datas.Add(data)

                ado.MoveNext()
            Loop

            ' Users with no rows in any source are left out completely. Because of that,
            ' allDatas.Count can be smaller than ptKeys.Count.
            If datas.Count <> 0 Then allDatas.Add(datas)

        Next

        '並び替え
        For Each datas As List(Of c記録系_基本) In allDatas
            ' List.Sort() with no comparer uses the IComparable order defined on c記録系_基本. That
            ' order decides the Seq番号 values given below.
            datas.Sort()
        Next

        '変換後TBLを作り直す
        ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ' The lock is held from here until UnLockDB below. The whole target table is emptied
        ' before the inserts, so a rerun (while the flag is unset) rebuilds it from the sources
        ' rather than adding to it.
        ado.ExecCmd(String.Format("Delete From [{0}]", "T_サービス計画_介護支援経過"), False)

        Dim total As Integer = 0
        Dim ptCnt As Integer = 0

        For Each datas As List(Of c記録系_基本) In allDatas

            ' Progress during the write phase counts users that have rows, for example "(3/150)".
            ' The bar is updated before ptCnt is incremented, which is why ptCnt + 1 is used.
            SetProgressBarProp(lblMsg, pbar, ptCnt + 1, allDatas.Count, "支援経過TBLを変換中(" & (ptCnt + 1) & "/" & allDatas.Count & ")")

            ptCnt += 1
            total = allDatas.Count
            ' Seq番号 restarts for each user. A user with three sorted rows gets 1, 2 and 3, and the
            ' next user starts again at 1.
            cnt = 0

            For Each data As c記録系_基本 In datas

                cnt += 1 'Seq番号

                ' When mAdo.isNullDate reports a date as null, a fixed value is stored instead:
                ' 1900-01-01 00:00:00 for the time and 2000-01-01 for the date. This also changes
                ' the object in allDatas.
                If mAdo.isNullDate(data.時刻) Then data.時刻 = CDate("1900-01-01 00:00:00")
                If mAdo.isNullDate(data.年月日) Then data.年月日 = CDate("2000-01-01 00:00:00")

                Dim sb As New System.Text.StringBuilder
                sb.Append(String.Format("Insert Into [{0}] (", "T_サービス計画_介護支援経過"))
                sb.Append("[更新ユーザー情報],[レコード作成情報],[レコード更新情報],[FK_利用者],[Seq番号],[サービス名称],[年月日],[時刻],[強調印字オプション],[印刷オプション],[分類],[支援経過内容]")
                sb.Append(") values (")
                ' Text values have their single quotes doubled before they go inside the
                ' quoted literals. Dates are written in the default string form of Date.
                sb.Append(String.Format("'{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','{10}','{11}')",
                                        Replace(data.更新ユーザー情報, "'", "''"),
                                        data.レコード作成情報,
                                        data.レコード更新情報,
                                        data.FK_利用者,
                                        cnt,
                                        data.サービス名称,
                                        data.年月日,
                                        data.時刻,
                                        Replace(data.強調印字オプション, "'", "''"),
                                        Replace(data.印刷オプション, "'", "''"),
                                        Replace(data.分類, "'", "''"),
                                        Replace(data.内容, "'", "''")))

                ' Each row is sent as its own INSERT. A user with 50 rows causes 50 ExecCmd calls
                ' while the lock is held.
                ado.ExecCmd(sb.ToString, False)

            Next

        Next

        ' The lock is released only after every user's rows have been inserted.
        mLock.UnLockDB(ado, "", Date.MinValue)

        ' The flag is written only after all inserts. If the run stops before here, the flag stays
        ' unset and the next run empties the table and starts again.
        PropDB.patch_島村_支援経過_移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

    End Sub

#End Region

#Region "機能： 基本調査票　移行"

    ''' <summary>
    ''' 機能： 基本調査票を新しいTBLを変換する
    ''' </summary>
    ''' <param name="lblMsg"></param>
    ''' <param name="pbar"></param>
    ''' <remarks></remarks>
    Private Sub Patch_島村_基本調査票_移行(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)

        Dim ado As cAdo = fc.AdoObj_Upd

        ' The same one-time guard is used, with this routine's own PropDB flag.
        If Mid(PropDB.patch_島村_基本調査票_移行, 1, 1) = "済" Then Exit Sub

        '対象の利用者を取得
        Dim Pt() As cデータ_利用者_基本 = cデータ_基本.MakeList(Of cデータ_利用者_基本)("M_利用者_個人", "[レコード作成情報] is Not Null", "", "")

        '自社データを取得
        Dim jigyosyas() As cデータ_登録_事業所 = cデータ_基本.MakeList(Of cデータ_登録_事業所)("M_登録情報_サービス事業者", "[レコード作成情報] is Not Null", "", "")

        ' This array is refilled for each user inside the loop below.
        Dim oldDatas() As cデータ_サービス計画_基本調査票

        '変換前TBL
        '   [T_サービス計画_居宅_基本調査]

        Dim cnt As Integer = 0

        Dim total As Integer = 0

        ' Only users whose レコード作成情報 is not null are visited, unlike the unfiltered user read in
        ' the support-progress routine.
        For Each oldPt As cデータ_利用者_基本 In Pt

            '利用者を指定した基本調査票を取得
            oldDatas = cデータ_基本.MakeList(Of cデータ_サービス計画_基本調査票)("T_サービス計画_居宅_基本調査",
                                                       String.Format("[FK_利用者] = '{0}'", oldPt.PK_利用者), "[レコード作成情報]", "")

            cnt += 1 '利用者カウント
            total = Pt.Length
            Dim oldCnt As Integer = 0

            For Each oldData As cデータ_サービス計画_基本調査票 In oldDatas

                oldCnt += 1 '件数カウント

                ' Here the bar counts this user's surveys, while the message shows which user is
                ' being processed out of all users.
                SetProgressBarProp(lblMsg, pbar, oldCnt, oldDatas.Length, String.Format("基本調査票TBLを変換中({0}/{1})", cnt, total))

                '---------------------------------------------------------------------
                '家族図再取得
                '---------------------------------------------------------------------
                Dim sb As New System.Text.StringBuilder
                ' The row is read again by its 更新キー so that the fourteen 家族図_ columns can be read
                ' directly from the table.
                ado.GetRs(String.Format("Select * From [{0}] {1} [更新キー] = '{2}'", "T_サービス計画_居宅_基本調査", mAdo.AdoMakeSqlWhere("", False), oldData.更新キー))
                If ado.EOF = False Then

                    ' The parts are joined in column order, 家族図_0 through 家族図_13, with no
                    ' separator. When no row matches, 家族図 becomes an empty string.
                    For k As Integer = 0 To 13

                        sb.Append(ado.GetString("家族図_" & k))

                    Next

                End If

                oldData.家族図 = sb.ToString

                Dim sql As String = String.Format("update [{0}] set", "T_サービス計画_居宅_基本調査")

                '-----------------------------------------------------------------------
                '利用者、事業所情報を取得
                '-----------------------------------------------------------------------
                '利用者
                sql &= " " & String.Format("[FK_利用者] = '{0}'", oldPt.PK_利用者)
                ' The name is written as 姓, then the separator literal, then 名. Single quotes are
                ' doubled so the value can sit inside the quoted literal.
                sql &= "," & String.Format("[利用者_氏名] = '{0}'", Replace(oldPt.姓 & "  " & oldPt.名, "'", "''"))
                sql &= "," & String.Format("[利用者_性別] = '{0}'", oldPt.性別)
                sql &= "," & String.Format("[利用者_生年月日] = '{0}'", oldPt.生年月日)
                ' The four address parts are joined with no separator, in the order prefecture,
                ' city, then the two remaining fields.
                sql &= "," & String.Format("[利用者_住所] = '{0}'", Replace(oldPt.住所_都道府県 & oldPt.住所_市区町村 & oldPt.住所_その他 & oldPt.住所_その他2, "'", "''"))

                '事業所
                Dim jigyosyo As String = ""
                ' Every office is checked. If several are marked Is自社, the last one in the array
                ' supplies the number, and an empty string is written when none is.
                For Each j As cデータ_登録_事業所 In jigyosyas

                    If j.Is自社 Then jigyosyo = j.事業所番号

                Next
                sql &= "," & String.Format("[支援事業所_番号] = '{0}'", jigyosyo)

                ' 計画作成者コード is taken from the user's 担当者コード_利用者, not from anything in the survey
                ' row.
                sql &= "," & String.Format("[計画作成者コード] = '{0}'", oldPt.担当者コード_利用者)

                '-------------------------------------------------------------------
                'チェック項目を移行する
                sql &= "," & String.Format("[家族図] = '{0}'", Replace(oldData.家族図, "'", "''"))
                ' The survey's creation date becomes 基本調査票_作成日.
                sql &= "," & String.Format("[基本調査票_作成日] = '{0}'", oldData.レコード作成情報)
                ' Surveys are numbered per user from 1, in load order. A user's third survey gets
                ' 基本調査票_番号 3.
                sql &= "," & String.Format("[基本調査票_番号] = '{0}'", oldCnt)

                ' Numbered checks map to named columns by position. チェック4 and チェック11 are not
                ' carried over, and チェック16 and チェック17 go to 聴力 and 視力 respectively.
                sql &= "," & String.Format("[食事] = '{0}'", oldData.チェック1)
                sql &= "," & String.Format("[主食] = '{0}'", oldData.チェック2)
                sql &= "," & String.Format("[副食] = '{0}'", oldData.チェック3)

                sql &= "," & String.Format("[排泄] = '{0}'", oldData.チェック5)
                sql &= "," & String.Format("[尿意] = '{0}'", oldData.チェック6)
                sql &= "," & String.Format("[便意] = '{0}'", oldData.チェック7)
                ' Each toilet-type sub-check becomes a 1 in its own column only when the old value
                ' is non-empty. For an empty value the column is left out of the SET list, so
                ' whatever it already holds stays unchanged.
                If oldData.チェック8_0 <> "" Then
                    sql &= "," & String.Format("[種類_トイレ] = '{0}'", 1)
                End If
                If oldData.チェック8_1 <> "" Then
                    sql &= "," & String.Format("[種類_紙おむつ] = '{0}'", 1)
                End If
                If oldData.チェック8_2 <> "" Then
                    sql &= "," & String.Format("[種類_パット] = '{0}'", 1)
                End If
                If oldData.チェック8_3 <> "" Then
                    sql &= "," & String.Format("[種類_ポータブルトイレ] = '{0}'", 1)
                End If
                If oldData.チェック8_4 <> "" Then
                    sql &= "," & String.Format("[種類_尿器] = '{0}'", 1)
                End If

                sql &= "," & String.Format("[入浴] = '{0}'", oldData.チェック9)
                sql &= "," & String.Format("[歩行] = '{0}'", oldData.チェック10)

                sql &= "," & String.Format("[起立] = '{0}'", oldData.チェック12)
                ' Walking-aid sub-checks follow the same rule: a non-empty value sets the column
                ' to 1, and an empty value leaves it untouched.
                If oldData.チェック13_0 <> "" Then
                    sql &= "," & String.Format("[器具_杖] = '{0}'", 1)
                End If
                If oldData.チェック13_1 <> "" Then
                    sql &= "," & String.Format("[器具_歩行器] = '{0}'", 1)
                End If
                If oldData.チェック13_2 <> "" Then
                    sql &= "," & String.Format("[器具_装具] = '{0}'", 1)
                End If
                If oldData.チェック13_3 <> "" Then
                    sql &= "," & String.Format("[器具_移動リフト] = '{0}'", 1)
                End If
                If oldData.チェック13_4 <> "" Then
                    sql &= "," & String.Format("[器具_車椅子] = '{0}'", 1)
                End If
                ' チェック28 is placed among the walking items as 車椅子.
                sql &= "," & String.Format("[車椅子] = '{0}'", oldData.チェック28)

                sql &= "," & String.Format("[睡眠] = '{0}'", oldData.チェック14)
                sql &= "," & String.Format("[更衣] = '{0}'", oldData.チェック15)

                sql &= "," & String.Format("[視力] = '{0}'", oldData.チェック17)
                sql &= "," & String.Format("[聴力] = '{0}'", oldData.チェック16)
                sql &= "," & String.Format("[言語] = '{0}'", oldData.チェック18)
                sql &= "," & String.Format("[喫煙] = '{0}'", oldData.チェック22)
                sql &= "," & String.Format("[飲酒] = '{0}'", oldData.チェック23)

                sql &= "," & String.Format("[認知症] = '{0}'", oldData.チェック20)
                sql &= "," & String.Format("[問題行動] = '{0}'", oldData.チェック21)

                sql &= "," & String.Format("[買物] = '{0}'", oldData.チェック24)
                sql &= "," & String.Format("[調理] = '{0}'", oldData.チェック25)
                sql &= "," & String.Format("[掃除] = '{0}'", oldData.チェック26)
                sql &= "," & String.Format("[洗濯] = '{0}'", oldData.チェック27)
                ' Notes 1 to 19 map to note columns in order. Several note columns each cover two
                ' items, such as 睡眠と更衣.
                sql &= "," & String.Format("[備考_食事] = '{0}'", Replace(oldData.備考1, "'", "''"))
                sql &= "," & String.Format("[備考_嚥下など] = '{0}'", Replace(oldData.備考2, "'", "''"))
                sql &= "," & String.Format("[備考_主食] = '{0}'", Replace(oldData.備考3, "'", "''"))
                sql &= "," & String.Format("[備考_副食] = '{0}'", Replace(oldData.備考4, "'", "''"))
                sql &= "," & String.Format("[備考_排泄] = '{0}'", Replace(oldData.備考5, "'", "''"))
                sql &= "," & String.Format("[備考_尿意] = '{0}'", Replace(oldData.備考6, "'", "''"))
                sql &= "," & String.Format("[備考_便意] = '{0}'", Replace(oldData.備考7, "'", "''"))
                sql &= "," & String.Format("[備考_種類] = '{0}'", Replace(oldData.備考8, "'", "''"))
                sql &= "," & String.Format("[備考_入浴] = '{0}'", Replace(oldData.備考9, "'", "''"))
                sql &= "," & String.Format("[備考_歩行] = '{0}'", Replace(oldData.備考10, "'", "''"))
                sql &= "," & String.Format("[備考_起立] = '{0}'", Replace(oldData.備考11, "'", "''"))
                sql &= "," & String.Format("[備考_器具] = '{0}'", Replace(oldData.備考12, "'", "''"))
                sql &= "," & String.Format("[備考_睡眠と更衣] = '{0}'", Replace(oldData.備考13, "'", "''"))
                sql &= "," & String.Format("[備考_視力と聴力] = '{0}'", Replace(oldData.備考14, "'", "''"))
                sql &= "," & String.Format("[備考_言語] = '{0}'", Replace(oldData.備考15, "'", "''"))
                sql &= "," & String.Format("[備考_嗜好] = '{0}'", Replace(oldData.備考16, "'", "''"))
                sql &= "," & String.Format("[備考_認知症と問題行動] = '{0}'", Replace(oldData.備考17, "'", "''"))
                sql &= "," & String.Format("[備考_買物と調理] = '{0}'", Replace(oldData.備考18, "'", "''"))
                sql &= "," & String.Format("[備考_掃除と洗濯] = '{0}'", Replace(oldData.備考19, "'", "''"))

                ' The UPDATE targets only the row that was read, through its 更新キー, so each survey
                ' is rewritten in place in the same table.
                sql &= " " & String.Format("Where [更新キー] = '{0}'", oldData.更新キー)

                ' A lock is taken and released around each single UPDATE, rather than once for the
                ' whole run as in the support-progress routine.
                ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                ado.ExecCmd(sql, False)
                mLock.UnLockDB(ado, "", Date.MinValue)

            Next

        Next

        ' The completion flag is set only after every user's surveys have been updated, so the
        ' guard at the top skips the routine on later runs.
        PropDB.patch_島村_基本調査票_移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

    End Sub

#End Region

End Module
