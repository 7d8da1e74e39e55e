' Runs one-time database maintenance patches that rewrite stored master, plan, schedule and
' record-setting data. Most patches follow the same sequence. They read a PropDB flag and return
' if its first character is "済". They take a lock with LockDB(en.LOCK_TYPE.LOCK_RIYOSYA) and work
' through the cAdo it returns, applying UPDATEs or row-by-row edits. They release the lock with
' UnLockDB and finally write "済," plus the current date-time to the same flag, so the next run
' skips the patch. Progress is reported through an optional label and progress bar.
Option Strict Off
Option Explicit On

Imports System.Text

Partial Module mMaintenance

    ''' <summary>
    ''' Resolves duplicated 登録Seq番号 values in M_履歴 by renumbering rows above the current maximum for
    ''' their 項目名. It has no PropDB flag, so it runs on every call and touches only 項目名 values that
    ''' currently have duplicates.
    ''' </summary>
    Public Sub Patch_M_履歴_Seq番号修正(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim adoObj As cAdo = fc.AdoObj_Upd
        Dim i As Integer
        Dim DtGroupBy As DataTable
        Dim DtrGroupBy As DataRow
        ' The inner query counts undeleted rows per (項目名, 登録Seq番号) and keeps only pairs seen more
        ' than once. The results are copied into dtM履歴 so that adoObj can issue new queries inside
        ' the loop below.
        adoObj.GetRs(String.Format("SELECT * FROM " & _
                        " (" & vbTab & _
                        "SELECT [項目名],[登録Seq番号],COUNT([登録Seq番号]) As 件数 " & _
                        "    From {0} " & _
                        "    WHERE [レコード削除情報] IS NULL" & vbTab & _
                        "GROUP BY [項目名] ,[登録Seq番号] " & _
                        " )as TMP " & _
                        " WHERE 件数 > 1", "M_履歴"))
        Dim dtM履歴 As New DataTable
        dtM履歴.Columns.Add("項目名")
        dtM履歴.Columns.Add("登録Seq番号")
        dtM履歴.Columns.Add("件数")

        ' RecordCount is the progress maximum, and the bar advances once per duplicate pair read.
        Dim RecMax As Integer = adoObj.RecordCount
        Dim RecCnt As Integer = 0
        While adoObj.EOF = False
            RecCnt += 1
            SetProgressBarProp(lblMsg, pbar, RecCnt, RecMax, "M_履歴を再設定中")
            Dim dr As DataRow
            With dtM履歴
                dr = .NewRow
                dr("項目名") = adoObj.GetString("項目名")
                dr("登録Seq番号") = adoObj.GetString("登録Seq番号")
                dr("件数") = adoObj.GetInt("件数")
                .Rows.Add(dr)
            End With
            adoObj.MoveNext()
        End While

        ' A 項目名 with several duplicated numbers appears here once per duplicate, so its
        ' renumbering runs that many times, and each pass re-reads the current minimum and
        ' maximum.
        For Each DtrM履歴 As DataRow In dtM履歴.Rows
            Dim min As Long
            Dim max As Integer
            ' This min/max query has no deletion filter, so deleted rows also count toward the
            ' range. GROUP BY 項目名 gives at most one row, which is buffered in DtGroupBy before
            ' adoObj is replaced by the lock. Single quotes in the name are doubled for the SQL
            ' literal.
            adoObj.GetRs(String.Format("SELECT [項目名],min(登録Seq番号) as [最小値],max(登録Seq番号) as [最大値] From [{0}] {1} {2}", "M_履歴", String.Format("WHERE [項目名] = '{0}'", Convert.ToString(DtrM履歴("項目名")).Replace("'", "''")), "GROUP BY [項目名]"))
            DtGroupBy = New DataTable
            DtGroupBy.Columns.Add("項目名")
            DtGroupBy.Columns.Add("最小値")
            DtGroupBy.Columns.Add("最大値")
            While adoObj.EOF = False
                With DtGroupBy
                    DtrGroupBy = .NewRow
                    DtrGroupBy("項目名") = adoObj.GetString("項目名")
                    DtrGroupBy("最小値") = adoObj.GetInt("最小値")
                    DtrGroupBy("最大値") = adoObj.GetInt("最大値")
                    .Rows.Add(DtrGroupBy)
                End With
                adoObj.MoveNext()
            End While

            For Each DtrGroupBy In DtGroupBy.Rows
                max = fc.ToInt(DtrGroupBy("最大値").ToString, False)
                ' From here on adoObj is the locked connection returned by LockDB, and the next
                ' outer iteration issues its GetRs on this object.
                adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                ' Selects the rows holding the lowest number and the number after it, oldest
                ' update first. Example: a 項目名 with minimum 1, maximum 10 and four rows numbered 1
                ' or 2 has its first two rows in update order skipped, and the other two become 11
                ' and 12.
                adoObj.GetRs_Update("M_履歴", String.Format(" [項目名] = '{0}' AND ([登録seq番号] ={1} OR [登録seq番号] ={1} + 1) Order By レコード更新情報",
                                                            Convert.ToString(DtrGroupBy("項目名")).Replace("'", "''"), DtrGroupBy("最小値")))
                RecMax = adoObj.RecordCount
                RecCnt = 0
                ' With more than two matches, the first two rows in update order keep their
                ' numbers, and each later row receives max+1, max+2 and so on, above every number
                ' read for the 項目名.
                If adoObj.RecordCount > 2 Then
                    adoObj.MoveNext()
                    adoObj.MoveNext()
                End If
                While adoObj.EOF = False
                    RecCnt += 1
                    SetProgressBarProp(lblMsg, pbar, RecCnt, RecMax, "M_履歴を再設定中")
                    max += 1
                    adoObj.SetInt("登録seq番号", max)
                    adoObj.Update()
                    adoObj.MoveNext()
                End While
                ' The lock is taken and released once per 項目名 group rather than around the whole
                ' routine.
                UnLockDB(adoObj, "", Date.MinValue)
            Next
        Next
    End Sub

    '2014.07.01 居宅サービス計画_モニタリングのリストに表示する更新日の設定誤りを修正するパッチ
    '居宅サービス計画・モニタリング_計画の1項目と優先順位はセットなのに最新作成日と更新日が混在している
    '対象:事業所の利用者情報.プロパティDB.Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正=
    'で最新作成日に更新する
    Private Sub Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正(lblMsg As Label, pbar As ProgressBar)
        ' Recomputes each user's モニタリング最終更新日 from the newest 作成年月日 among that user's qualifying
        ' monitoring evaluations, or clears it when none exist. Lookups go through the DataTable
        ' built by makeDataTableモニタリング_最新作成日_作成件数_削除件数.
        Dim adoObj As cAdo = fc.AdoObj_Upd
        Dim cntMSG As Integer
        Dim dtM_Moni As DataTable
        Dim cntMSG_Max As Integer
        Dim adoMonitoring As cAdo
        Dim sFilter As String
        Dim adr() As DataRow

        ' The flag holds "済," followed by a timestamp once the patch has run, so only its first
        ' character is tested.
        If Mid(PropDB.Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正, 1, 1) = "済" Then
            Exit Sub
        End If
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        cntMSG_Max = 0
        cntMSG = 0

        'モニタリングの最新作成日を取得
        dtM_Moni = makeDataTableモニタリング_最新作成日_作成件数_削除件数(adoObj, lblMsg, pbar)

        For Each adoMonitoring In New SelectAll("M_利用者_個人", "", "", Nothing)
            cntMSG += 1
            SetProgressBarProp(lblMsg, pbar, cntMSG, cntMSG_Max, "「居宅サービス計画・モニタリング」の最新作成日を再設定中")
            Debug.Print(String.Format("Patch モニタリング最終更新日更新　修正前：{0} :{1}", adoObj.GetString(Field_利用者_PK_利用者), adoObj.GetDate(Field_利用者_モニタリング最終更新日)))

            '更新日が最新の計画データを作成年月日が最新のもの（同じ場合もあり）を探す
            sFilter = String.Format("{0} = '{1}'", Field_モニタリング_FK_利用者, _
                                    adoObj.GetString(Field_利用者_PK_利用者))
            ' The grouped query returns one row per FK_利用者, so this filter yields either one row
            ' or none.
            adr = dtM_Moni.Select(sFilter)
            ' With one row, the stored date is overwritten only when it differs from the newest
            ' 作成年月日. That value was stored as text and is converted back with CDate.
            If adr.Length = 1 Then
                If adoObj.GetDate(Field_利用者_モニタリング最終更新日) <> CDate(adr(0)(Field_モニタリング_作成年月日)) Then
                    adoObj.SetDate(Field_利用者_モニタリング最終更新日, CDate(adr(0)(Field_モニタリング_作成年月日)))
                    adoObj.Update()
                    Debug.Print(String.Format("Patch モニタリング最終更新日更新　修正後：{0} :{1}", adoObj.GetString(Field_利用者_PK_利用者), adoObj.GetDate(Field_利用者_モニタリング最終更新日)))
                Else
                    Debug.Print(String.Format("Patch モニタリング最終更新日更新　最新作成日は一致なので更新しない：{0} ", adoObj.GetString(Field_利用者_PK_利用者)))
                End If
            Else
                ' No row means the user has no qualifying monitoring record, so a non-null date is
                ' cleared to Nothing and an already-null one is left alone.
                If Not isNullDate(adoObj.GetDate(Field_利用者_モニタリング最終更新日)) Then
                    adoObj.SetDate(Field_利用者_モニタリング最終更新日, Nothing)
                    adoObj.Update()
                    Debug.Print(String.Format("Patch モニタリング最終更新日更新　NULLに修正後：{0} :{1}", adoObj.GetString(Field_利用者_PK_利用者), adoObj.GetDate(Field_利用者_モニタリング最終更新日)))
                Else
                    Debug.Print(String.Format("Patch モニタリング最終更新日更新　最新作成日がNULLなので更新しない：{0} ", adoObj.GetString(Field_利用者_PK_利用者)))

                End If
            End If
        Next
        UnLockDB(adoObj, "", Date.MinValue)

        ' This line is written after UnLockDB, so the flag is set only when the loop finished
        ' without an exception escaping.
        PropDB.Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

    End Sub

    ''' <summary>
    ''' Returns one row per user holding the latest 作成年月日 of that user's undeleted monitoring
    ''' evaluations whose linked plan sheet is not deleted. It reuses the caller's cAdo and leaves
    ''' its recordset at EOF. Columns.Add with only a name creates String columns, so the dates are
    ''' held as text.
    ''' </summary>
    Private Function makeDataTableモニタリング_最新作成日_作成件数_削除件数(ByVal adoObj As cAdo,
                                                               lblMsg As Label, pbar As ProgressBar) As DataTable

        Dim cntMSG As Integer
        Dim cntMSG_Max As Integer
        'モニタリングの最新作成日を取得 
        '新バージョンでは居宅計画内のモニタリングにPKがあるので、サービス計画内PKで考えない
        Dim sb As New StringBuilder
        sb.Append(" SELECT MAX([作成年月日]) AS [作成年月日],")
        sb.Append(" FK_利用者 ")
        sb.Append(" FROM ")
        sb.Append("T_サービス計画_居宅_モニタリング評価_01基本")
        ' The correlated subquery resolves the unqualified FK_利用者 and FK_計画_基準 to 計画書1 and reads
        ' that plan's deletion info. A row is kept when that value is NULL, which also happens
        ' when no matching plan row exists.
        sb.Append(String.Format(" WHERE ((SELECT {0}.レコード削除情報 FROM {0} WHERE ({1}.FK_利用者 = FK_利用者) And ({1}.FK_計画_基準 = FK_計画_基準)) Is NULL) ", _
                                       "T_サービス計画_居宅_計画書1", "T_サービス計画_居宅_モニタリング評価_01基本"))
        sb.Append(" And レコード削除情報 Is NULL ")
        sb.Append(" GROUP BY FK_利用者 ")

        adoObj.GetRs(sb.ToString())

        Dim DtM_Moni As New DataTable
        DtM_Moni.Columns.Add(Field_モニタリング_作成年月日)
        DtM_Moni.Columns.Add(Field_モニタリング_FK_利用者)

        Dim DtrM_Moni As DataRow
        ' The record count sets the progress maximum for this read.
        cntMSG_Max = adoObj.RecordCount
        cntMSG = 0
        While adoObj.EOF <> True
            cntMSG += 1
            SetProgressBarProp(lblMsg, pbar, cntMSG, cntMSG_Max, "「居宅サービス計画・モニタリング」の最新作成日を取得中")
            With DtM_Moni
                DtrM_Moni = .NewRow
                DtrM_Moni(Field_モニタリング_FK_利用者) = adoObj.GetString(Field_モニタリング_FK_利用者)
                DtrM_Moni(Field_モニタリング_作成年月日) = adoObj.GetDate(Field_モニタリング_作成年月日)

                .Rows.Add(DtrM_Moni)
            End With
            adoObj.MoveNext()
        End While

        Return DtM_Moni

    End Function

    '2014.07.31 通所系計画書でプログラムに昼食がセットされていないものがあるので再設定
    Private Sub Patch_通所系計画書_プログラムに昼食セット(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim adoObj As cAdo = fc.AdoObj_Upd
        If Mid(PropDB.Patch_通所系計画書_プログラムに昼食セット, 1, 1) = "済" Then Exit Sub
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ' Sets the 昼食 program column on every row of the day-service and day-rehabilitation plan
        ' tables, since neither UPDATE has a WHERE clause. The flag stops the patch from running
        ' twice.
        adoObj.ExecCmd(String.Format("update {0} set プログラム内容14_旧昼食 = '昼食'", "T_サービス計画_提供_通所介護計画書01_基本"), False)
        adoObj.ExecCmd(String.Format("update {0} set プログラム_内容14_旧昼食 = '昼食'", cデータ_提供サービス計画書_通所リハビリ計画書.TableName), False)
        UnLockDB(adoObj, "", Date.MinValue)
        PropDB.Patch_通所系計画書_プログラムに昼食セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
    End Sub

    '2014/08/25　支払い方法の"集金"を"現金集金"へ変更
    Private Sub Patch_支払い方法の集金を現金集金へ変更(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim adoObj As cAdo = fc.AdoObj_Upd
        If Mid(PropDB.Patch_支払い方法の集金を現金集金へ変更, 1, 1) = "済" Then Exit Sub
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj
            ' Renames the payment method '集金' to '現金集金' in the user master and in the receivables
            ' table named by cV4_データ_売掛入金._TBL名. Rows with any other value are untouched.
            adoObj.ExecCmd("Update [M_利用者_個人] Set [支払方法] = '現金集金' Where [支払方法] = '集金'", False)
            adoObj.ExecCmd("Update [" & cV4_データ_売掛入金._TBL名 & "] Set [支払い方法] = '現金集金' Where [支払い方法] = '集金'", False)
        End With
        UnLockDB(adoObj, "", Date.MinValue)
        PropDB.Patch_支払い方法の集金を現金集金へ変更 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub

    '2014.08.08 ケア記録（記録日時TimeInput)
    Private Sub Patch_ケア記録_初期値登録()
        Dim adoObj As cAdo = fc.AdoObj_Upd
        If Mid(PropDB.Patch_ケア記録_初期値登録, 1, 1) = "済" Then Exit Sub
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim strSQL As String
        ' Fills the care-record print title and the record date-time column title on every row of
        ' M_初期値情報.
        strSQL = String.Format("update {0} set ", "M_初期値情報")
        strSQL &= String.Format("ケア記録_印刷_帳票タイトル = '{0}', ", "ケア記録")
        strSQL &= String.Format("ケア記録_印刷_記録日時列タイトル = '{0}' ", "記録日時")
        adoObj.ExecCmd(strSQL, False)
        UnLockDB(adoObj, "", Date.MinValue)
        PropDB.Patch_ケア記録_初期値登録 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)

    End Sub

    Private Sub Patch_高齢者住宅版の居住サービスのサービス種類を設定(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim adoObj As cAdo
        ' The patch returns early unless fc.Is高齢者住宅版_認証済み is True, and that check comes before the
        ' done-flag is read.
        Dim cAuth As String = PropDB.FC_認証番号
        Dim flg As Boolean() = New Boolean(100) {}
        ' 認証区分番号の取得
        Get新認証番号(flg, cAuth)
        ' 高齢者住宅パッチでなければ終了
        If fc.Is高齢者住宅版_認証済み = False Then Exit Sub
        adoObj = fc.AdoObj_Upd
        If Mid(PropDB.Patch_高齢者住宅版の居住サービスのサービス種類を設定, 1, 1) = "済" Then Exit Sub
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj
            ' Walks every paid-service row through the locked connection and loads each one into
            ' cデータ_登録_有料サービス. Only rows whose 対象_サービス種類 is empty are written back, so values set
            ' earlier are kept.
            For Each conRiyousya As cAdo In New SelectAll(cデータ_登録_有料サービス._TBL名, "", "", adoObj)
                Dim cData有料 As New cデータ_登録_有料サービス
                cData有料.LoadData_Ado(conRiyousya)
                If "" = cData有料.対象_サービス種類 Then
                    ' 高齢者は"サービス種類" = "居住費"
                    cData有料.対象_サービス種類 = en.サービス種類.高齢者住宅
                    conRiyousya.Save_1レコード(cData有料, Nothing)
                End If
            Next
        End With
        UnLockDB(adoObj, "", Date.MinValue)
        PropDB.Patch_高齢者住宅版の居住サービスのサービス種類を設定 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub

    ''' <summary>
    ''' Runs the care-insurance recalculation below and then the medical-insurance home-nursing
    ''' batch. The first has its own done-flag; this wrapper checks no flag itself.
    ''' </summary>
    Public Sub Patch_平成26年度4月報酬改定_請求再計算(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Patch_平成26年度4月報酬改定_介護保険分_請求再計算(lblMsg, pbar)
        Dim mente空 As New MentenanceBatch医療訪問看護_平成26年度4月報酬改定_医療保険分_請求再計算
        mente空.doMentenance(lblMsg, pbar)

    End Sub
    Private Sub Patch_平成26年度4月報酬改定_介護保険分_請求再計算(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim adoObj As cAdo = fc.AdoObj_Upd
        ' Finds monthly schedules from April 2014 on and renames '２級' add-on service names to '初任'
        ' in the weekly, monthly and actual tables. It then reruns billing for the affected users
        ' month by month. Any exception cancels the lock instead of releasing it and is shown in a
        ' message box.
        If Mid(PropDB.Patch_平成26年度4月報酬改定_介護保険分_請求再計算, 1, 1) = "済" Then Exit Sub
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj
            Try
                '管理者に対するメッセージ
                If lblMsg IsNot Nothing Then
                    lblMsg.Text = "スケジュールの更新を行っています..."                         'メッセージ表示
                    lblMsg.Refresh()
                End If
                fc._DoEvents()
                'スケジュール更新対象者
                Dim sqlUser As New cSqlString          '計画元の利用者　オブジェクト
                Dim sqlYoteigetudo_Nendo As New cSqlString            '計画元の利用者のＰＫを取得　オブジェクト
                Dim sqlプラン As New cSqlString  '　オブジェクト
                Dim strDate As String = ""
                '２級研修修了者実施加算の対象、旧サービスコードがある実績の取り出し
                For Each DataReader As cAdo In New SelectUpdate("T_予定管理_月単位情報", String.Format("[ケアプラン_対象年月] >= '{0}'", "201404"), adoObj)
                    'サービスコード改定以前のスケジュールが生成されていればPK入りSQL文字列を準備
                    sqlプラン.Add(DataReader.GetString("PK_プラン_メイン"), True, "'", ",", "")
                    ' The filter compares ケアプラン_対象年月 as text. Because the values are six-digit
                    ' year-month strings such as '201405', text order matches date order. Each row
                    ' adds its plan PK, user FK and month as quoted, comma-separated entries.
                    sqlUser.Add(DataReader.GetString(Field_モニタリング_FK_利用者), True, "'", ",", "")
                    sqlYoteigetudo_Nendo.Add(DataReader.GetString("ケアプラン_対象年月"), True, "'", ",", "")

                Next

                ' An empty month list means no schedule exists from April 2014, so nothing is
                ' renamed or recalculated.
                If sqlYoteigetudo_Nendo.IsEmpty Then
                    'スケジュール未生成
                Else

                    For Each TblName As String In New String() {"T_予定管理_居宅週間", "T_予定管理_居宅月間", "T_実績管理_居宅_月間"}
                        Dim Wherestr As String
                        Wherestr = ""
                        ' Only the weekly table is limited by the plan PKs of the collected
                        ' schedules. The other two tables are limited to services starting on or
                        ' after 2014-04-01.
                        If "T_予定管理_居宅週間" = TblName Then
                            Wherestr = sqlプラン.Text("FK_プラン_メイン", False, False)
                        Else
                            Wherestr = String.Format("[サービス開始日時] >= '2014-4-1'")
                        End If

                        Wherestr &= " And [対象_サービスコード名称] Like '%・２級%'"
                        ' Together with the line above, this keeps only rows whose service name
                        ' contains '・２級' and whose service type starts with '11' or '61'.
                        Wherestr &= " And (" & String.Format("SubString([対象_サービス種類], 1, 2) = '{0}' Or SubString([対象_サービス種類], 1, 2) = '{1}'", "11", "61") & ")"
                        For Each DataReader As cAdo In New SelectUpdate(TblName, Wherestr, adoObj)
                            '２級研修の文字列を初任に置き換える
                            Dim KasanName As String = DataReader.GetString("対象_サービスコード名称")
                            ' CompareMethod.Binary matches the full-width '２級' exactly. Example: a
                            ' name ending in '・２級' ends in '・初任' after the update.
                            DataReader.SetString("対象_サービスコード名称", Replace(KasanName, "２級", "初任", , , CompareMethod.Binary))
                            DataReader.Update()
                        Next
                    Next
                    'スケジュール再計算
                    If pbar IsNot Nothing Then
                        If lblMsg IsNot Nothing Then
                            lblMsg.Text = "請求計算を行います..."                         'メッセージ表示
                            lblMsg.Refresh()
                        End If
                        With pbar
                            .Minimum = 0
                            .Value = 0
                            ' The bar maximum is the number of collected user entries.
                            .Maximum = sqlUser.Count
                            .Refresh()
                        End With
                    End If
                    ' Months are processed in list order. Each month becomes a date through
                    ' fc.d日付関係 and is passed, with the full user list, to c利用者_公費画面.s_Calc請求計算.
                    ' Every collected user is therefore recalculated for every collected month.
                    Dim cfor As New cFor(Of String)(sqlYoteigetudo_Nendo.List, TelmeVik.cFor(Of String).en処理順.先頭から)
                    For Each strYm As String In cfor
                        Dim targetDate As Date
                        targetDate = fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(strYm, False))
                        c利用者_公費画面.s_Calc請求計算(sqlUser.List, targetDate, -1, Nothing, -1, lblMsg, pbar)
                    Next

                End If
                UnLockDB(adoObj, "", Date.MinValue)
            Catch ex As Exception
                CancelLockDB(adoObj)
                MsgBox("報酬改定による平成26年4月以降の請求再計算に失敗しました。 - " & ex.Message)
            End Try
        End With
        PropDB.Patch_平成26年度4月報酬改定_介護保険分_請求再計算 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub


    '2014.09.19 単独で利用しているサービス事業所のサービス種類をセット
    Private Sub Patch_居住サービスの単独提供サービス種類セット(Optional ByVal lblMsg As Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim adoObj As cAdo = fc.AdoObj_Upd
        ' Sets 対象_サービス種類 on residence-service rows when the company runs exactly one authorized
        ' service type. That type code is decided from the per-type office PK columns of
        ' M_登録情報_自社.
        If Mid(PropDB.Patch_居住サービスの単独提供サービス種類セット, 1, 1) = "済" Then Exit Sub
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With adoObj
            '総合提供で個別提供とともに提供を受けていないか確認し、なければ一つだけのサービスのPKをいれる
            Dim strValue As String = ""                 '条件と一致した
            ' Indexed by service-type code, so the 101 slots cover codes 0 to 100, including every
            ' code in the lists below.
            Dim g_認証区分() As Boolean = New Boolean(100) {}   '有効な認証区分かを格納する 

            '資格認証をチェック
            For Each tRow As cAdo In New SelectAll("K_管理情報", "", "", adoObj)
                ' Each K_管理情報 row's authorization number is passed to Get新認証番号 together with
                ' g_認証区分.
                strValue = tRow.GetString("Ver5認証番号")     '資格認証一覧
                Get新認証番号(g_認証区分, strValue)
            Next
            Dim cnt As Integer = 0
            Dim newPK_事業所種類 As Integer = 0
            For Each dbRow As cAdo In New SelectAll("M_登録情報_自社", "", "", adoObj)
                'チェックの必要があるかを確認し、必要なら
                Dim TGT As String = "自己_PK_事業所_"
                ' The two arrays are paired by position, e.g. 11 with 61, 31 with 34 and 77 with
                ' 77. _pInt処理中Index gives the current position so the paired code can be looked
                ' up.
                Dim serviceList As Integer() = {11, 12, 13, 14, 15, 16, 17, 31, 72, 73, 77}
                Dim serviceListNew As Integer() = {61, 62, 63, 64, 65, 66, 67, 34, 74, 75, 77}
                Dim cforService As New cFor(Of Integer)(serviceList, cFor(Of Integer).en処理順.先頭から)
                For Each intServiceType As Integer In cforService
                    ' A type counts when the office column for its serviceList code, or failing
                    ' that its paired code, is filled and authorized. Either way the serviceList
                    ' code is recorded. Example: if only 自己_PK_事業所_62 is filled and 62 is
                    ' authorized, cnt becomes 1 and newPK_事業所種類 becomes 12.
                    If ("" <> dbRow.GetString(TGT & CStr(intServiceType))) AndAlso g_認証区分(intServiceType) = True Then '自社が旧総合及び介護で運営していて認証がある場合
                        cnt += 1
                        newPK_事業所種類 = intServiceType   '新しい種類のPKを記録する 
                    ElseIf ("" <> dbRow.GetString(TGT & CStr(serviceListNew(cforService._pInt処理中Index)))) AndAlso g_認証区分(serviceListNew(cforService._pInt処理中Index)) = True Then '自社が新総合で運営していて認証がある場合
                        cnt += 1
                        newPK_事業所種類 = intServiceType   '新しい種類のPKを記録する 
                    End If

                Next

            Next
            ' cnt sums over all company rows, so any second match anywhere leaves the
            ' residence-service rows unchanged.
            If cnt = 1 Then
                'if 一つの場合、現在のサービス種類は入っているだろうか
                For Each dbRow As cAdo In New SelectUpdate("M_登録情報_居住サービス", "", adoObj)
                    ' Null2Int turns a null type into 0, so both null and 0 count as unset and
                    ' receive the single code.
                    Dim i As Integer = Null2Int(dbRow.GetInt("対象_サービス種類"))
                    If 0 = i Then   '未入力の時は入力
                        dbRow.SetInt("対象_サービス種類", newPK_事業所種類)
                        dbRow.Update()
                    End If
                Next

            End If
        End With

        UnLockDB(adoObj, "", Date.MinValue)
        PropDB.Patch_居住サービスの単独提供サービス種類セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)
        If pbar IsNot Nothing Then pbar.Value = 0
    End Sub

    Private Sub Patch_記録設定_選択項目()
        ' Converts record-setting choice lists into M_記録設定_経過記録 and M_記録設定_選択項目 after setting new
        ' defaults. Step (1) copies progress-note text examples. Step (2) copies history choices
        ' from M_履歴. Step (3) splits the excretion-tool list stored in M_初期値情報.
        Dim adoObj As cAdo = fc.AdoObj_Seq
        Dim sb As System.Text.StringBuilder
        '初期値を「FCP入力」から「外部取込・FCP入力」に変更
        '「経過記録_内容」の選択項目 (一覧)は、FC_履歴情報を一括で取り込むのではなく、
        'マスタ管理_文例設定から取り込む
        '「経過記録_内容」にある項目(一覧)を、「文例設定」にあるベース出ないものは、すべて削除し固定（FC_履歴情報から取り込まない）
        '「経過記録_内容以外」の古い項目　（参照する項目の恒常的な変化に対応する為）

        If Mid(PropDB.Patch_記録設定_選択項目, 1, 1) = "済" Then Exit Sub

        '「経過記録_内容」のテーブル構造変更とデータコンバート
        adoObj = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        '（０）
        adoObj.ExecCmd(" UPDATE [M_初期値情報] SET [経過記録_内容_FCP入力方法] = '0' , [経過記録_履歴保存] = '1' ", False)
        ' Grants master-management rights to every undeleted staff row whose admin flag is 1.
        adoObj.ExecCmd(" UPDATE [M_登録情報_職員] SET [権限_マスタ管理] = '1' WHERE [レコード削除情報] IS NULL AND [権限_Admin] = 1 ", False)

        '（１）
        sb = New System.Text.StringBuilder
        ' Only live rows that have creation info and belong to '支援経過内容' are copied. Each keeps its
        ' text and 登録seq番号 under the item name '経過記録_内容'.
        sb.Append("Select * From [M_文例設定] WHERE [レコード削除情報] is Null AND [レコード作成情報] is Not Null AND ")
        sb.Append(" [項目名] = '支援経過内容' ")
        adoObj.GetRs(sb.ToString)
        '一旦リストを作成する
        Dim リスト As New List(Of cデータ_記録設定_経過記録)
        While adoObj.EOF = False
            Dim obj As New cデータ_記録設定_経過記録
            obj.項目名 = "経過記録_内容"
            obj.文例 = adoObj.GetString("文例")
            obj.登録seq番号 = adoObj.GetInt("登録seq番号")
            リスト.Add(obj)
            adoObj.MoveNext()
        End While
        ' 上記作成分をコミット
        For Each 記録設定 As cデータ_記録設定_経過記録 In リスト
            記録設定.SaveData(True, "M_記録設定_経過記録", "")
        Next
        '（2）
        Dim 項目名s() As String = {"支援経過(場所)", "支援経過(分類)", "入浴記録_入浴方法", "排泄記録_排尿形態", _
           "排泄記録_排尿量", "排泄記録_排便形態", "排泄記録_排便量", "その他水分摂取_内容"}
        ' For each source item, new 選択項目 numbers continue from the maximum over the whole table.
        ' 登録seq番号 continues from the maximum stored under the source item name. ISNULL makes an
        ' empty table start at 0.
        For Each 項目名 As String In 項目名s
            Dim リスト2 As New List(Of cデータ_記録設定_選択項目)
            Dim 選択項目index As Integer
            Dim 登録seq番号 As Integer

            adoObj.GetRs("SELECT ISNULL(MAX([選択項目]),0) AS '選択項目' FROM [M_記録設定_選択項目]")
            選択項目index = CType(adoObj.GetString("選択項目"), Integer)

            adoObj.GetRs(String.Format("SELECT ISNULL(MAX([登録seq番号]),0) AS '登録seq番号' FROM [M_記録設定_選択項目] " & _
            " WHERE [項目名] = '{0}' ", 項目名))
            登録seq番号 = CType(adoObj.GetString("登録seq番号"), Integer)
            Dim s As String = "Select * From [M_履歴] WHERE [レコード削除情報] is Null AND [レコード作成情報] is Not Null AND [項目名] = '{0}' ORDER BY [登録seq番号] "
            adoObj.GetRs(String.Format(s, 項目名))
            ' Each history row read in seq order takes the next pair of numbers. Example: with a
            ' maximum 選択項目 of 40 and 登録seq番号 of 3, the first two rows get 41 and 4, then 42 and 5.
            While adoObj.EOF = False
                選択項目index += 1
                登録seq番号 += 1
                Dim obj As New cデータ_記録設定_選択項目
                Dim 項目名a As String = adoObj.GetString("項目名").ToString
                ' Names are compared after lower-casing and converting full-width characters to
                ' half-width, so '支援経過(場所)' maps to '経過記録_場所' and the (分類) item to '経過記録_分類' in
                ' either width. Other items keep their name.
                If StrConv(LCase(項目名a), vbNarrow) = StrConv(LCase("支援経過(場所)"), vbNarrow) Then
                    obj.項目名 = "経過記録_場所"
                ElseIf StrConv(LCase(項目名a), vbNarrow) = StrConv(LCase("支援経過(分類)"), vbNarrow) Then
                    obj.項目名 = "経過記録_分類"
                Else
                    obj.項目名 = 項目名a
                End If
                obj.値 = adoObj.GetString("値")
                obj.選択項目 = 選択項目index
                obj.登録seq番号 = 登録seq番号
                obj.履歴情報 = 0

                リスト2.Add(obj)
                adoObj.MoveNext()
            End While
            For Each 記録設定 As cデータ_記録設定_選択項目 In リスト2
                記録設定.SaveData(True, "M_記録設定_選択項目", "")
            Next
        Next

        '（３）
        Dim 選択項目index2 As Integer
        Dim 登録seq番号2 As Integer
        adoObj.GetRs("SELECT ISNULL(MAX([選択項目]),0) AS '選択項目' FROM [M_記録設定_選択項目]")
        選択項目index2 = CType(adoObj.GetString("選択項目"), Integer)
        adoObj.GetRs("SELECT ISNULL(MAX([登録seq番号]),0) AS '登録seq番号' FROM [M_記録設定_選択項目] " & _
         " WHERE [項目名] = '排泄記録_排泄用具' ")
        登録seq番号2 = CType(adoObj.GetString("登録seq番号"), Integer)

        ' Only the first M_初期値情報 row is read, so the table must have at least one row. Its
        ' tab-separated 排泄記録_排泄用具_項目名 value is split with empty entries dropped.
        Dim dblist As List(Of cデータ_登録_初期値情報) = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_初期値情報)("M_初期値情報", "", "", "")
        Dim itemtext As String = dblist(0).排泄記録_排泄用具_項目名
        Dim items() As String = itemtext.Split(New String() {vbTab}, System.StringSplitOptions.RemoveEmptyEntries)
        ' Items are numbered from last to first. Example: for A, B and C separated by tabs, with
        ' maxima 50 and 0, C gets 51 and 1, B gets 52 and 2, and A gets 53 and 3.
        For idx As Integer = items.Length To 1 Step -1
            選択項目index2 += 1
            登録seq番号2 += 1
            Dim obj As New cデータ_記録設定_選択項目
            obj.項目名 = "排泄記録_排泄用具"
            obj.値 = items(idx - 1)
            obj.選択項目 = 選択項目index2
            obj.登録seq番号 = 登録seq番号2
            obj.履歴情報 = 0
            obj.SaveData(True, "M_記録設定_選択項目", "")
        Next

        UnLockDB(adoObj, "", Date.MinValue)
        PropDB.Patch_記録設定_選択項目 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日)


    End Sub

    ''' <summary>
    ''' Plain holder for a plan's base data: the plan key and number, base date, insurer and insured
    ''' numbers, user details, plan author, support-office contact data and the update date of each
    ''' assessment method. It has no behavior of its own.
    ''' </summary>
    Private Class c計画書基準データ
        Public PK_計画_基準 As Integer
        Public FK_利用者 As String
        Public 計画書番号 As Integer
        Public 計画基準日 As Date
        Public 保険者番号 As String
        Public 被保険者番号 As String
        Public 利用者_氏名 As String
        Public 利用者_性別 As String
        Public 利用者_生年月日 As Date
        Public 利用者_住所 As String
        Public 計画作成者コード As String
        Public 計画作成者_職種 As String
        Public 支援事業所_番号 As String
        Public 支援事業所_住所 As String
        Public 支援事業所_電話番号 As String
        Public 支援事業所_FAX As String
        Public 有効アセスメント方式 As String
        Public アセスメント作成更新日 As Date
        Public MDSアセスメント作成更新日 As Date
        Public 全社協アセスメント作成更新日 As Date
        Public 標準アセスメント作成更新日 As Date
    End Class

End Module
