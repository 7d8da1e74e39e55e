' Runs three one-time data migrations on the care-plan tables. Each migration is skipped when its
' PropDB flag already begins with "済". Each one reads its source rows into an in-memory list
' through fc.AdoObj_Upd. It then takes a cAdo from LockDB(LOCK_RIYOSYA) and issues UPDATE
' statements built with String.Format. Text values go through EscapeSqlLiteral, and the lock is
' released with UnLockDB. Finally the flag is set to "済," plus the current timestamp so the
' migration will not run again. The optional label and progress bar are driven through
' SetProgressBarProp on every read and write loop.
Partial Module mMaintenance

    ''' <summary>
    ''' Doubles each single quote so the value can be placed between the '...' delimiters of a SQL
    ''' literal, turning O'Neil into O''Neil. A Nothing value is returned as is, and String.Format
    ''' renders it as empty, so the literal becomes ''.
    ''' </summary>
    Private Function EscapeSqlLiteral(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Copies the header fields of every row in the 基準 table onto the 計画書1 rows whose FK_計画_基準
    ''' equals that row's PK_計画_基準, with one UPDATE per 基準 row.
    ''' </summary>
    Private Sub Patch_島村_計画書基準And計画書1結合(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Debug.Print("[Patch_島村_計画書基準And計画書1結合] 管理TBL確認中につき、スキップ！！！！")
        Dim db As cAdo = fc.AdoObj_Upd

        ' Only the first character of the flag is tested, because the value written at the end is
        ' "済," followed by a timestamp. An empty flag makes Mid return "", so the patch runs.
        If Mid(PropDB.Patch_島村_計画書基準And計画書1結合, 1, 1) = "済" Then Exit Sub

        Dim List As New List(Of c計画書基準データ)
        db = fc.AdoObj_Upd
        ' The filter comes from AdoMakeSqlWhere with True. The write loop later uses the False
        ' form of the same helper in front of its key condition.
        db.GetRs(String.Format("Select * From [{0}] {1}", "Z_サービス計画_サービス計画_基準", AdoMakeSqlWhere("", True)))
        Dim tmp As c計画書基準データ
        Dim i As Int32
        ' RecordCount is taken before the loop and serves only as the progress-bar total.
        Dim cnt As Int32 = db.RecordCount
        i = 0
        ' All rows are buffered into List first, so the writes below never run while this
        ' recordset is still being walked.
        Do Until db.EOF
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, cnt, "計画書基準And計画書1結合  居宅サービス計画書の基準TBLを読み込み中")
            tmp = New c計画書基準データ
            tmp.PK_計画_基準 = db.GetInt("PK_計画_基準")
            tmp.FK_利用者 = db.GetString(Field_モニタリング_FK_利用者)
            tmp.計画書番号 = db.GetInt("計画書番号")
            tmp.計画基準日 = db.GetDate("計画基準日")
            tmp.保険者番号 = db.GetString("保険者番号")
            tmp.被保険者番号 = db.GetString("被保険者番号")
            tmp.利用者_氏名 = db.GetString("利用者_氏名")
            tmp.利用者_性別 = db.GetString("利用者_性別")
            tmp.利用者_生年月日 = db.GetDate("利用者_生年月日")
            tmp.利用者_住所 = db.GetString("利用者_住所")
            tmp.計画作成者コード = db.GetString("計画作成者コード")
            tmp.計画作成者_職種 = db.GetString("計画作成者_職種")
            tmp.支援事業所_番号 = db.GetString("支援事業所_番号")
            tmp.支援事業所_住所 = db.GetString("支援事業所_住所")
            tmp.支援事業所_電話番号 = db.GetString("支援事事業所_電話番号")
            tmp.支援事業所_FAX = db.GetString("支援事事業所_FAX")
            tmp.有効アセスメント方式 = db.GetString("有効アセスメント方式")
            tmp.アセスメント作成更新日 = db.GetDate("アセスメント作成更新日")
            tmp.MDSアセスメント作成更新日 = db.GetDate("MDSアセスメント作成更新日")
            tmp.全社協アセスメント作成更新日 = db.GetDate("全社協アセスメント作成更新日")
            tmp.標準アセスメント作成更新日 = db.GetDate("標準アセスメント作成更新日")
            List.Add(tmp)
            db.MoveNext()
        Loop


        i = 0
        ' One lock is held for the whole write loop and released only after every UPDATE has run.
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As c計画書基準データ In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "計画書基準And計画書1結合  居宅サービス計画書の基準TBLを読み込み中")

            Dim sql As String

            ' The SET list is built by appending: the first assignment is prefixed with a space
            ' and each later one with a comma, so the first assignment must stay unconditional.
            sql = String.Format("update [{0}] set", "T_サービス計画_居宅_計画書1")
            If T Is Nothing Then Exit Sub
            With T

                ' Numeric values such as 計画書番号 are also wrapped in quotes, and every string value
                ' is escaped.
                sql &= " " & String.Format("[{0}] = '{1}'", Field_モニタリング_FK_利用者, EscapeSqlLiteral(.FK_利用者))
                sql &= "," & String.Format("[{0}] = '{1}'", "計画書番号", .計画書番号)
                ' A date that isNullDate reports as empty is left out of the SET list, so the
                ' destination keeps its existing value. Otherwise the Date is rendered by the
                ' default conversion of the current culture inside quotes.
                If Not isNullDate(.計画基準日) Then sql &= "," & String.Format("[{0}] = '{1}'", "計画基準日", .計画基準日)
                sql &= "," & String.Format("[{0}] = '{1}'", "保険者番号", EscapeSqlLiteral(.保険者番号))
                sql &= "," & String.Format("[{0}] = '{1}'", "被保険者番号", EscapeSqlLiteral(.被保険者番号))
                sql &= "," & String.Format("[{0}] = '{1}'", "利用者_氏名", EscapeSqlLiteral(.利用者_氏名))
                sql &= "," & String.Format("[{0}] = '{1}'", "利用者_性別", EscapeSqlLiteral(.利用者_性別))
                If Not isNullDate(.利用者_生年月日) Then sql &= "," & String.Format("[{0}] = '{1}'", "利用者_生年月日", .利用者_生年月日)
                sql &= "," & String.Format("[{0}] = '{1}'", "利用者_住所", EscapeSqlLiteral(.利用者_住所))
                sql &= "," & String.Format("[{0}] = '{1}'", "計画作成者コード", EscapeSqlLiteral(.計画作成者コード))
                sql &= "," & String.Format("[{0}] = '{1}'", "計画作成者_職種", EscapeSqlLiteral(.計画作成者_職種))
                sql &= "," & String.Format("[{0}] = '{1}'", "支援事業所_番号", EscapeSqlLiteral(.支援事業所_番号))
                sql &= "," & String.Format("[{0}] = '{1}'", "支援事業所_住所", EscapeSqlLiteral(.支援事業所_住所))
                sql &= "," & String.Format("[{0}] = '{1}'", "支援事業所_電話番号", EscapeSqlLiteral(.支援事業所_電話番号))
                sql &= "," & String.Format("[{0}] = '{1}'", "支援事業所_FAX", EscapeSqlLiteral(.支援事業所_FAX))
                sql &= "," & String.Format("[{0}] = '{1}'", "有効アセスメント方式", EscapeSqlLiteral(.有効アセスメント方式))

                ' Each of the four assessment dates is handled on its own. If only MDSアセスメント作成更新日
                ' is set, only that column is overwritten.
                If Not isNullDate(.アセスメント作成更新日) Then sql &= "," & String.Format("[{0}] = '{1}'", "アセスメント作成更新日", .アセスメント作成更新日)
                If Not isNullDate(.MDSアセスメント作成更新日) Then sql &= "," & String.Format("[{0}] = '{1}'", "MDSアセスメント作成更新日", .MDSアセスメント作成更新日)
                If Not isNullDate(.全社協アセスメント作成更新日) Then sql &= "," & String.Format("[{0}] = '{1}'", "全社協アセスメント作成更新日", .全社協アセスメント作成更新日)
                If Not isNullDate(.標準アセスメント作成更新日) Then sql &= "," & String.Format("[{0}] = '{1}'", "標準アセスメント作成更新日", .標準アセスメント作成更新日)

                ' The text from AdoMakeSqlWhere("", False) sits directly before the key condition,
                ' so the statement only parses if it supplies the keyword that introduces that
                ' condition.
                sql &= " " & String.Format("{0} [FK_計画_基準] = '{1}'", AdoMakeSqlWhere("", False), .PK_計画_基準)
                db.ExecCmd(sql, False)
            End With
        Next
        UnLockDB(db, "", DateTime.MinValue)

        ' Writing the flag last means any exit before this line leaves the patch to run again on
        ' the next call.
        PropDB.Patch_島村_計画書基準And計画書1結合 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())

    End Sub
    ''' <summary>
    ''' Stamps the user key from each 基準 row onto every child table linked by FK_計画_基準. Some tables
    ''' also get 計画書番号. Along the way, each monitoring evaluation row's 課題 text is split into a
    ''' heading and a body.
    ''' </summary>
    Private Sub Patch_島村_計画書_利用者Keyセット(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        Dim db As cAdo = fc.AdoObj_Upd

        ' The same first-character "済" test as the other patches decides whether to skip.
        If Mid(PropDB.Patch_島村_計画書_利用者Keyセット, 1, 1) = "済" Then Exit Sub

        ' Only the four key fields are buffered; this is the same source query as the header
        ' merge.
        Dim List As New List(Of cRiyosyaKeySet)
        db.GetRs(String.Format("Select * From [{0}] {1}", "Z_サービス計画_サービス計画_基準", AdoMakeSqlWhere("", True)))
        Do Until db.EOF

            Dim Tmp As New cRiyosyaKeySet
            Tmp.PK_計画_基準 = db.GetInt("PK_計画_基準")
            Tmp.FK_利用者 = db.GetString(Field_モニタリング_FK_利用者)
            Tmp.利用者_氏名 = db.GetString("利用者_氏名")
            Tmp.計画書番号 = db.GetInt("計画書番号")

            List.Add(Tmp)
            db.MoveNext()

        Loop

        Dim i As Integer = 0
        ' Each table pass takes db from LockDB again and issues one UPDATE per buffered row. With
        ' n 基準 rows, each table receives n statements, each matched by FK_計画_基準.
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　計画書1TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "T_サービス計画_居宅_計画書1", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　計画書2TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "T_サービス計画_居宅_計画書2", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　計画書3TBLに利用者Keyセット")
            ' Tables that carry their own 計画書番号 get it set together with the user key in the same
            ' statement; tables without it only get the key.
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}',[{3}] = '{4}' Where [{5}] = '{6}'", "T_サービス計画_居宅_週間計画表_01基本", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "計画書番号", T.計画書番号, "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　計画書3日課TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "Z_サービス計画_居宅3_日課", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　計画書3日課TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "Z_サービス計画_居宅_時間割", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　計画書3週間TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "T_サービス計画_居宅_週間計画表_02スケジュール", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　担当者会議TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}',[{3}] = '{4}' Where [{5}] = '{6}'", "T_サービス計画_居宅_担当者会議", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "計画書番号", T.計画書番号, "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　照会内容_基本TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}',[{3}] = '{4}' Where [{5}] = '{6}'", "T_サービス計画_居宅_照会内容_01基本", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "計画書番号", T.計画書番号, "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　照会内容_詳細TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "T_サービス計画_居宅_照会内容_02詳細", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　Z_サービス計画_居宅6に利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}',[{3}] = '{4}' Where [{5}] = '{6}'", "Z_サービス計画_居宅6", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "計画書番号", T.計画書番号, "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　モニタリング_基本TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}',[{3}] = '{4}' Where [{5}] = '{6}'", "T_サービス計画_居宅_モニタリング評価_01基本", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "計画書番号", T.計画書番号, "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　モニタリング_サービス行TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "T_サービス計画_居宅_モニタリング評価_02サービス詳細", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next

        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　モニタリング_評価行TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}' Where [{3}] = '{4}'", "T_サービス計画_居宅_モニタリング評価_03評価詳細", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "FK_計画_基準", T.PK_計画_基準), False)
        Next
        '#############################################################################################################################################################
        '--------------------------------------------------------------------------
        'モニタリング  評価行 課題 の項目を分割
        '--------------------------------------------------------------------------
        '-------------------------------------------------------
        '        一旦、UnLock
        '-------------------------------------------------------
        UnLockDB(db, "", DateTime.MinValue)

        ' Only rows whose レコード作成情報 is not Null are selected. The result is an array, so its Length
        ' is the progress total.
        Dim l = cデータ_基本.MakeList(Of cデータ_モニタリング_目標別評価行)("T_サービス計画_居宅_モニタリング評価_03評価詳細", "[レコード作成情報] is Not Null", "", "")
        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each r As cデータ_モニタリング_目標別評価行 In l
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, l.Length, "居宅サービス計画書_利用者Keyセット　モニタリング　評価行 課題データ移行")
            ' MakeSentence is called on the existing 課題 text with 13, vbCrLf and False, and
            ' returns an array of pieces.
            Dim a() As String = MakeSentence(r.課題, 13, vbCrLf, False)
            ' Resizing to an upper bound of 6 guarantees that indexes 1 through 6 exist. If
            ' MakeSentence returned indexes 0 to 3, then a(4) to a(6) are Nothing and add nothing
            ' to the concatenation. If it returned 0 to 8, then a(7) and a(8) are dropped.
            ReDim Preserve a(6)
            Dim szKadai As String = ""
            ' Pieces 2 to 6 are joined with no separator to form the new 課題. Piece 1 becomes
            ' 課題_見出し, and piece 0 is not used.
            For j As Integer = 2 To 6
                szKadai &= a(j)
            Next
            ' Each row is matched by its 更新キー, so a rerun would split the already rewritten 課題
            ' again. Only the flag prevents that.
            db.ExecCmd(String.Format("update [{0}] set [課題_見出し] = '{1}',[課題] = '{2}' Where [更新キー] = '{3}'", "T_サービス計画_居宅_モニタリング評価_03評価詳細", EscapeSqlLiteral(a(1)), EscapeSqlLiteral(szKadai), r.更新キー), False)

        Next
        '------------------------------------------------------------------------------
        i = 0
        db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each T As cRiyosyaKeySet In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "居宅サービス計画書_利用者Keyセット　基本調査TBLに利用者Keyセット")
            db.ExecCmd(String.Format("update [{0}] set [{1}] = '{2}',[{3}] = '{4}' Where [{5}] = '{6}'", "T_サービス計画_居宅_基本調査", Field_モニタリング_FK_利用者, EscapeSqlLiteral(T.FK_利用者), "計画書番号", T.計画書番号, "FK_計画_基準", T.PK_計画_基準), False)
        Next

        UnLockDB(db, "", DateTime.MinValue)

        ' The flag is written only after all table passes and the 課題 split have finished.
        PropDB.Patch_島村_計画書_利用者Keyセット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())

    End Sub
    '＜計画書2＞

    Private Sub patch_島村_計画書2_移行(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        ' Merges the four numbered service, provider, frequency and period columns of each 計画書2
        ' row into single columns. It also formats the long-term and short-term goal date ranges
        ' as Japanese-era text.
        Dim db As cAdo = fc.AdoObj_Upd

        If Mid(PropDB.Patch_島村_計画書2_移行, 1, 1) = "済" Then Exit Sub

        Dim List As New List(Of cデータ_計画書2_詳細)
        Dim i As Integer = 0
        ' Every 計画書2 row is buffered before any write, and the key fields FK_計画_基準 and 計画書2番号 are
        ' kept for the WHERE clause.
        db.GetRs(String.Format("Select * From [{0}] {1}", "T_サービス計画_居宅_計画書2", AdoMakeSqlWhere("", True)))
        Dim cnt As Integer = db.RecordCount
        Do Until db.EOF
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, cnt, "計画書2TBLを読み込み中")
            Dim tmp As New cデータ_計画書2_詳細
            tmp.FK_計画_基準 = db.GetInt("FK_計画_基準")
            tmp.課題_見出し = db.GetString("課題_見出し")
            tmp.計画書2番号 = db.GetInt("計画書2番号")
            ' The range text is built in two steps. With both dates it reads start～end, with only
            ' a start it reads start～, and with only an end it is the end date alone.
            If Not isNullDate(db.GetDate("長期目標_期間_開始")) Then tmp.長期目標_期間 = fc.d日付関係.和暦YMD(db.GetDate("長期目標_期間_開始"), False) & "～"
            If Not isNullDate(db.GetDate("長期目標_期間_終了")) Then tmp.長期目標_期間 = tmp.長期目標_期間 & fc.d日付関係.和暦YMD(db.GetDate("長期目標_期間_終了"), False)
            If Not isNullDate(db.GetDate("短期目標_期間_開始")) Then tmp.短期目標_期間 = fc.d日付関係.和暦YMD(db.GetDate("短期目標_期間_開始"), False) & "～"
            If Not isNullDate(db.GetDate("短期目標_期間_終了")) Then tmp.短期目標_期間 = tmp.短期目標_期間 & fc.d日付関係.和暦YMD(db.GetDate("短期目標_期間_終了"), False)
            tmp.サービス種別 = db.GetString("サービス種別1")
            ' The four numbered columns are joined with a blank line between them. The separator
            ' is added whether or not the following column is blank, so the merged text always
            ' contains three double line breaks.
            tmp.サービス種別 &= vbCrLf & vbCrLf & db.GetString("サービス種別2")
            tmp.サービス種別 &= vbCrLf & vbCrLf & db.GetString("サービス種別3")
            tmp.サービス種別 &= vbCrLf & vbCrLf & db.GetString("サービス種別4")
            tmp.提供事業所 = db.GetString("提供事業所1")
            tmp.提供事業所 &= vbCrLf & vbCrLf & db.GetString("提供事業所2")
            tmp.提供事業所 &= vbCrLf & vbCrLf & db.GetString("提供事業所3")
            tmp.提供事業所 &= vbCrLf & vbCrLf & db.GetString("提供事業所4")
            tmp.頻度 = db.GetString("頻度1")
            tmp.頻度 &= vbCrLf & vbCrLf & db.GetString("頻度2")
            tmp.頻度 &= vbCrLf & vbCrLf & db.GetString("頻度3")
            tmp.頻度 &= vbCrLf & vbCrLf & db.GetString("頻度4")
            tmp.期間 = db.GetString("期間1")
            tmp.期間 &= vbCrLf & vbCrLf & db.GetString("期間2")
            tmp.期間 &= vbCrLf & vbCrLf & db.GetString("期間3")
            tmp.期間 &= vbCrLf & vbCrLf & db.GetString("期間4")
            List.Add(tmp)
            db.MoveNext()
        Loop

        i = 0
        For Each T As cデータ_計画書2_詳細 In List
            i += 1
            SetProgressBarProp(lblMsg, pbar, i, List.Count, "計画書2TBLを変換中")
            ' A new MyHistoryCombo is created per row, and each row's 課題_見出し is passed to _Myデータ保存
            ' under the item name 計画書2_課題見出し.
            Dim HCombo As New MyHistoryCombo
            'Myヒストリ
            HCombo._Myヒストリ項目名 = "計画書2_課題見出し"
            HCombo._Myデータ保存(T.課題_見出し)
            Dim sql As String

            ' Mid truncates to 200 or 100 characters before escaping. Doubled quotes turn back
            ' into single ones when stored, so the stored value stays within the truncated length.
            sql = String.Format("update [{0}] set [{1}] = '{2}'", "T_サービス計画_居宅_計画書2", "サービス種別", EscapeSqlLiteral(Mid(T.サービス種別, 1, 200)))
            sql &= String.Format(" ,[{0}] = '{1}'", "長期目標_期間", EscapeSqlLiteral(Mid(T.長期目標_期間, 1, 100)))
            sql &= String.Format(" ,[{0}] = '{1}'", "短期目標_期間", EscapeSqlLiteral(Mid(T.短期目標_期間, 1, 100)))
            sql &= String.Format(" ,[{0}] = '{1}'", "提供事業所", EscapeSqlLiteral(Mid(T.提供事業所, 1, 200)))
            sql &= String.Format(" ,[{0}] = '{1}'", "頻度", EscapeSqlLiteral(Mid(T.頻度, 1, 100)))
            sql &= String.Format(" ,[{0}] = '{1}'", "期間", EscapeSqlLiteral(Mid(T.期間, 1, 100)))
            ' The row is matched on both FK_計画_基準 and 計画書2番号, because one 基準 row can own several
            ' 計画書2 rows.
            sql &= String.Format(" Where [{0}] = '{1}' And [{2}] = '{3}'", "FK_計画_基準", T.FK_計画_基準, "計画書2番号", T.計画書2番号)
            ' Unlike the other patches, the lock here is taken and released around each single
            ' UPDATE.
            db = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
            db.ExecCmd(sql, False)
            UnLockDB(db, "", DateTime.MinValue)
        Next

        ' The flag is set only after every buffered row has been rewritten.
        PropDB.Patch_島村_計画書2_移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub

End Module
