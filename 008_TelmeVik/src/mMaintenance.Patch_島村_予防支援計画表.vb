' A one-time migration that rebuilds the four preventive support-plan tables (基本, アセスメント, 目標,
' ポイント) from the Z_サービス計画_予防_居宅4/5/6 tables. It returns at once when the PropDB flag starts with
' "済". Otherwise it empties the targets under a lock and reads every source table into an
' in-memory list of plan objects: one object per 居宅4 row, filled in later by key from the 居宅5 and
' 居宅6 tables. It then writes the list back under a second lock, saves assessment titles to
' history, and stamps the flag. The optional label and progress bar only pass through to
' SetProgressBarProp in every loop.
Option Strict Off
Option Explicit On

Imports System.io
Imports System.Text
Imports System.Math

Partial Module mMaintenance

#Region "quarinia 予防支援計画表移行"
    ''' <summary>
    ''' Phases run in a fixed order: guard, delete, read headers, merge 居宅5/6 header text, load goal
    ''' and point detail rows, write all four tables, save history, set flag. Each later phase
    ''' matches rows against or walks the list the header phase builds.
    ''' </summary>
    Private Sub patch_島村_予防支援計画表_移行(Optional ByVal lblMsg As System.Windows.Forms.Label = Nothing, Optional ByVal pbar As System.Windows.Forms.ProgressBar = Nothing)
        ' This value is replaced by the LockDB result before any database call, so its first
        ' assignment is never used for queries.
        Dim adoWk As cAdo = fc.AdoObj_Upd

        ' Holds one plan per 居宅4 row. Phases from the 居宅5_基本 read onward only update or walk these
        ' objects, so a source row whose key has no plan here is dropped.
        Dim 戻り As New List(Of cデータ_予防計画書_支援計画表)

        ' These working objects are re-created with New before each row is filled, so every stored
        ' element is a distinct instance rather than one object overwritten each time.
        Dim SPシート As New cデータ_予防計画書_支援計画表

        Dim SPシート基本 As New cデータ_予防支援計画_アセスメント行

        Dim SPシート明細 As New cデータ_予防支援計画_目標行

        Dim SPシート明細3 As New cデータ_予防支援計画_ポイント行

        ' 件数 is used only as the progress total for whichever recordset is current.
        Dim 件数 As Integer
        ' Start and end dates for up to four schedule slots of a point row, as formatted
        ' era-calendar text; they are reset for each row in the point loop.
        Dim 開始1 As String = ""
        Dim 開始2 As String = ""
        Dim 開始3 As String = ""
        Dim 開始4 As String = ""
        Dim 終了1 As String = ""
        Dim 終了2 As String = ""
        Dim 終了3 As String = ""
        Dim 終了4 As String = ""
        Dim 期間 As String = ""

        'すでに処理している場合は終了（「済」が入っている)
        If Mid(PropDB.patch_島村_予防支援計画表_移行, 1, 1) = "済" Then Exit Sub

        ' This lock covers only the four deletes and is released straight after. Reads then run
        ' unlocked, and a second lock wraps the writes.
        adoWk = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        ' Wiping all four targets first means a run that failed before the flag was set starts
        ' clean on retry and does not duplicate rows.
        adoWk.ExecCmd(String.Format("Delete From [{0}]", "T_サービス計画_予防_支援計画表01_基本"), False)

        adoWk.ExecCmd(String.Format("Delete From [{0}]", "T_サービス計画_予防_支援計画表02_詳細_アセスメント"), False)

        adoWk.ExecCmd(String.Format("Delete From [{0}]", "T_サービス計画_予防_支援計画表04_詳細_目標"), False)

        adoWk.ExecCmd(String.Format("Delete From [{0}]", "T_サービス計画_予防_支援計画表03_詳細_ポイント"), False)

        UnLockDB(adoWk, "", Date.MinValue)

        ' Header pass: each row becomes a plan plus its four assessment rows and program flags.
        adoWk.GetRs(String.Format("Select * From [{0}] {1}", "Z_サービス計画_予防_居宅4", AdoMakeSqlWhere("", True)))
        件数 = adoWk.RecordCount
        Dim i As Integer = 0
        Do While Not adoWk.EOF
            i = i + 1
            Call SetProgressBarProp(lblMsg, pbar, i, 件数, "支援計画表TBLを読み込み中")

            ' Key fields are copied onto the plan and onto every assessment row, because each row
            ' is later written as a standalone record.
            SPシート = New cデータ_予防計画書_支援計画表
            SPシート.FK_計画_基準 = adoWk.GetInt("FK_計画_基準")
            SPシート.FK_利用者 = adoWk.GetString(Field_モニタリング_FK_利用者)
            SPシート.計画書番号 = adoWk.GetInt("計画書番号")
            SPシート.計画変更日 = adoWk.GetDate("計画変更日")
            SPシート.文字サイズ = adoWk.GetString("文字サイズ")

            SPシート基本 = New cデータ_予防支援計画_アセスメント行
            SPシート基本.FK_計画_基準 = adoWk.GetInt("FK_計画_基準")
            SPシート基本.FK_利用者 = adoWk.GetString(Field_モニタリング_FK_利用者)
            SPシート基本.計画書番号 = adoWk.GetInt("計画書番号")
            SPシート基本.計画変更日 = adoWk.GetDate("計画変更日")
            ' The source keeps four assessment areas in columns suffixed 1 to 4. Each area becomes
            ' its own row with a fixed 詳細番号 (1 to 4) and a fixed title that is not read from the
            ' database.
            SPシート基本.アセスメント_詳細番号 = 1
            SPシート基本.アセスメント題名 = "運動・移動について"
            SPシート基本.アセスメント = adoWk.GetString("アセスメント1")
            SPシート基本.意欲意向 = adoWk.GetString("意欲意向1")
            SPシート基本.課題_有無 = adoWk.GetString("課題_有無1")
            SPシート基本.課題 = adoWk.GetString("課題1")

            ' ReDim Preserve with upper bound 0 creates a one-element array. Later calls raise the
            ' bound to 1, 2 and 3 and keep earlier elements, so every plan ends with exactly four
            ' assessment rows.
            ReDim Preserve SPシート.詳細_アセスメント行データ(0)
            SPシート.詳細_アセスメント行データ(0) = SPシート基本

            SPシート基本 = New cデータ_予防支援計画_アセスメント行
            SPシート基本.FK_計画_基準 = adoWk.GetInt("FK_計画_基準")
            SPシート基本.FK_利用者 = adoWk.GetString(Field_モニタリング_FK_利用者)
            SPシート基本.計画書番号 = adoWk.GetInt("計画書番号")
            SPシート基本.計画変更日 = adoWk.GetDate("計画変更日")
            SPシート基本.アセスメント_詳細番号 = 2
            SPシート基本.アセスメント題名 = "日常生活（家庭生活）について"
            SPシート基本.アセスメント = adoWk.GetString("アセスメント2")
            SPシート基本.意欲意向 = adoWk.GetString("意欲意向2")
            SPシート基本.課題_有無 = adoWk.GetString("課題_有無2")
            SPシート基本.課題 = adoWk.GetString("課題2")

            ReDim Preserve SPシート.詳細_アセスメント行データ(1)
            SPシート.詳細_アセスメント行データ(1) = SPシート基本

            SPシート基本 = New cデータ_予防支援計画_アセスメント行
            SPシート基本.FK_計画_基準 = adoWk.GetInt("FK_計画_基準")
            SPシート基本.FK_利用者 = adoWk.GetString(Field_モニタリング_FK_利用者)
            SPシート基本.計画書番号 = adoWk.GetInt("計画書番号")
            SPシート基本.計画変更日 = adoWk.GetDate("計画変更日")
            SPシート基本.アセスメント_詳細番号 = 3
            SPシート基本.アセスメント題名 = "社会参加、対人関係・コミュニケーションについて"
            SPシート基本.アセスメント = adoWk.GetString("アセスメント3")
            SPシート基本.意欲意向 = adoWk.GetString("意欲意向3")
            SPシート基本.課題_有無 = adoWk.GetString("課題_有無3")
            SPシート基本.課題 = adoWk.GetString("課題3")

            ReDim Preserve SPシート.詳細_アセスメント行データ(2)
            SPシート.詳細_アセスメント行データ(2) = SPシート基本

            SPシート基本 = New cデータ_予防支援計画_アセスメント行
            SPシート基本.FK_計画_基準 = adoWk.GetInt("FK_計画_基準")
            SPシート基本.FK_利用者 = adoWk.GetString(Field_モニタリング_FK_利用者)
            SPシート基本.計画書番号 = adoWk.GetInt("計画書番号")
            SPシート基本.計画変更日 = adoWk.GetDate("計画変更日")
            SPシート基本.アセスメント_詳細番号 = 4
            SPシート基本.アセスメント題名 = "健康管理について"
            SPシート基本.アセスメント = adoWk.GetString("アセスメント4")
            SPシート基本.意欲意向 = adoWk.GetString("意欲意向4")
            SPシート基本.課題_有無 = adoWk.GetString("課題_有無4")
            SPシート基本.課題 = adoWk.GetString("課題4")

            ReDim Preserve SPシート.詳細_アセスメント行データ(3)
            SPシート.詳細_アセスメント行データ(3) = SPシート基本

            ' Any non-empty text in プログラム0 to プログラム6 counts as selected. Both "1" and "○" give
            ' True; only an empty string gives False.
            If adoWk.GetString("プログラム0") <> "" Then
                SPシート.生活管理 = True
            Else
                SPシート.生活管理 = False
            End If

            If adoWk.GetString("プログラム1") <> "" Then
                SPシート.運動不足 = True
            Else
                SPシート.運動不足 = False
            End If

            If adoWk.GetString("プログラム2") <> "" Then
                SPシート.栄養改善 = True
            Else
                SPシート.栄養改善 = False
            End If

            If adoWk.GetString("プログラム3") <> "" Then
                SPシート.口腔内ケア = True
            Else
                SPシート.口腔内ケア = False
            End If

            If adoWk.GetString("プログラム4") <> "" Then
                SPシート.物忘れ予防 = True
            Else
                SPシート.物忘れ予防 = False
            End If

            If adoWk.GetString("プログラム5") <> "" Then
                SPシート.閉じこもり予防 = True
            Else
                SPシート.閉じこもり予防 = False
            End If

            If adoWk.GetString("プログラム6") <> "" Then
                SPシート.うつ予防 = True
            Else
                SPシート.うつ予防 = False
            End If

            SPシート.健康状態 = adoWk.GetString("健康状態")

            Debug.Print("基本行のデータ取得 " & i)
            戻り.Add(SPシート)
            adoWk.MoveNext()
        Loop

        ' Merge pass: every 居宅5_基本 row is compared with every plan, at a cost of rows times plans.
        ' Plans sharing the key all receive the text, and if several rows share a key the last one
        ' read wins.
        adoWk.GetRs(String.Format("Select * From [{0}] {1}", "Z_サービス計画_予防_居宅5_基本", AdoMakeSqlWhere("", True)))
        件数 = adoWk.RecordCount
        i = 0
        Do While Not adoWk.EOF
            i = i + 1
            Call SetProgressBarProp(lblMsg, pbar, i, 件数, "支援計画表 予防計画書5TBLを読み込み中")
            For Each 予防計画書 In 戻り
                If 予防計画書.FK_計画_基準 = adoWk.GetInt("FK_計画_基準") Then
                    予防計画書.目標生活_1日 = adoWk.GetString("目標生活_1日")
                    予防計画書.目標生活_1年 = adoWk.GetString("目標生活_1年")
                    予防計画書.今後の方針 = adoWk.GetString("今後の方針")
                End If
            Next
            adoWk.MoveNext()
        Loop

        ' Same matching scheme, filling only 総合的な方針 from 居宅6_基本.
        adoWk.GetRs(String.Format("Select * From [{0}] {1}", "Z_サービス計画_予防_居宅6_基本", AdoMakeSqlWhere("", True)))
        件数 = adoWk.RecordCount
        i = 0
        Do While Not adoWk.EOF
            i = i + 1
            Call SetProgressBarProp(lblMsg, pbar, i, 件数, "支援計画表 予防計画書6基本TBLを読み込み中")
            For Each 計画書 In 戻り
                If 計画書.FK_計画_基準 = adoWk.GetInt("FK_計画_基準") Then
                    計画書.総合的な方針 = adoWk.GetString("総合的な方針")
                End If
            Next
            adoWk.MoveNext()
        Loop

        For Each 計画書 In 戻り
            ' One query per plan, filtered by its key, which is quoted as text. Ordering by 計画書番号
            ' makes array position follow that number.
            adoWk.GetRs(String.Format("Select * From [{0}] {1} [FK_計画_基準] = '{2}' Order by [計画書番号]", "Z_サービス計画_予防_居宅5_詳細", AdoMakeSqlWhere("", False), 計画書.FK_計画_基準))
            件数 = adoWk.RecordCount
            i = 0
            Do While Not adoWk.EOF
                i = i + 1
                Call SetProgressBarProp(lblMsg, pbar, i, 件数, "支援計画表 目標行のTBLを読み込み中")
                SPシート明細 = New cデータ_予防支援計画_目標行
                SPシート明細.FK_計画_基準 = adoWk.GetInt("FK_計画_基準")
                SPシート明細.FK_利用者 = adoWk.GetString(Field_モニタリング_FK_利用者)
                ' Plan number and change date come from the parent plan. The detail row's own
                ' 計画書番号 is stored as 目標_詳細番号 instead.
                SPシート明細.計画書番号 = 計画書.計画書番号
                SPシート明細.計画変更日 = 計画書.計画変更日

                SPシート明細.姓名 = adoWk.GetString("姓名")
                SPシート明細.目標_詳細番号 = adoWk.GetInt("計画書番号")
                SPシート明細.課題 = adoWk.GetString("課題")
                SPシート明細.具体策 = adoWk.GetString("具体策")
                SPシート明細.意向 = adoWk.GetString("意向")
                SPシート明細.目標 = adoWk.GetString("目標")

                ' i starts at 1 for each plan, so i - 1 is the next free slot and the array grows
                ' by one per row. A plan with no rows keeps a Nothing array, which the write phase
                ' checks for.
                ReDim Preserve 計画書.詳細_目標行データ(i - 1)
                計画書.詳細_目標行データ(i - 1) = SPシート明細
                adoWk.MoveNext()
            Loop
        Next

        For Each 計画書 In 戻り
            ' Point rows are loaded the same way as goal rows, one query per plan.
            adoWk.GetRs(String.Format("Select * From [{0}] {1} [FK_計画_基準] = '{2}' Order by [計画書番号]", "Z_サービス計画_予防_居宅6_詳細", AdoMakeSqlWhere("", False), 計画書.FK_計画_基準))
            件数 = adoWk.RecordCount
            i = 0
            Do While Not adoWk.EOF
                i = i + 1
                Call SetProgressBarProp(lblMsg, pbar, i, 件数, "支援計画表 ポイント行のTBLを読み込み中")
                SPシート明細3 = New cデータ_予防支援計画_ポイント行
                開始1 = ""
                開始2 = ""
                開始3 = ""
                開始4 = ""
                終了1 = ""
                終了2 = ""
                終了3 = ""
                終了4 = ""
                SPシート明細3.FK_計画_基準 = adoWk.GetInt("FK_計画_基準")
                SPシート明細3.FK_利用者 = adoWk.GetString(Field_モニタリング_FK_利用者)
                SPシート明細3.計画書番号 = 計画書.計画書番号
                SPシート明細3.計画変更日 = 計画書.計画変更日

                SPシート明細3.姓名 = adoWk.GetString("姓名")
                SPシート明細3.ポイント_詳細番号 = adoWk.GetInt("計画書番号")
                SPシート明細3.支援ポイント = adoWk.GetString("支援ポイント")
                SPシート明細3.インフォーマル = adoWk.GetString("インフォーマル")
                SPシート明細3.介護保険 = adoWk.GetString("介護保険0")
                ' Four slots are joined with CRLF even when empty. With only slot 1 set to "A",
                ' the result is "A" followed by three line breaks, keeping each slot on its own
                ' line.
                SPシート明細3.サービス種別 = adoWk.GetString("サービス種別1") & vbCrLf & adoWk.GetString("サービス種別2") & vbCrLf & adoWk.GetString("サービス種別3") & vbCrLf & adoWk.GetString("サービス種別4")
                SPシート明細3.事業所 = adoWk.GetString("事務所1") & vbCrLf & adoWk.GetString("事務所2") & vbCrLf & adoWk.GetString("事務所3") & vbCrLf & adoWk.GetString("事務所4")

                ' The null test runs on the string form before GetDate is called, so empty dates
                ' are never converted or formatted.
                If Not isNullDate(adoWk.GetString("期間_日程_開始1")) Then 開始1 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_開始1"), False)
                If Not isNullDate(adoWk.GetString("期間_日程_開始2")) Then 開始2 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_開始2"), False)
                If Not isNullDate(adoWk.GetString("期間_日程_開始3")) Then 開始3 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_開始3"), False)
                If Not isNullDate(adoWk.GetString("期間_日程_開始4")) Then 開始4 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_開始4"), False)
                If Not isNullDate(adoWk.GetString("期間_日程_終了1")) Then 終了1 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_終了1"), False)
                If Not isNullDate(adoWk.GetString("期間_日程_終了2")) Then 終了2 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_終了2"), False)
                If Not isNullDate(adoWk.GetString("期間_日程_終了3")) Then 終了3 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_終了3"), False)
                If Not isNullDate(adoWk.GetString("期間_日程_終了4")) Then 終了4 = fc.d日付関係.和暦YMD(adoWk.GetDate("期間_日程_終了4"), False)
                Dim 文字1 = adoWk.GetString("期間1")
                Dim 文字2 = adoWk.GetString("期間2")
                Dim 文字3 = adoWk.GetString("期間3")
                Dim 文字4 = adoWk.GetString("期間4")

                ' For slots 1 to 3, each non-empty part gets a CRLF, and a non-empty block gets
                ' one more as a blank separator. For example, text T and start S with no end give
                ' "T", CRLF, "S", CRLF, CRLF.
                If 文字1 <> "" Then 文字1 = 文字1 & vbCrLf
                If 開始1 <> "" Then 開始1 = 開始1 & vbCrLf
                If 終了1 <> "" Then 終了1 = 終了1 & vbCrLf

                Dim 期間1 = 文字1 & 開始1 & 終了1

                If 期間1 <> "" Then 期間1 = 期間1 & vbCrLf

                If 文字2 <> "" Then 文字2 = 文字2 & vbCrLf
                If 開始2 <> "" Then 開始2 = 開始2 & vbCrLf
                If 終了2 <> "" Then 終了2 = 終了2 & vbCrLf

                Dim 期間2 = 文字2 & 開始2 & 終了2
                If 期間2 <> "" Then 期間2 = 期間2 & vbCrLf

                If 文字3 <> "" Then 文字3 = 文字3 & vbCrLf
                If 開始3 <> "" Then 開始3 = 開始3 & vbCrLf
                If 終了3 <> "" Then 終了3 = 終了3 & vbCrLf
                Dim 期間3 = 文字3 & 開始3 & 終了3
                If 期間3 <> "" Then 期間3 = 期間3 & vbCrLf

                If 文字4 <> "" Then 文字4 = 文字4 & vbCrLf
                If 開始4 <> "" Then 開始4 = 開始4 & vbCrLf
                ' Slot 4 adds no break after its end date or after its block, so the combined text
                ' has no trailing separator when slot 4 has content.
                If 終了4 <> "" Then 終了4 = 終了4
                Dim 期間4 = 文字4 & 開始4 & 終了4
                If 期間4 <> "" Then 期間4 = 期間4

                SPシート明細3.期間 = 期間1 & 期間2 & 期間3 & 期間4

                ReDim Preserve 計画書.詳細_ポイント行データ(i - 1)
                計画書.詳細_ポイント行データ(i - 1) = SPシート明細3
                adoWk.MoveNext()
            Loop
        Next

        i = 0
        ' This second lock spans all four write loops and is released only after the last point
        ' row is saved.
        adoWk = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        For Each 予防計画書 In 戻り
            i = i + 1
            Call SetProgressBarProp(lblMsg, pbar, i, 戻り.Count, "介護予防支援計画表 基本行データを保存中")

            ' For each record, a recordset on the target is reopened with the 更新キー Is Null
            ' condition before Append, then Update commits that one row.
            adoWk.GetRs_Update("T_サービス計画_予防_支援計画表01_基本", (String.Format("[{0}] Is Null", "更新キー")))
            adoWk.Append()
            adoWk.SetInt("FK_計画_基準", 予防計画書.FK_計画_基準)
            adoWk.SetString(Field_モニタリング_FK_利用者, 予防計画書.FK_利用者)
            adoWk.SetInt("計画書番号", 予防計画書.計画書番号)
            adoWk.SetDate("計画変更日", 予防計画書.計画変更日)
            adoWk.SetString("文字サイズ", 予防計画書.文字サイズ)
            ' A flag column is written "1" only when the flag is True. When False, the column
            ' keeps whatever value Append gives a new row.
            If 予防計画書.生活管理 Then
                adoWk.SetString("生活管理", "1")
            End If
            If 予防計画書.運動不足 Then
                adoWk.SetString("運動不足", "1")
            End If
            If 予防計画書.栄養改善 Then
                adoWk.SetString("栄養改善", "1")
            End If
            If 予防計画書.口腔内ケア Then
                adoWk.SetString("口腔内ケア", "1")
            End If
            If 予防計画書.物忘れ予防 Then
                adoWk.SetString("物忘れ予防", "1")
            End If
            If 予防計画書.閉じこもり予防 Then
                adoWk.SetString("閉じこもり予防", "1")
            End If
            If 予防計画書.うつ予防 Then
                adoWk.SetString("うつ予防", "1")
            End If
            adoWk.SetString("健康状態", 予防計画書.健康状態)
            adoWk.SetString("目標生活_1日", 予防計画書.目標生活_1日)
            adoWk.SetString("目標生活_1年", 予防計画書.目標生活_1年)
            adoWk.SetString("今後の方針", 予防計画書.今後の方針)
            ' None of the read phases set 包括_意見, so this writes the value the plan object started
            ' with.
            adoWk.SetString("包括_意見", 予防計画書.包括_意見)
            adoWk.SetString("総合的な方針", 予防計画書.総合的な方針)

            adoWk.Update()
        Next
        i = 0
        For Each 予防計画書 In 戻り
            ' No Nothing check is needed here, because the header pass always gives every plan
            ' four assessment rows.
            For Each SPシート2 In 予防計画書.詳細_アセスメント行データ
                i = i + 1
                ' i counts across all plans, while the total passed is the current plan's row
                ' count.
                Call SetProgressBarProp(lblMsg, pbar, i, 予防計画書.詳細_アセスメント行データ.Length, "介護予防支援計画表 アセスメント詳細行データを保存中")
                adoWk.GetRs_Update("T_サービス計画_予防_支援計画表02_詳細_アセスメント", (String.Format("[{0}] Is Null", "更新キー")))
                adoWk.Append()

                adoWk.SetInt("FK_計画_基準", SPシート2.FK_計画_基準)
                adoWk.SetString(Field_モニタリング_FK_利用者, SPシート2.FK_利用者)
                adoWk.SetInt("計画書番号", SPシート2.計画書番号)
                adoWk.SetDate("計画変更日", SPシート2.計画変更日)
                adoWk.SetInt("アセスメント_詳細番号", SPシート2.アセスメント_詳細番号)
                adoWk.SetString("アセスメント題名", SPシート2.アセスメント題名)
                adoWk.SetString("アセスメント", SPシート2.アセスメント)
                adoWk.SetString("意欲意向", SPシート2.意欲意向)
                adoWk.SetString("課題_有無", SPシート2.課題_有無)
                adoWk.SetString("課題", SPシート2.課題)

                adoWk.Update()
            Next
        Next

        i = 0
        For Each 予防計画書 In 戻り
            ' This guard skips plans whose detail query returned no rows, leaving their goal array
            ' Nothing.
            If 予防計画書.詳細_目標行データ IsNot Nothing Then
                For Each 計画書 In 予防計画書.詳細_目標行データ
                    i = i + 1
                    Call SetProgressBarProp(lblMsg, pbar, i, 予防計画書.詳細_目標行データ.Length, "介護予防支援計画表 目標詳細行データを保存中")
                    adoWk.GetRs_Update("T_サービス計画_予防_支援計画表04_詳細_目標", (String.Format("[{0}] Is Null", "更新キー")))
                    adoWk.Append()
                    adoWk.SetInt("FK_計画_基準", 計画書.FK_計画_基準)
                    adoWk.SetString(Field_モニタリング_FK_利用者, 計画書.FK_利用者)
                    adoWk.SetInt("計画書番号", 計画書.計画書番号)
                    adoWk.SetDate("計画変更日", 計画書.計画変更日)
                    ' The value written here is the source detail's 計画書番号 from the load phase, not
                    ' the plan number written just above.
                    adoWk.SetInt("目標_詳細番号", 計画書.目標_詳細番号)

                    adoWk.SetString("課題", 計画書.課題)
                    adoWk.SetString("目標", 計画書.目標)
                    adoWk.SetString("意向", 計画書.意向)
                    adoWk.SetString("具体策", 計画書.具体策)

                    adoWk.Update()
                Next
            End If

        Next

        i = 0
        For Each 予防計画書 In 戻り
            ' Same Nothing guard as the goal rows, for plans with no point rows.
            If 予防計画書.詳細_ポイント行データ IsNot Nothing Then
                For Each ポイント In 予防計画書.詳細_ポイント行データ
                    i = i + 1
                    Call SetProgressBarProp(lblMsg, pbar, i, 予防計画書.詳細_ポイント行データ.Length, "介護予防支援計画表 ポイント詳細行データを保存中")
                    adoWk.GetRs_Update("T_サービス計画_予防_支援計画表03_詳細_ポイント", (String.Format("[{0}] Is Null", "更新キー")))
                    adoWk.Append()
                    adoWk.SetInt("FK_計画_基準", ポイント.FK_計画_基準)
                    adoWk.SetString(Field_モニタリング_FK_利用者, ポイント.FK_利用者)
                    adoWk.SetInt("計画書番号", ポイント.計画書番号)
                    adoWk.SetDate("計画変更日", ポイント.計画変更日)
                    adoWk.SetInt("ポイント_詳細番号", ポイント.ポイント_詳細番号)
                    adoWk.SetString("支援ポイント", ポイント.支援ポイント)
                    adoWk.SetString("インフォーマル", ポイント.インフォーマル)
                    adoWk.SetString("介護保険", ポイント.介護保険)
                    adoWk.SetString("サービス種別", ポイント.サービス種別)
                    adoWk.SetString("事業所", ポイント.事業所)
                    ' 期間 holds the multi-line text assembled from the four schedule slots during
                    ' loading.
                    adoWk.SetString("期間", ポイント.期間)

                    adoWk.Update()
                Next
            End If

        Next

        ' History saving and the flag update happen after this release, outside the lock.
        UnLockDB(adoWk, "", Date.MinValue)

        i = 0
        ' Every plan contributes its four fixed titles, so the same four strings are passed to the
        ' history item once per plan.
        For Each 計画書 In 戻り
            i = i + 1
            Call SetProgressBarProp(lblMsg, pbar, i, 戻り.Count, "介護予防支援計画表 アセスメント題名のヒストリーを保存中")
            For Each ヒストリー In 計画書.詳細_アセスメント行データ
                Dim 防支アセスメント As New MyHistoryCombo
                防支アセスメント._Myヒストリ項目名 = "予防支援計画(アセスメント題名)"
                防支アセスメント._Myデータ保存(ヒストリー.アセスメント題名)
            Next
        Next

        ' The flag is set last, so an exception anywhere above leaves it unset, and the next call
        ' redoes everything from the delete step. The guard tests only the first character, so the
        ' appended timestamp does not affect it.
        PropDB.patch_島村_予防支援計画表_移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
    End Sub
#End Region

End Module
