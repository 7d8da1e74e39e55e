Option Strict Off
Option Explicit On

Partial Module mMaintenance

    ''' <summary>Tables of the provided-service plans that keep the client's name beside FK_利用者.</summary>
    Private ReadOnly 提供サービス計画書_氏名テーブル() As String = {
        "T_サービス計画_提供_基本情報", "T_サービス計画_提供_利用者状況記録1", "T_サービス計画_提供_利用者状況記録2",
        "T_サービス計画_提供_利用者状況記録3", "T_サービス計画_提供_機能訓練計画書01_基本", "T_サービス計画_提供_機能訓練計画書02_詳細",
        "T_サービス計画_提供_福祉用具貸与個別援助計画書", "T_サービス計画_提供_福祉用具貸与個別援助計画書_課題と目標",
        "T_サービス計画_提供_福祉用具貸与個別援助計画書_選定福祉用具", "T_サービス計画_提供_訪問介護計画書",
        "T_サービス計画_提供_訪問看護情報提供書", "T_サービス計画_提供_訪問看護指示書", "T_サービス計画_提供_訪問看護計画書",
        "T_サービス計画_提供_訪問看護記録書Ⅰ", "T_サービス計画_提供_訪問看護記録書Ⅱ", "T_サービス計画_提供_通所介護計画書01_基本",
        "T_サービス計画_提供_通所介護計画書02_援助目標", "T_サービス計画_提供_通所介護計画書03_援助内容"}

    ''' <summary>Tables of the preventive plan that hang off the plan basis (T_サービス計画_予防_基本情報1) by FK_計画_基準.</summary>
    Private ReadOnly 予防サービス計画書_明細テーブル() As String = {
        "T_サービス計画_予防_基本情報2", "T_サービス計画_予防_基本チェックリスト", "T_サービス計画_予防_サービス評価表01_基本",
        "T_サービス計画_予防_サービス評価表02_詳細", "T_サービス計画_予防_支援計画表01_基本", "T_サービス計画_予防_支援計画表02_詳細_アセスメント",
        "T_サービス計画_予防_支援計画表03_詳細_ポイント", "T_サービス計画_予防_支援計画表04_詳細_目標"}

    ''' <summary>
    ''' Every client's M_利用者_個人.サービス計画書_最新作成日 becomes the newest 計画基準日 among that
    ''' client's care plans (T_サービス計画_居宅_計画書1), which the client list sorts by. Clients
    ''' without a plan keep their value. Runs once (K_管理情報 flag).
    ''' </summary>
    Private Sub Patch_島村_利用者個人_計画書作成日_移行(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.patch_島村_利用者個人_計画書作成日_移行, 1, 1) = "済" Then Exit Sub

        Dim 最新 As New Dictionary(Of String, Date)
        For Each rec As cAdo In New SelectAll("T_サービス計画_居宅_計画書1", "", "", fc.AdoObj_Seq)
            Dim fk As String = rec.GetString(Field_モニタリング_FK_利用者)
            Dim d As Date = rec.GetDate("計画基準日")
            If "" = fk OrElse isNullDate(d) Then Continue For
            If Not 最新.ContainsKey(fk) OrElse 最新(fk) < d Then 最新(fk) = d
        Next

        Dim db As cAdo = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim i As Integer = 0
        For Each rec As cAdo In New SelectUpdate("M_利用者_個人", "", db)
            Dim d As Date
            If 最新.TryGetValue(rec.GetString("PK_利用者"), d) Then
                i += 1
                SetProgressBarProp(lblMsg, pbar, i, 最新.Count, "利用者個人_計画書作成日_移行")
                rec.SetDate("サービス計画書_最新作成日", d)
                rec.Update()
            End If
        Next
        UnLockDB(db, "", DateTime.MinValue)
        PropDB.patch_島村_利用者個人_計画書作成日_移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

    ''' <summary>
    ''' The provided-service plan rows take the client's current name (by FK_利用者) into 利用者_氏名.
    ''' Rows of clients the cache does not know are left alone. Runs once (K_管理情報 flag).
    ''' </summary>
    Private Sub Patch_島村_提供サービス計画書_利用者名再セット(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.Patch_島村_提供サービス計画書_利用者名再セット, 1, 1) = "済" Then Exit Sub

        Dim db As cAdo = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim i As Integer = 0
        For Each tbl As String In 提供サービス計画書_氏名テーブル
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, 提供サービス計画書_氏名テーブル.Length, "提供サービス計画書_利用者名再セット　" & tbl)
            For Each rec As cAdo In New SelectUpdate(tbl, "[FK_利用者] Is Not Null", db)
                Dim 氏名 As String = Get利用者情報(rec.GetString(Field_モニタリング_FK_利用者)).simei
                If "" <> 氏名 AndAlso 氏名 <> rec.GetString("利用者_氏名") Then
                    rec.SetString("利用者_氏名", 氏名)
                    rec.Update()
                End If
            Next
        Next
        UnLockDB(db, "", DateTime.MinValue)
        PropDB.Patch_島村_提供サービス計画書_利用者名再セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

    ''' <summary>
    ''' As 居宅サービス計画書_利用者Keyセット does for the care plan: every row of the preventive plan's
    ''' tables takes FK_利用者 from its plan basis (T_サービス計画_予防_基本情報1, matched by
    ''' FK_計画_基準 = PK_計画_基準). Rows whose basis is gone are left alone. Runs once (K_管理情報 flag).
    ''' </summary>
    Private Sub Patch_島村_予防サービス計画書_FK_利用者キー再セット(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.Patch_島村_予防サービス計画書_FK_利用者キー再セット, 1, 1) = "済" Then Exit Sub

        Dim 基準 As New Dictionary(Of Integer, String)
        For Each rec As cAdo In New SelectAll("T_サービス計画_予防_基本情報1", "", "", fc.AdoObj_Seq)
            基準(rec.GetInt("PK_計画_基準")) = rec.GetString(Field_モニタリング_FK_利用者)
        Next

        Dim db As cAdo = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim i As Integer = 0
        For Each tbl As String In 予防サービス計画書_明細テーブル
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, 予防サービス計画書_明細テーブル.Length, "予防サービス計画書_FK_利用者キー再セット　" & tbl)
            For Each rec As cAdo In New SelectUpdate(tbl, "", db)
                Dim fk As String = Nothing
                If 基準.TryGetValue(rec.GetInt("FK_計画_基準"), fk) AndAlso fk <> rec.GetString(Field_モニタリング_FK_利用者) Then
                    rec.SetString(Field_モニタリング_FK_利用者, fk)
                    rec.Update()
                End If
            Next
        Next
        UnLockDB(db, "", DateTime.MinValue)
        PropDB.Patch_島村_予防サービス計画書_FK_利用者キー再セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

    ''' <summary>
    ''' The preventive plans' bases move as the care plans' did (計画書基準And計画書1結合): every
    ''' legacy basis row (Z_サービス計画_サービス計画_基準) that an old preventive sheet (Z_サービス計画_予防_居宅4,
    ''' 居宅5_基本, 居宅6_基本) hangs off becomes a row of T_サービス計画_予防_基本情報1 with the same
    ''' PK_計画_基準, client, plan number and date, planner, support office and the client's name, sex,
    ''' birth date and address. Bases already there are left alone. Runs once (K_管理情報 flag).
    ''' </summary>
    Private Sub Patch_島村_予防計画書_移行(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.Patch_予防計画書_移行セット, 1, 1) = "済" Then Exit Sub

        Dim 予防 As New HashSet(Of Integer)
        For Each tbl As String In New String() {"Z_サービス計画_予防_居宅4", "Z_サービス計画_予防_居宅5_基本", "Z_サービス計画_予防_居宅6_基本"}
            For Each rec As cAdo In New SelectAll(tbl, "", "", fc.AdoObj_Seq)
                予防.Add(rec.GetInt("FK_計画_基準"))
            Next
        Next
        For Each rec As cAdo In New SelectAll("T_サービス計画_予防_基本情報1", "", "", fc.AdoObj_Seq)
            予防.Remove(rec.GetInt("PK_計画_基準"))
        Next
        Dim List As New List(Of c計画書基準データ)
        For Each rec As cAdo In New SelectAll("Z_サービス計画_サービス計画_基準", "", "", fc.AdoObj_Seq)
            If Not 予防.Contains(rec.GetInt("PK_計画_基準")) Then Continue For
            List.Add(New c計画書基準データ With {.PK_計画_基準 = rec.GetInt("PK_計画_基準"), .FK_利用者 = rec.GetString(Field_モニタリング_FK_利用者),
                .計画書番号 = rec.GetInt("計画書番号"), .計画基準日 = rec.GetDate("計画基準日"), .計画作成者コード = rec.GetString("計画作成者コード"),
                .支援事業所_番号 = rec.GetString("支援事業所_番号"), .利用者_氏名 = rec.GetString("利用者_氏名"), .利用者_性別 = rec.GetString("利用者_性別"),
                .利用者_生年月日 = rec.GetDate("利用者_生年月日"), .利用者_住所 = rec.GetString("利用者_住所")})
        Next

        Dim db As cAdo = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim i As Integer = 0
        For Each T As c計画書基準データ In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "予防計画書_移行　基準TBLを基本情報1TBLへ移行中")
            For Each a As cAdo In New SelectAppend("T_サービス計画_予防_基本情報1", db)
                a.Append()
                a.SetString("更新キー", System.Guid.NewGuid.ToString)
                a.SetInt("PK_計画_基準", T.PK_計画_基準)
                a.SetString(Field_モニタリング_FK_利用者, T.FK_利用者)
                a.SetInt("計画書番号", T.計画書番号)
                If Not isNullDate(T.計画基準日) Then a.SetDate("計画基準日", T.計画基準日)
                a.SetString("計画作成者コード", T.計画作成者コード)
                a.SetString("支援事業所_番号", T.支援事業所_番号)
                a.SetString("利用者氏名", T.利用者_氏名)
                a.SetString("利用者性別", T.利用者_性別)
                If Not isNullDate(T.利用者_生年月日) Then a.SetDate("利用者生年月日", T.利用者_生年月日)
                a.SetString("利用者住所", T.利用者_住所)
                a.Update()
                Exit For
            Next
        Next
        UnLockDB(db, "", DateTime.MinValue)
        PropDB.Patch_予防計画書_移行セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

    ' The next four patches carry data of older versions (the diary's base format, the history-combo
    ' items, the old provided-service plan sheets, the progress records lost by ver0.90) that the
    ' project does not hold: a database made by this program has nothing to carry, so each only
    ' records in K_管理情報 that it has run, as the other patches do when they finish.
    Private Sub Patch_島村_日誌_基本フォーマットセット(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.patch_島村_日誌_基本フォーマットセット, 1, 1) = "済" Then Exit Sub
        SetProgressBarProp(lblMsg, pbar, 1, 1, "日誌_基本フォーマットセット")
        PropDB.patch_島村_日誌_基本フォーマットセット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

    Private Sub Patch_島村_ヒストリーコンボ項目セット(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.Patch_島村_ヒストリーコンボ項目セット, 1, 1) = "済" Then Exit Sub
        SetProgressBarProp(lblMsg, pbar, 1, 1, "ヒストリーコンボ項目セット")
        PropDB.Patch_島村_ヒストリーコンボ項目セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

    Private Sub Patch_島村_提供サービス計画書_移行(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.Patch_島村_提供サービス計画書_移行セット, 1, 1) = "済" Then Exit Sub
        SetProgressBarProp(lblMsg, pbar, 1, 1, "提供サービス計画書_移行")
        PropDB.Patch_島村_提供サービス計画書_移行セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

    Private Sub Patch_島村_ver090経過記録復活_更新日(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        If Mid(PropDB.Patch_島村_ver090経過記録復活_更新日, 1, 1) = "済" Then Exit Sub
        SetProgressBarProp(lblMsg, pbar, 1, 1, "ver090経過記録復活_更新日")
        PropDB.Patch_島村_ver090経過記録復活_更新日 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

End Module
