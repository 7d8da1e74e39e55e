' One-time data migrations for the visiting-nursing plan, report and instruction tables. Each one
' is guarded by a PropDB flag: if its first character is "済", the migration has already run. When
' a migration finishes, it writes "済," plus the current timestamp so that later calls return at
' once. The linking migration takes every user key that has plan or report rows without FK_指示書基準,
' deletes duplicate rows, creates instruction rows and rewrites the surviving rows to point at
' them with fresh primary keys and numbers. The other migrations fill null primary keys and date
' columns, or rebuild the user list for サービス区分 13, and SetProgressBarProp shows a count c out of
' rc.
Option Strict Off
Option Explicit On

Partial Module mMaintenance
    ''' <summary>
    ''' Maximum is set to rc first and raised to c + 1 when c exceeds it, so assigning Value cannot
    ''' pass Maximum; e.g. c = 7, rc = 5 gives Maximum 8 and Value 7. The label reads Tytle followed
    ''' by "...(c/rc)", and fc._DoEvents lets the form repaint during long loops.
    ''' </summary>
    Private Sub SetProgressBarProp(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing, Optional ByVal c As Integer = 0, Optional ByVal rc As Integer = 0, Optional ByVal Tytle As String = "")
        If pbar IsNot Nothing Then
            With pbar
                .Minimum = 0
                .Maximum = rc
                If c > .Maximum Then .Maximum = c + 1
                .Value = c
                .Refresh()
            End With
        End If
        If lblMsg IsNot Nothing Then
            With lblMsg
                .Text = Tytle & "...(" & c & "/" & rc & ")"
                .Refresh()
                fc._DoEvents()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Collects the distinct FK_利用者 values of basic-info rows with サービス区分 13 and passes each one to
    ''' s_Update利用者リスト_訪問看護.
    ''' </summary>
    Private Sub Patch_佐藤_訪問看護帳票_復旧時利用者リスト更新(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Dim AdoObj_Upd As cAdo = fc.AdoObj_Upd
        ' Only the first character of the stored flag is tested, so any value starting with "済"
        ' (as written at the end of this method) skips the whole patch.
        If Mid(PropDB.Patch_訪問看護帳票_復旧時利用者リスト更新, 1, 1) = "済" Then
            Return
        End If
        ' The Contains check keeps the list free of duplicates, so a user with several category-13
        ' basic-info rows is updated only once.
        Dim ShimeiDic As New List(Of String)
        For Each AdoObj_Select利用者 As cAdo In New SelectAll("T_サービス計画_提供_基本情報", "[サービス区分] = 13", "", Nothing)
            If Not ShimeiDic.Contains(AdoObj_Select利用者.GetString(Field_モニタリング_FK_利用者)) Then
                ShimeiDic.Add(AdoObj_Select利用者.GetString(Field_モニタリング_FK_利用者))
            End If
        Next
        For Each Id As String In ShimeiDic
            Z_c提供サービス計画書_基本.s_Update利用者リスト_訪問看護(Id)
        Next
        ' The flag is written only after every collected user has been processed; an exception
        ' before this line leaves it unset, so the patch runs again next time.
        PropDB.Patch_訪問看護帳票_復旧時利用者リスト更新 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub

    ''' <summary>
    ''' Works in three phases: gather the users with unlinked plans and unlinked reports, link plans
    ''' (plus those same users' reports) to instructions, then link the reports of the remaining
    ''' users.
    ''' </summary>
    Private Sub Patch_佐藤_訪問看護計画報告_紐付け新仕様対応(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Dim AdoObj_Upd As cAdo = fc.AdoObj_Upd
        If Mid(PropDB.Patch_訪問看護計画報告_紐付け新仕様対応, 1, 1) = "済" Then
            Return
        End If
        '[サービス計画_提供_訪問看護計画書]のうち[FK_指示書基準]が空のもの抽出
        '① 作成日が古いもの以外チェック原因データを削除して１枚にする
        '② それを指示書の新規レコードとしてカット＆ペースト計画書テーブルを[FK_指示書基準]で交換する
        If lblMsg IsNot Nothing Then
            lblMsg.Text = "利用者情報を読み込んでいます..."
            lblMsg.Refresh()
        End If
        Dim PK_指示書基準 As Integer = 0
        Dim PK_計画基準 As Integer = 0
        Dim 指示書番号 As Integer = 0
        Dim 計画書番号 As Integer = 0
        ' Distinct user keys that have at least one plan row with a null FK_指示書基準; these drive the
        ' main loop below.
        Dim 利用者KeyList As New List(Of String)
        For Each AdoObj_Select計画 As cAdo In New SelectAll("T_サービス計画_提供_訪問看護計画書", _
                                                      String.Format("[FK_指示書基準] is NULL"), "", AdoObj_Upd)
            With AdoObj_Select計画
                If 利用者KeyList.Contains(.GetString(Field_モニタリング_FK_利用者)) Then
                    Continue For
                Else
                    利用者KeyList.Add(.GetString(Field_モニタリング_FK_利用者))
                End If
            End With
        Next

        ' Distinct user keys with unlinked report rows. The main loop removes the users it
        ' handles, so the final loop sees only users whose reports need linking but who had no
        ' unlinked plan rows.
        Dim 利用者KeyList2 As New List(Of String)
        For Each AdoObj_Select報告 As cAdo In New SelectAll("T_サービス計画_提供_訪問看護報告書", _
                                                      String.Format("[FK_指示書基準] is NULL"), "", AdoObj_Upd)
            With AdoObj_Select報告
                If 利用者KeyList2.Contains(.GetString(Field_モニタリング_FK_利用者)) Then
                    Continue For
                Else
                    利用者KeyList2.Add(.GetString(Field_モニタリング_FK_利用者))
                End If
            End With
        Next


        For Each 利用者Key As String In 利用者KeyList
            ' Single quotes are doubled because the key is spliced into SQL text; the unescaped
            ' 利用者Key is what gets written into new rows.
            Dim 利用者KeySql As String = Replace(利用者Key, "'", "''")
            Dim 訪問看護CLS As cデータ_提供サービス計画書_基本() = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本)("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' and [サービス区分] = {1}", _
                                                                                                                  利用者KeySql, 13), "[PK_計画基準] desc", "")
            ' Users without any category-13 basic-info row are skipped entirely, leaving their
            ' plan rows unlinked, and are only reported through Debug.Print.
            If 0 = 訪問看護CLS.Length Then
                Debug.Print("看護計画書移行：基本情報０件のためスキップ" & Get利用者情報(利用者Key).simei)
                Continue For
            End If
            ' Rows are loaded newest first by レコード更新情報, and this order decides which copy survives
            ' the duplicate removal below.
            Dim 計画書ADO As cデータ_提供サービス計画書_訪問看護計画書() = Nothing
            計画書ADO = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護計画書)("T_サービス計画_提供_訪問看護計画書", String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql), "[レコード更新情報] desc", "")
            For Each 計画 As cデータ_提供サービス計画書_訪問看護計画書 In 計画書ADO
                計画.ModifyList("計画書番号")
                計画.ModifyList("FK_計画基準")
            Next
            ' Rows sharing both FK_計画基準 and 計画書番号 count as duplicates, and only the later index n
            ' is collected, so the first (most recently updated) row of each group is kept. For
            ' example, with three matching rows at indexes 0, 1 and 2, indexes 1 and 2 are
            ' collected, and Contains stops index 2 from being added again when i = 1.
            Dim JuxtaposeList As New List(Of cデータ_提供サービス計画書_訪問看護計画書)
            For i As Integer = 0 To 計画書ADO.Length - 2
                For n As Integer = i + 1 To 計画書ADO.Length - 1
                    If 計画書ADO(i).FK_計画基準 = 計画書ADO(n).FK_計画基準 AndAlso 計画書ADO(i).計画書番号 = 計画書ADO(n).計画書番号 Then
                        If Not JuxtaposeList.Contains(計画書ADO(n)) Then
                            JuxtaposeList.Add(計画書ADO(n))
                        End If
                    End If
                Next
            Next
            For Each Del計画書 As cデータ_提供サービス計画書_訪問看護計画書 In JuxtaposeList
                ' Duplicates are deleted by their 更新キー, and the list is then reloaded so the
                ' following steps work only on the surviving rows.
                Del計画書.DeleteData("T_サービス計画_提供_訪問看護計画書", Del計画書.更新キー)
            Next
            計画書ADO = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護計画書)("T_サービス計画_提供_訪問看護計画書", String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql), "[レコード更新情報] desc", "")

            ' These variables are shared by all users and reset here; inside the loop they carry
            ' the current plan's keys into its new instruction row.
            PK_計画基準 = 0
            計画書番号 = 0
            Dim SqlWhere As String = ""
            For Each 計画 As cデータ_提供サービス計画書_訪問看護計画書 In 計画書ADO
                PK_計画基準 = 計画.FK_計画基準
                計画書番号 = 計画.計画書番号
                ' PK_指示書基準 is taken over the whole instruction table, while 指示書番号 is limited to
                ' this user and plan basis by SqlWhere.
                SqlWhere = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}'", 利用者KeySql, PK_計画基準)
                PK_指示書基準 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "PK_指示書基準", True, "")
                指示書番号 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "指示書番号", False, SqlWhere)

                ' SelectAppend is used to add exactly one row: Append, set the fields, Update,
                ' then Exit For, so the body never runs twice.
                For Each AdoObj_Append指示書 As cAdo In New SelectAppend("T_サービス計画_提供_訪問看護指示書", AdoObj_Upd)
                    With AdoObj_Append指示書
                        .Append()
                        .SetString("更新キー", System.Guid.NewGuid.ToString)
                        .SetString(Field_モニタリング_FK_利用者, 利用者Key)
                        AdoObj_Upd.SetString("利用者_氏名", Get利用者情報(利用者Key).simei)
                        .SetInt("PK_指示書基準", PK_指示書基準)
                        .SetInt("FK_計画基準", PK_計画基準)
                        .SetInt("指示書番号", 指示書番号)
                        .SetInt("計画書番号", 計画書番号)
                        ' The new instruction is stamped with today's date, not the plan's own
                        ' 作成日.
                        .SetDate("作成日", Today)
                        .Update()
                        Exit For
                    End With
                Next
                計画.FK_指示書基準 = PK_指示書基準
                計画.指示書番号 = 指示書番号

                ' Once the in-memory plan points at its new instruction, 計画書番号Renew is computed
                ' within this user and that instruction key.
                SqlWhere = String.Format("[FK_利用者] = '{0}' And [FK_指示書基準] ='{1}'", 利用者KeySql, 計画.FK_指示書基準)
                計画.計画書番号Renew = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護計画書", "計画書番号Renew", False, SqlWhere)
            Next

            ' The key base is read once per user and incremented before each assignment, so
            ' rewritten plan rows get consecutive keys; e.g. a returned 120 and two matching rows
            ' give 121 and 122.
            Dim PK_新規基準 As Integer = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護計画書", "PK_計画書基準", True, "")
            For Each AdoObj_Update計画書 As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護計画書", _
                                                                     String.Format("[FK_利用者] = '{0}'", 利用者KeySql), AdoObj_Upd)
                With AdoObj_Update計画書
                    '最新版だけに対して作業
                    For Each 計画 As cデータ_提供サービス計画書_訪問看護計画書 In 計画書ADO

                        ' A database row is matched to a surviving in-memory plan by the FK_計画基準
                        ' and 計画書番号 pair. After duplicate removal this pair is unique among the
                        ' survivors, and rows with no match are left untouched.
                        If .GetInt("FK_計画基準") = 計画.FK_計画基準 AndAlso .GetInt("計画書番号") = 計画.計画書番号 Then

                            PK_新規基準 += 1
                            .SetInt("PK_計画書基準", PK_新規基準)
                            .SetInt("FK_指示書基準", 計画.FK_指示書基準)
                            .SetInt("計画書番号Renew", 計画.計画書番号Renew)
                            .Update()
                        End If
                    Next
                End With
            Next
            ' Selected利用者Key is assigned right before 利用者個人_計画書作成日_update, because that call
            ' passes no user key of its own.
            Selected利用者Key = 利用者Key
            mBrivariaModule.利用者個人_計画書作成日_update("T_サービス計画_提供_訪問看護計画書", "", "訪問看護計画書Renew_登録数", "作成日", "訪問看護計画書Renew_最終更新日", True, "", Nothing)
            Dim 報告書ADO As cデータ_提供サービス計画書_訪問看護報告書()
            ' In this pass, reports are linked only for users who also had unlinked plans; the
            ' user is then removed from 利用者KeyList2 at the end of this block.
            If 利用者KeyList2.Contains(利用者Key) Then
                '[サービス計画_提供_訪問看護報告書]のうち[FK_指示書基準]が空のもの抽出
                '①チェック 作成日が古いもの以外チェック
                '② それを指示書の新規レコードとしてカット＆ペースト報告書テーブルを[FK_指示書基準]で交換する

                報告書ADO = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護報告書)("T_サービス計画_提供_訪問看護報告書", String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql), "[レコード更新情報] desc", "")

                For Each 報告書 As cデータ_提供サービス計画書_訪問看護報告書 In 報告書ADO
                    報告書.ModifyList("計画書番号")
                    報告書.ModifyList("FK_計画基準")
                Next
                ' The same duplicate rule as for plans applies: for each equal FK_計画基準 and 計画書番号
                ' pair, only the most recently updated report survives.
                Dim JuxtaposeList_r As New List(Of cデータ_提供サービス計画書_訪問看護報告書)
                For i As Integer = 0 To 報告書ADO.Length - 2
                    For n As Integer = i + 1 To 報告書ADO.Length - 1
                        If 報告書ADO(i).FK_計画基準 = 報告書ADO(n).FK_計画基準 AndAlso 報告書ADO(i).計画書番号 = 報告書ADO(n).計画書番号 Then
                            If Not JuxtaposeList_r.Contains(報告書ADO(n)) Then
                                JuxtaposeList_r.Add(報告書ADO(n))
                            End If
                        End If
                    Next
                Next
                For Each Del報告書 As cデータ_提供サービス計画書_訪問看護報告書 In JuxtaposeList_r
                    Del報告書.DeleteData("T_サービス計画_提供_訪問看護報告書", Del報告書.更新キー)
                Next
                報告書ADO = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護報告書)("T_サービス計画_提供_訪問看護報告書", String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql), "[レコード更新情報] desc", "")

                ' Non-deleted instructions are loaded highest key first, including those just
                ' created for this user's plans. A report therefore reuses the first instruction
                ' with a matching FK_計画基準, which is the one with the highest PK_指示書基準.
                Dim 指示書ADO As cデータ_提供サービス計画書_訪問看護指示書() = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護指示書)("T_サービス計画_提供_訪問看護指示書", String.Format("[FK_利用者] = '{0}' and [レコード削除情報] is NULL", 利用者KeySql), "[PK_指示書基準] desc", "")
                Dim find As Boolean = False
                For Each 報告 As cデータ_提供サービス計画書_訪問看護報告書 In 報告書ADO
                    find = False
                    For Each 指示 As cデータ_提供サービス計画書_訪問看護指示書 In 指示書ADO
                        If 指示.FK_計画基準 = 報告.FK_計画基準 Then
                            find = True
                            報告.FK_指示書基準 = 指示.PK_指示書基準
                            報告.指示書番号 = 指示.指示書番号
                            Exit For
                        End If
                    Next
                    ' A report with no matching instruction gets a new one, built the same way as
                    ' the plan-side instructions.
                    If Not find Then
                        PK_計画基準 = 報告.FK_計画基準
                        計画書番号 = 報告.計画書番号
                        SqlWhere = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}'", 利用者KeySql, PK_計画基準)
                        PK_指示書基準 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "PK_指示書基準", True, "")
                        指示書番号 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "指示書番号", False, SqlWhere)

                        For Each AdoObj_Append指示書 As cAdo In New SelectAppend("T_サービス計画_提供_訪問看護指示書", AdoObj_Upd)
                            With AdoObj_Append指示書
                                .Append()
                                .SetString("更新キー", System.Guid.NewGuid.ToString)
                                .SetString(Field_モニタリング_FK_利用者, 利用者Key)
                                AdoObj_Upd.SetString("利用者_氏名", Get利用者情報(利用者Key).simei)
                                .SetInt("PK_指示書基準", PK_指示書基準)
                                .SetInt("FK_計画基準", PK_計画基準)
                                .SetInt("指示書番号", 指示書番号)
                                .SetInt("計画書番号", 計画書番号)
                                .SetDate("作成日", Today)
                                .Update()
                                Exit For
                            End With
                        Next
                        報告.FK_指示書基準 = PK_指示書基準
                        報告.指示書番号 = 指示書番号

                    End If
                    ' 報告書番号 is computed only after the instruction is known, so it is numbered
                    ' within this user and the report's instruction key.
                    SqlWhere = String.Format("[FK_利用者] = '{0}' And [FK_指示書基準] ='{1}'", 利用者KeySql, 報告.FK_指示書基準)
                    報告.報告書番号 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護報告書", "報告書番号", False, SqlWhere)
                Next

                ' Only report rows still lacking FK_指示書基準 are rewritten. Each match gets the next
                ' consecutive PK_報告書基準, its instruction link, its 報告書番号, and 保険区分 set to "介護".
                PK_新規基準 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護報告書", "PK_報告書基準", True, "")
                SqlWhere = String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql)
                For Each AdoObj_Update計画書 As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護報告書", _
                                                                         SqlWhere, AdoObj_Upd)

                    With AdoObj_Update計画書
                        '最新版だけに対して作業
                        For Each 報告 As cデータ_提供サービス計画書_訪問看護報告書 In 報告書ADO
                            If .GetInt("FK_計画基準") = 報告.FK_計画基準 AndAlso .GetInt("計画書番号") = 報告.計画書番号 Then
                                PK_新規基準 += 1
                                .SetInt("PK_報告書基準", PK_新規基準)
                                .SetInt("FK_指示書基準", 報告.FK_指示書基準)
                                .SetInt("報告書番号", 報告.報告書番号)
                                .SetString("保険区分", "介護")
                                .Update()
                            End If
                        Next
                    End With
                Next
                ' Report counts are refreshed for the user already stored in Selected利用者Key before
                ' the plan-side update.
                mBrivariaModule.利用者個人_計画書作成日_update("T_サービス計画_提供_訪問看護報告書", "", "訪問看護報告書_登録数", "作成日", "訪問看護報告書_最終更新日", True, "", Nothing)
                利用者KeyList2.Remove(利用者Key)
            End If
        Next

        ' Users with unlinked reports but no unlinked plans. Here every surviving report gets its
        ' own new instruction, without any search for an existing one.
        For Each 利用者Key As String In 利用者KeyList2
            Dim 利用者KeySql As String = Replace(利用者Key, "'", "''")
            Dim 訪問看護CLS As cデータ_提供サービス計画書_基本() = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本)("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' and [サービス区分] = {1}", _
                                                                                                                  利用者KeySql, 13), "[PK_計画基準] desc", "")
            ' As in the main loop, users without a category-13 basic-info row are skipped, and
            ' their reports remain unlinked.
            If 0 = 訪問看護CLS.Length Then
                Debug.Print("看護計画書移行：基本情報０件のためスキップ" & Get利用者情報(利用者Key).simei)
                Continue For
            End If
            Dim 報告書ADO As cデータ_提供サービス計画書_訪問看護報告書()
            '[サービス計画_提供_訪問看護報告書]のうち[FK_指示書基準]が空のもの抽出
            '①チェック 作成日が古いもの以外チェック
            '② それを指示書の新規レコードとしてカット＆ペースト報告書テーブルを[FK_指示書基準]で交換する
            報告書ADO = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護報告書)("T_サービス計画_提供_訪問看護報告書", String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql), "[レコード更新情報] desc", "")
            For Each 報告書 As cデータ_提供サービス計画書_訪問看護報告書 In 報告書ADO
                報告書.ModifyList("計画書番号")
                報告書.ModifyList("FK_計画基準")
            Next
            Dim JuxtaposeList_r As New List(Of cデータ_提供サービス計画書_訪問看護報告書)
            For i As Integer = 0 To 報告書ADO.Length - 2
                For n As Integer = i + 1 To 報告書ADO.Length - 1
                    If 報告書ADO(i).FK_計画基準 = 報告書ADO(n).FK_計画基準 AndAlso 報告書ADO(i).計画書番号 = 報告書ADO(n).計画書番号 Then
                        If Not JuxtaposeList_r.Contains(報告書ADO(n)) Then
                            JuxtaposeList_r.Add(報告書ADO(n))
                        End If
                    End If
                Next
            Next
            For Each Del報告書 As cデータ_提供サービス計画書_訪問看護報告書 In JuxtaposeList_r
                Del報告書.DeleteData("T_サービス計画_提供_訪問看護報告書", Del報告書.更新キー)
            Next
            報告書ADO = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護報告書)("T_サービス計画_提供_訪問看護報告書", String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql), "[レコード更新情報] desc", "")
            ' Each report copies its plan keys into the shared variables, so the new instruction
            ' row carries that report's FK_計画基準 and 計画書番号.
            Dim SqlWhere As String = ""
            For Each 報告 As cデータ_提供サービス計画書_訪問看護報告書 In 報告書ADO
                PK_計画基準 = 報告.FK_計画基準
                計画書番号 = 報告.計画書番号
                SqlWhere = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}'", 利用者KeySql, PK_計画基準)
                PK_指示書基準 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "PK_指示書基準", True, "")
                指示書番号 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "指示書番号", False, SqlWhere)

                For Each AdoObj_Append指示書 As cAdo In New SelectAppend("T_サービス計画_提供_訪問看護指示書", AdoObj_Upd)
                    With AdoObj_Append指示書
                        .Append()
                        .SetString("更新キー", System.Guid.NewGuid.ToString)
                        .SetString(Field_モニタリング_FK_利用者, 利用者Key)
                        AdoObj_Upd.SetString("利用者_氏名", Get利用者情報(利用者Key).simei)
                        .SetInt("PK_指示書基準", PK_指示書基準)
                        .SetInt("FK_計画基準", PK_計画基準)
                        .SetInt("指示書番号", 指示書番号)
                        .SetInt("計画書番号", 計画書番号)
                        .SetDate("作成日", Today)
                        .Update()
                        Exit For
                    End With
                Next
                報告.FK_指示書基準 = PK_指示書基準
                報告.指示書番号 = 指示書番号
                SqlWhere = String.Format("[FK_利用者] = '{0}' And [FK_指示書基準] ='{1}'", 利用者KeySql, 報告.FK_指示書基準)
                報告.報告書番号 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護報告書", "報告書番号", False, SqlWhere)
            Next
            PK_指示書基準 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "PK_指示書基準", False, "")
            SqlWhere = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}'", 利用者KeySql, PK_計画基準)
            指示書番号 = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護指示書", "指示書番号", False, SqlWhere)

            ' Unlike the main loop, this loop also refreshes the instruction-table counts for the
            ' user, through the same Selected利用者Key mechanism.
            Selected利用者Key = 利用者Key
            mBrivariaModule.利用者個人_計画書作成日_update("T_サービス計画_提供_訪問看護指示書", "", "訪問看護指示書_登録数", "作成日", "訪問看護指示書_最終更新日", True, "", Nothing)
            ' Report keys continue from the helper's returned value, one per matched row, the same
            ' as in the main loop.
            Dim PK_報告書連番 As Integer = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護報告書", "PK_報告書基準", True, "")
            For Each AdoObj_Update報告 As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護報告書", _
                                            String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] is NULL", 利用者KeySql), AdoObj_Upd)

                With AdoObj_Update報告
                    '最新版だけに対して作業
                    For Each 報告 As cデータ_提供サービス計画書_訪問看護報告書 In 報告書ADO
                        If .GetInt("FK_計画基準") = 報告.FK_計画基準 AndAlso .GetInt("計画書番号") = 報告.計画書番号 Then
                            PK_報告書連番 += 1
                            .SetInt("PK_報告書基準", PK_報告書連番)
                            .SetInt("FK_指示書基準", 報告.FK_指示書基準)
                            .SetInt("報告書番号", 報告.報告書番号)
                            .SetString("保険区分", "介護")
                            .Update()
                        End If
                    Next
                End With
            Next
            Selected利用者Key = 利用者Key
            mBrivariaModule.利用者個人_計画書作成日_update("T_サービス計画_提供_訪問看護報告書", "", "訪問看護報告書_登録数", "作成日", "訪問看護報告書_最終更新日", True, "", Nothing)
        Next
        ' AdoObj_Upd is released before the completion flag is stored.
        UnLockDB(AdoObj_Upd, "", Nothing)
        PropDB.Patch_訪問看護計画報告_紐付け新仕様対応 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub

    ''' <summary>
    ''' Gives every plan and report row whose primary key is null the next key after the helper's
    ''' returned value.
    ''' </summary>
    Private Sub Patch_佐藤_訪問看護計画書_報告書_新バージョン対応(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Dim AdoObj_Upd As cAdo = fc.AdoObj_Upd
        If Mid(PropDB.Patch_訪問看護計画報告_新バージョン対応, 1, 1) = "済" Then
            Return
        End If
        ' The user lock is taken before the key bases are read, so the reading and the first
        ' table's updates share one lock.
        AdoObj_Upd = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        If lblMsg IsNot Nothing Then
            lblMsg.Text = "利用者情報を読み込んでいます..."
            lblMsg.Refresh()
        End If
        ' Both bases are read once, and each null row then gets the next value; e.g. a returned 40
        ' and three null plan rows give 41, 42 and 43.
        Dim PK_計画基準 As Integer = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護計画書", "PK_計画書基準", False, "")
        Dim PK_報告書基準 As Integer = mBrivariaModule.Get最大_計画基準番号_改(AdoObj_Upd, "T_サービス計画_提供_訪問看護報告書", "PK_報告書基準", False, "")
        For Each 計画書 As cAdo In New SelectAll("T_サービス計画_提供_訪問看護計画書", _
                                                                String.Format("[PK_計画書基準] is NULL"), "", AdoObj_Upd)
            PK_計画基準 += 1
            計画書.SetInt("PK_計画書基準", PK_計画基準)
            計画書.Update()
        Next
        ' The lock is released and taken again between the two tables, so the report pass runs
        ' under a fresh AdoObj_Upd. PK_報告書基準 keeps the value read under the first lock.
        UnLockDB(AdoObj_Upd, "", Nothing)
        AdoObj_Upd = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each 報告書 As cAdo In New SelectAll("T_サービス計画_提供_訪問看護報告書", _
                                                               String.Format("[PK_報告書基準] is NULL"), "", AdoObj_Upd)
            PK_報告書基準 += 1
            報告書.SetInt("PK_報告書基準", PK_報告書基準)
            報告書.Update()
        Next
        If AdoObj_Upd IsNot Nothing Then UnLockDB(AdoObj_Upd, "", Nothing)
        ' The flag is written only after both tables have been numbered.
        PropDB.Patch_訪問看護計画報告_新バージョン対応 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub

    ''' <summary>
    ''' Back-fills 対象年月_計画書 on plans and カレンダー日付1 on reports from each row's 作成日, for rows where
    ''' that column is null.
    ''' </summary>
    Private Sub Patch_佐藤_訪問看護計画書_対象年月セット(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Dim AdoObj_Upd As cAdo = fc.AdoObj_Upd
        If Mid(PropDB.Patch_訪問看護計画報告_対象年月セット, 1, 1) = "済" Then
            Return
        End If
        ' The same lock is taken here as in the key-numbering patch, held for the plan table and
        ' renewed for the report table.
        AdoObj_Upd = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        If lblMsg IsNot Nothing Then
            lblMsg.Text = "利用者情報を読み込んでいます..."
            lblMsg.Refresh()
        End If

        ' Only plans with a null 対象年月_計画書 are filled, using the Integer that 西暦YM_Int makes from
        ' 作成日.
        For Each 看護計画書 As cAdo In New SelectAll("T_サービス計画_提供_訪問看護計画書", _
                                                                String.Format("[対象年月_計画書] is NULL"), "", AdoObj_Upd)
            ' Comparing a Date with Nothing tests for the default date, so rows without a real 作成日
            ' are skipped. Because the flag is still set afterwards, they stay null and are not
            ' revisited.
            If 看護計画書.GetDate("作成日") <> Nothing Then
                看護計画書.SetInt("対象年月_計画書", fc.d日付関係.西暦YM_Int(看護計画書.GetDate("作成日")))
                看護計画書.Update()
            End If

        Next
        UnLockDB(AdoObj_Upd, "", Nothing)
        AdoObj_Upd = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ' Reports with a null カレンダー日付1 take their 作成日 unchanged, and the same default-date check
        ' skips rows without one.
        For Each 看護報告書 As cAdo In New SelectAll("T_サービス計画_提供_訪問看護報告書", _
                                                               String.Format("[カレンダー日付1] is NULL"), "", AdoObj_Upd)

            If 看護報告書.GetDate("作成日") <> Nothing Then
                看護報告書.SetDate("カレンダー日付1", 看護報告書.GetDate("作成日"))
                看護報告書.Update()
            End If
        Next
        If AdoObj_Upd IsNot Nothing Then UnLockDB(AdoObj_Upd, "", Nothing)
        ' Written after both tables are processed, so an exception part way through lets the whole
        ' patch run again next time.
        PropDB.Patch_訪問看護計画報告_対象年月セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub


End Module
