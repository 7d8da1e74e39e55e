' Runs one-time data migrations on care-plan tables, and each routine skips itself once its PropDB
' flag starts with "済". Each routine first reads every matching row into a list, then issues one
' UPDATE per list entry under a LOCK_RIYOSYA lock, then releases the lock and writes "済," plus a
' timestamp into its flag. Progress goes through SetProgressBarProp to the optional label and
' progress bar.
Option Strict Off
Option Explicit On

Partial Module mMaintenance

    '***************************************************************
    '* 機能           : 担当者会議 移行
    '*  [所属]と[氏名]から[出席者]を生成して移行
    '*     1.  [所属]と[氏名]を読み込む
    '*     2.  [所属]と[氏名]から出席者を生成
    '*     3.  出席者をヒストリー "担当者会議（出席者）" に保存
    '*     4.  [出席者]を更新
    '* 備考                : 過去一度実行していたら何もしない
    '**************************************************************/

    Private Sub patch_島村_担当者会議_移行(Optional lblMsg As Label = Nothing, Optional pbar As ProgressBar = Nothing)
        Dim cdb As cAdo = AdoObj_Upd

        ' Only the first character is compared, so the timestamp stored after the comma does not
        ' affect the check.
        If Mid(PropDB.Patch_島村_担当者会議_移行, 1, 1) = "済" Then
            Exit Sub
        End If

        Dim 列リスト As New List(Of cデータ_サービス担当者会議)
        cdb.GetRs("Select * From [T_サービス計画_居宅_担当者会議] " _
            & AdoMakeSqlWhere("", True))
        Dim Max行 As Integer = cdb.RecordCount
        Dim i行 As Integer = 0

        Do Until cdb.EOF
            i行 = i行 + 1
            SetProgressBarProp(lblMsg, pbar, i行, Max行, "担当者会議を読み込み中")

            Dim v As New cデータ_サービス担当者会議
            v.FK_計画_基準 = cdb.GetInt("FK_計画_基準")
            v.回数 = cdb.GetInt("回数")
            ' The loop below reads indices 0 to 8, and the length test afterwards requires both
            ' arrays to hold exactly nine entries.
            Dim 所属() As String = s文字関係.RedimPreserve(Split(cdb.GetDecodeString("所属"), vbCr), 8)
            Dim 氏名() As String = s文字関係.RedimPreserve(Split(cdb.GetDecodeString("氏名"), vbCr), 8)
            v.出席者Str = New List(Of String)
            ' When either field lacks nine entries, 出席者 is left unset and 出席者Str stays empty, but
            ' the row is still kept in the list and reaches the UPDATE loop.
            If 所属.Length = 9 And 氏名.Length = 9 Then
                Dim g出席者 As New cSqlString
                For j As Integer = 0 To 8
                    Dim vv As String = ""
                    ' For example, 所属 "A" with 氏名 "B" gives "A  B" with two spaces, 氏名 alone gives
                    ' "B", 所属 alone gives "A", and two blanks give "", which is still added so
                    ' each slot keeps its place in the CR-joined text.
                    If 所属(j) <> "" And 氏名(j) <> "" Then
                        vv = 所属(j) & "  " & 氏名(j)
                    ElseIf 所属(j) = "" And 氏名(j) <> "" Then
                        vv = 氏名(j)
                    ElseIf 所属(j) <> "" And 氏名(j) = "" Then
                        vv = 所属(j)
                    End If
                    g出席者.Add(vv, "", vbCr, "")
                    v.出席者Str.Add(vv)
                Next

                v.出席者 = g出席者.Text("", False, False)
            End If

            列リスト.Add(v)
            cdb.MoveNext()
        Loop

        'ヒストリー保存
        Dim mMyHistory As New MyHistoryCombo
        ' Every attendee string, blanks included, is saved under this history item name.
        mMyHistory._Myヒストリ項目名 = "担当者会議（出席者）"
        For Each r As cデータ_サービス担当者会議 In 列リスト

            ' The counter restarts for each meeting, so the bar shows progress within one
            ' meeting's attendee list, not across all meetings.
            i行 = 0
            For Each s As String In r.出席者Str
                SetProgressBarProp(lblMsg, pbar, i行, r.出席者Str.Count, "担当者会議 出席者を履歴に保存中・・・")
                mMyHistory._Myデータ保存(s)
                i行 += 1
            Next
        Next


        'サービス計画_担当者会議　更新
        Dim sql As String
        i行 = 0

        ' The lock is taken only after reading and history saving are done, and UnLockDB below
        ' releases it.
        cdb = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each r As cデータ_サービス担当者会議 In 列リスト
            i行 += 1
            SetProgressBarProp(lblMsg, pbar, i行, 列リスト.Count, "担当者会議を変換中")

            ' The value is cut to 500 characters and single quotes are doubled so the text stays
            ' inside the quoted SQL literal.
            sql = String.Format("update [{0}] set [{1}] = '{2}'", _
                "T_サービス計画_居宅_担当者会議", _
                "出席者", Replace(Mid(r.出席者, 1, 500), "'", "''"))

            ' A row is identified by FK_計画_基準 together with 回数, both written as quoted literals.
            sql = sql & String.Format(" Where [{0}] = '{1}' And [{2}] = '{3}'" _
                , "FK_計画_基準", r.FK_計画_基準, _
                "回数", r.回数)

            cdb.ExecCmd(sql, False)
        Next
        UnLockDB(cdb, "", DateTime.MinValue)

        ' The flag is written only after every UPDATE has run, so an exception earlier leaves it
        ' unset and the migration runs again next time.
        PropDB.Patch_島村_担当者会議_移行 = "済," + d日付関係.西暦YMDHMS(d日付関係.当日())
    End Sub

    Private Sub patch_島村_照会内容_移行(Optional lblMsg As Label = Nothing, Optional pbar As ProgressBar = Nothing)
        Dim cdb As cAdo = AdoObj_Upd

        If Mid(PropDB.Patch_島村_照会内容_移行, 1, 1) = "済" Then
            Exit Sub
        End If

        Dim 列リスト As New List(Of cデータ_照会内容_詳細)

        ' Unlike the attendee migration, this routine takes the lock before reading the rows.
        cdb = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        cdb.GetRs("select * from [T_サービス計画_居宅_照会内容_02詳細] " _
            & AdoMakeSqlWhere("", True))

        Dim Max行 As Integer = cdb.RecordCount
        Dim i行 As Integer = 0

        Do Until cdb.EOF

            i行 += 1
            SetProgressBarProp(lblMsg, pbar, i行, Max行, "照会内容_詳細TBLを読み込み中")

            Dim v As New cデータ_照会内容_詳細
            v.FK_計画_基準 = cdb.GetInt("FK_計画_基準")
            v.基本seq番号 = cdb.GetInt("基本seq番号")
            v.詳細seq番号 = cdb.GetInt("詳細seq番号")
            ' Both dates are converted to 和暦 strings by d日付関係.和暦YMD and later written into the
            ' ver3 columns.
            v.Get照会年月日 = d日付関係.和暦YMD(cdb.GetDate("照会年月日"), False)
            v.Get回答年月日 = d日付関係.和暦YMD(cdb.GetDate("回答年月日"), False)
            列リスト.Add(v)
            cdb.MoveNext()
        Loop

        Dim sql As String
        i行 = 0

        For Each v As cデータ_照会内容_詳細 In 列リスト
            i行 += 1
            SetProgressBarProp(lblMsg, pbar, i行, 列リスト.Count, "照会内容_詳細TBLを変換中")

            sql = String.Format("update [{0}] set [{1}] = '{2}',[{3}] = '{4}'", _
                "T_サービス計画_居宅_照会内容_02詳細", _
                "照会年月日ver3", v.Get照会年月日, _
                "回答年月日ver3", v.Get回答年月日)

            sql = sql & String.Format("Where [{0}] = '{1}'", "FK_計画_基準", v.FK_計画_基準)
            sql = sql & String.Format(" And [{0}] = '{1}'", "基本seq番号", v.基本seq番号)
            sql = sql & String.Format(" And [{0}] = '{1}'", "詳細seq番号", v.詳細seq番号)

            cdb.ExecCmd(sql, False)
        Next

        UnLockDB(cdb, "", DateTime.MinValue)

        PropDB.Patch_島村_照会内容_移行 = "済," + d日付関係.西暦YMDHMS(d日付関係.当日())
    End Sub

    Private Sub Patch_島村_計画書_最新作成日セット()
        Dim cdb As cAdo = AdoObj_Upd

        '済んでいれば処理をぬける
        If Mid(PropDB.Patch_島村_計画書_最新作成日セット, 1, 1) = "済" Then
            Exit Sub
        End If


        Dim cLast As New mMaintenance.cRiyosyaKeySet
        Dim 列リスト As New List(Of mMaintenance.cRiyosyaKeySet)
        Dim 済利用者 As New List(Of String)
        ' Rows come newest 計画基準日 first, so the first row seen for a user is that user's latest
        ' plan.
        cdb.GetRs("Select * From [T_サービス計画_居宅_計画書1] " _
            & AdoMakeSqlWhere("", True) & " Order by [計画基準日] desc")
        Do Until cdb.EOF
            ' 済利用者 records users already taken, so later and older rows for the same user are
            ' skipped, giving one entry per user.
            If Not 済利用者.Contains(cdb.GetString(Field_モニタリング_FK_利用者)) Then

                cLast = New mMaintenance.cRiyosyaKeySet()
                cLast.PK_計画_基準 = cdb.GetInt("FK_計画_基準") '2012/07/17 FK_計画_基準取得

                cLast.FK_利用者 = cdb.GetString(Field_モニタリング_FK_利用者)
                cLast.利用者_氏名 = cdb.GetString("利用者_氏名")
                cLast.計画基準日 = cdb.GetDate("計画基準日")
                済利用者.Add(cLast.FK_利用者)
                列リスト.Add(cLast)
            End If
            cdb.MoveNext()
        Loop

        cdb = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        For Each cLast In 列リスト
            ' Users whose latest plan has a null 計画基準日 are left unchanged in M_利用者_個人.
            If Not isNullDate(cLast.計画基準日) Then
                cdb.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [PK_利用者] = '{3}'", _
                                                "M_利用者_個人", _
                                                "サービス計画書_最新作成日", _
                                                cLast.計画基準日, _
                                                cLast.FK_利用者), False)
            End If
        Next
        UnLockDB(cdb, "", DateTime.MinValue)
        PropDB.Patch_島村_計画書_最新作成日セット = "済," + d日付関係.西暦YMDHMS(d日付関係.当日())
    End Sub
End Module
