' Runs the monthly medical-insurance billing for each job in m請求JOBリスト and turns the results into
' printed statements and CSV data. exec請求JOB_計算処理 drives the run: it calls the shared calc請求計算
' once per job, and calc請求計算 appends each user's statement to one of three lists (社保, 国保, 後期)
' chosen from the insurer number. It then sorts the three lists, renders forms 1–4 into
' m印刷処理.PrintDataListOfList, converts them for ActiveReports and shows a preview. CSV data is
' written only when every job finished without cancellation. The progress dialog is shared by both
' methods, and its Is強制終了 flag is checked per job and per user.
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本


#Region " 請求計算 "

    ''' <summary>
    ''' Jobs are processed in array order, and every job appends to the same three statement lists,
    ''' so statements from several jobs end up merged before sorting and printing.
    ''' </summary>
    Private m請求JOBリスト() As cデータ_請求手順定義
    ''' <summary>
    ''' Shared across all instances and recreated at the start of every calc請求計算 call.
    ''' </summary>
    Public Shared 請求計算エラーメッセージ_リスト As List(Of String)

    ''' <remarks>成功すれば戻り値=True</remarks>
    Private Function exec請求JOB_計算処理() As Boolean
        ' The three lists are recreated so each run starts empty; calc請求計算 only ever adds to them.
        m医療保険請求データリスト_社保 = New List(Of cデータ_医療_保険請求)
        m医療保険請求データリスト_国保 = New List(Of cデータ_医療_保険請求)
        m医療保険請求データリスト_後期 = New List(Of cデータ_医療_保険請求)

        '-------------------------------------------------------------------------------
        '　画面コントロール部
        '-------------------------------------------------------------------------------
        Dim dlg As d請求計算_進行状況 = Nothing
        ' Becomes True only when all jobs complete without cancellation; it gates the CSV export
        ' and the return value.
        Dim blnExec請求計算 As Boolean = False

        Try
            ' The form is disabled and the cursor changed for the whole run; the Finally block
            ' restores both even when an exception occurs.
            Me.クライアントForm.Enabled = False
            Me.クライアントForm.Cursor = Cursors.WaitCursor
            dlg = New d請求計算_進行状況
            dlg.Show()

            '==========================================================================================
            '　請求計算
            '==========================================================================================
            For Each job As cデータ_請求手順定義 In m請求JOBリスト
                ' The checkbox decides whether a change of insurer within the same insurance type
                ' also resets the mid-month visit start date.
                calc請求計算(job, Me.m医療保険請求データリスト_社保, Me.m医療保険請求データリスト_国保, Me.m医療保険請求データリスト_後期, dlg, Me.クライアントForm.chk訪問開始日_同保険種別での区別.Checked)
                ' Cancellation is also checked per user inside calc請求計算, so a cancelled job may
                ' already have added some of its statements.
                If dlg.Is強制終了 Then
                    Exit For
                End If
            Next

            ' Even after a cancel, execution continues into sorting and printing with whatever
            ' statements were collected.
            If dlg.Is強制終了 = False Then
                blnExec請求計算 = True
            End If

            '-------------------------------------------------------------------------------
            '　国保と社保との切分．
            '-------------------------------------------------------------------------------
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            ' The page counter and the form-4 page list are reset together with
            ' PrintDataListOfList, so this run's printing starts from empty state.
            Me.pageカウント = 0
            Me.list印刷_様式第四_H26 = New List(Of 印刷_様式第四_H26_ページ数管理)

            Dim prtプレビュー As New c印刷プレビュー(en.印刷_方向.たて, "訪問看護療養費明細書")
            Dim ccellList As New List(Of c印刷_Cell)

            ' The lists are copied to arrays so that Array.Sort can be used with the ascending
            ' cCashComparer.
            Dim blist医療保険請求データリスト_社保() As cデータ_医療_保険請求 = m医療保険請求データリスト_社保.ToArray
            Dim blist医療保険請求データリスト_国保() As cデータ_医療_保険請求 = m医療保険請求データリスト_国保.ToArray
            Dim blist医療保険請求データリスト_後期() As cデータ_医療_保険請求 = m医療保険請求データリスト_後期.ToArray

            Dim blist医療保険請求データリストAll()() As cデータ_医療_保険請求 = {blist医療保険請求データリスト_社保, blist医療保険請求データリスト_国保, blist医療保険請求データリスト_後期}

            For Each blist医療保険請求データリストA() As cデータ_医療_保険請求 In blist医療保険請求データリストAll
                ' Each array is sorted in place; the jagged array holds references to the same
                ' three arrays, so the lists rebuilt below get the sorted order.
                Array.Sort(blist医療保険請求データリストA, New cCashComparer(Of cデータ_医療_保険請求)(en.ソート順.昇順))
            Next

            Me.m医療保険請求データリスト_社保 = New List(Of cデータ_医療_保険請求)(blist医療保険請求データリスト_社保)
            Me.m医療保険請求データリスト_国保 = New List(Of cデータ_医療_保険請求)(blist医療保険請求データリスト_国保)
            Me.m医療保険請求データリスト_後期 = New List(Of cデータ_医療_保険請求)(blist医療保険請求データリスト_後期)

            '================================================================================
            '　まとめ印字指定時は、国保／社保／後期高齢それぞれを、それぞれの指定にて、印要
            '--------------------------------------------------------------------------------
            If Me.クライアントForm.radio一括.Checked And Me.クライアントForm.chk社保.Checked Or Me.クライアントForm.radio個別.Checked Then
                ' The summary form is printed only for a non-empty list, but Print様式第四 is still
                ' called when the list is empty.
                If m医療保険請求データリスト_社保.Count > 0 Then
                    Me.Print様式第一(m医療保険請求データリスト_社保, ccellList, m印刷処理.PrintDataListOfList)
                End If
                Me.Print様式第四(m医療保険請求データリスト_社保, ccellList, m印刷処理.PrintDataListOfList)
            End If


            ' Same precedence as the 社保 block: (一括 And 国保) Or 個別.
            If Me.クライアントForm.radio一括.Checked And Me.クライアントForm.chk国保.Checked Or Me.クライアントForm.radio個別.Checked Then
                If m医療保険請求データリスト_国保.Count > 0 Then
                    Me.Print様式第二(m医療保険請求データリスト_国保, ccellList, m印刷処理.PrintDataListOfList)
                End If
                Me.Print様式第四(m医療保険請求データリスト_国保, ccellList, m印刷処理.PrintDataListOfList)
            End If

            ' Same precedence again: (一括 And 後期高齢者) Or 個別.
            If Me.クライアントForm.radio一括.Checked And Me.クライアントForm.chk後期高齢者.Checked Or Me.クライアントForm.radio個別.Checked Then
                If m医療保険請求データリスト_後期.Count > 0 Then
                    Me.Print様式第三(m医療保険請求データリスト_後期, ccellList, m印刷処理.PrintDataListOfList)
                End If
                Me.Print様式第四(m医療保険請求データリスト_後期, ccellList, m印刷処理.PrintDataListOfList)
            End If

            ' Print offsets, copy count, trial-mode flag and the owner form are gathered for the
            ' ActiveReports preview.
            Dim prt印刷設定 As FcReports.c印刷関連_定義 = Me.Get印刷設定ForActiveReports()
            Dim prt As New FcReports.c印刷プレビュー変換(FcReports.AR_en.印刷_方向.たて, "療養費明細書", prt印刷設定, True)

            prt.PrintDataListOfList = New List(Of List(Of FcReports.c印刷_Cell))
            ' Each page's cell list is converted to the ActiveReports cell type, with page order
            ' kept.
            For Each printDataList As List(Of c印刷_Cell) In m印刷処理.PrintDataListOfList
                prt.PrintDataListOfList.Add(c印刷_Cell.ConvertForActiveReports(printDataList))
            Next

            ' The generated document is passed to m様式第四_H26ページ挿入 before it is shown.
            prt.ModifyDocument = New Action(Of DataDynamics.ActiveReports.Document.Document)(AddressOf m様式第四_H26ページ挿入)

            ' Shows pages 0 through Count-1. With no pages, the range is 0 to -1.
            prt.Show(0, prt.PrintDataListOfList.Count - 1)

        Catch ex As Exception
            ' Any exception from calculation, sorting or printing ends up here, and the message
            ' and stack trace are shown to the user.
            MsgBox("請求計算でエラーが発生しました。" & " - " & ex.Message & vbCr & ex.StackTrace)
        Finally
            If dlg IsNot Nothing Then dlg.Close()
            Me.クライアントForm.Cursor = Cursors.Default
            Me.クライアントForm.Enabled = True
        End Try

        '==========================================================================================
        '　CSVファイル書き出し
        '==========================================================================================
        If blnExec請求計算 AndAlso (0 < m医療保険請求データリスト_社保.Count OrElse 0 < m医療保険請求データリスト_国保.Count OrElse 0 < m医療保険請求データリスト_後期.Count) Then
            ' blnExec請求計算 is set before printing starts, so an exception raised while printing
            ' still leaves it True and lets this export run. The lists are passed in the order 社保,
            ' 国保, 後期.
            do医療請求CSVデータ作成(New List(Of cデータ_医療_保険請求)() {m医療保険請求データリスト_社保, m医療保険請求データリスト_国保, m医療保険請求データリスト_後期})
        End If

        ' This is False after a cancel or an exception, even though preview output may
        ' already have happened.
        Return blnExec請求計算
    End Function

    ''' <summary>
    ''' Builds the ActiveReports print settings: A3/A4 portrait and landscape offsets from the
    ''' cached initial values, plus copy count, trial-mode flag and owner form.
    ''' </summary>
    Private Function Get印刷設定ForActiveReports() As FcReports.c印刷関連_定義
        Dim prt印刷設定 As FcReports.c印刷関連_定義 = New FcReports.c印刷関連_定義

        prt印刷設定.印刷_A3たて_左位置 = mCashManager.m初期値情報.印刷_A3たて_左位置
        prt印刷設定.印刷_A3たて_上位置 = mCashManager.m初期値情報.印刷_A3たて_上位置
        prt印刷設定.印刷_A3よこ_左位置 = mCashManager.m初期値情報.印刷_A3よこ_左位置
        prt印刷設定.印刷_A3よこ_上位置 = mCashManager.m初期値情報.印刷_A3よこ_上位置
        prt印刷設定.印刷_A4たて_左位置 = mCashManager.m初期値情報.印刷_A4たて_左位置
        prt印刷設定.印刷_A4たて_上位置 = mCashManager.m初期値情報.印刷_A4たて_上位置
        prt印刷設定.印刷_A4よこ_左位置 = mCashManager.m初期値情報.印刷_A4よこ_左位置
        prt印刷設定.印刷_A4よこ_上位置 = mCashManager.m初期値情報.印刷_A4よこ_上位置

        prt印刷設定.印刷_部数 = PropRes.DlgPrintBusu
        prt印刷設定.印刷_Is体験版 = fc.Is体験版モード

        prt印刷設定.印刷_親Form = Me.クライアントForm

        Return prt印刷設定
    End Function

    ''' <summary>
    ''' メイン処理
    ''' </summary>
    ''' <remarks>
    ''' ここでも内部で、国保／社保／後期の振り分け・集計を行っておく
    ''' </remarks>
    Public Shared Sub calc請求計算(ByVal job As cデータ_請求手順定義, _
                                    ByRef arg医療保険請求データリスト_社保 As List(Of cデータ_医療_保険請求), _
                                    ByRef arg医療保険請求データリスト_国保 As List(Of cデータ_医療_保険請求), _
                                    ByRef arg医療保険請求データリスト_後期 As List(Of cデータ_医療_保険請求), _
                                    ByVal dlg As d請求計算_進行状況, _
                                    ByVal is訪問開始日_同保険種別での区別 As Boolean)


        Dim prov_対象プランまたは実績 As en.プランまたは実績
        Dim myProgCount As Integer
        Dim my請求年月 As String

        Dim job_利用者_total As cデータ_請求手順_利用者別()
        ' Loads this job's per-user rows by its 作成番号. A person with several insurance periods in
        ' the month can have several rows.
        job_利用者_total = cデータ_基本.MakeList(Of cデータ_請求手順_利用者別) _
                                ("T_請求管理_請求手順_利用者別", _
                                 String.Format("[作成番号] = '{0}'", job.作成番号), "", "")

        Dim mySortKey() As String
        ' The key array has the same length as the rows. An empty result gives UBound -1, which
        ' makes a zero-length array and skips the loop.
        ReDim mySortKey(UBound(job_利用者_total))
        Dim i As Integer

        For i = 0 To UBound(job_利用者_total)
            ' The key is furigana plus a two-digit day: the in-month insurance start day, or the
            ' public-expense start day when that is 0. For example, "アイウ_05" sorts before
            ' "アイウ_16", so one person's segments are ordered by start day.
            If job_利用者_total(i).医療_月内_保険開始日DD = 0 Then
                mySortKey(i) = String.Format("{0}_{1}", _
                                            job_利用者_total(i).氏名_フリガナ _
                                           , Format(fc.d日付関係.日付D_Int(job_利用者_total(i).医療_公費_当月開始日), "00"))
            Else
                mySortKey(i) = String.Format("{0}_{1}", _
                                            job_利用者_total(i).氏名_フリガナ _
                                           , Format(job_利用者_total(i).医療_月内_保険開始日DD, "00"))
            End If
        Next

        ' Sorts the rows in parallel with their keys.
        Array.Sort(mySortKey, job_利用者_total)

        請求計算エラーメッセージ_リスト = New List(Of String)

        '===================================================================================================
        '　(1)請求計算
        '---------------------------------------------------------------------------------------------------
        prov_対象プランまたは実績 = en.プランまたは実績.実績
        ' The integer year-month becomes the first day of that month; the Japanese-era label built
        ' from it is shown in the progress text.
        Dim clsDt対象年月_月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(job.対象年月)
        my請求年月 = fc.d日付関係.和暦YM(clsDt対象年月_月初, False) & "分"
        myProgCount = 0
        If dlg IsNot Nothing Then
            With dlg.pbar進行状況
                .Value = .Minimum
                ' The bar maximum is the user count; the value set later is clamped with Math.Min
                ' so it cannot exceed it.
                .Maximum = job_利用者_total.Length
                .Refresh()
            End With
            dlg.lblMsg.Text = ""
            dlg.lblMsg.Refresh()
        End If


        '==================================================================================================
        'CSVファイル書き込み用のバッファクリア．読み捨て．
        '--------------------------------------------------------------------------------------------------
        do医療請求CSVデータ_クリーンアップ()
        ' Carries the previous statement forward so its public-expense limit can be passed on. It
        ' is reset per call and chained in sort order, even across different users.
        Dim prev限度金額_公費繰越_医療 As cデータ_医療_保険請求 = Nothing
        '--------------------------------------------------------------------------------------------------

        For Each cd1 As cデータ_請求手順_利用者別 In job_利用者_total
            Dim cg1 As New c医療_請求_利用者情報
            Dim cr1 As cCashRiyosya
            With cg1
                cr1 = mCashManager.Get利用者情報(cd1.FK_利用者)
                If Not dlg Is Nothing Then
                    ' Cancellation stops before this user is processed; statements already added
                    ' stay in the lists.
                    If dlg.Is強制終了 Then
                        Exit For
                    Else
                        ' The counter is padded to three digits, giving text such as "(005/120)".
                        myProgCount += 1
                        With dlg
                            .lblMsg.Text = my請求年月 _
                                 & " (" & fc.s文字関係.To文字列_半角文字数桁固定(myProgCount, 3, False) _
                                 & "/" & fc.s文字関係.To文字列_半角文字数桁固定(dlg.pbar進行状況.Maximum, 3, False) & ")  " _
                                 & cd1.氏名 & " さんを計算中です..."
                            .lblMsg.Refresh()
                            '----------------------------------------------------------------
                            .pbar進行状況.Value = System.Math.Min(myProgCount, .pbar進行状況.Maximum)
                            .pbar進行状況.Refresh()
                            '----------------------------------------------------------------
                            fc._DoEvents()
                        End With
                    End If
                End If

                .請求年月_月初 = clsDt対象年月_月初
                '=================================================================================================================
                'Load処理
                '-----------------------------------------------------------------------------------------------------------------
                Dim opt As en.請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ
                ' The Upd connection object is used instead while cAdo.Isロック中 is True.
                Dim myAdoObj As cAdo = fc.AdoObj_Seq
                If cAdo.Isロック中 Then myAdoObj = fc.AdoObj_Upd

                ' Selects this user's actual monthly record for the target month, excluding rows
                ' whose state is '試算'.
                Dim strWhere As String = _
                      String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}' And [状態] {2}" _
                                  , cd1.FK_利用者, job.対象年月, "<> '試算'")

                myAdoObj.GetRs_SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), _
                                         strWhere, "")
                ' When no row matches, DB月単位情報_実績 is left unloaded, and its FK_メイン is passed to
                ' InitLoad as it is.
                If Not myAdoObj.EOF Then
                    .DB月単位情報_実績.LoadData_Ado(myAdoObj)
                End If
                .InitLoad(cd1.FK_利用者, .請求年月_月初, opt, "", .DB月単位情報_実績.FK_メイン, True)

                Dim job_利用者_total_by保険 As New List(Of cデータ_請求手順_利用者別)
                Dim eDt開始年月日() As Date = {}
                Dim eDt終了年月日() As Date = {}
                Dim int保険開始日DD As Integer = 0

                Dim lst医療_利用者保険情報 As List(Of cデータ_利用者_医療保険_被保) = cr1.GetHokensyoInf_IryoN(fc.d日付関係.西暦YM_Int2Date月初(job.対象年月))

                ' With no insurance records, job_利用者_total_by保険 stays empty, so no visit start
                ' date is copied to cd1 below.
                If lst医療_利用者保険情報.Count = 0 Then
                    '取得不可の場合
                Else
                    Dim _lst医療_利用者保険情報() As cデータ_利用者_医療保険_被保 = lst医療_利用者保険情報.ToArray
                    Array.Sort(_lst医療_利用者保険情報, New cCashComparer(Of cデータ_利用者_医療保険_被保)(en.ソート順.昇順))
                    lst医療_利用者保険情報 = New List(Of cデータ_利用者_医療保険_被保)(_lst医療_利用者保険情報)

                    Dim prev保険 As cデータ_請求手順_利用者別 = Nothing
                    For Each cd2 As cデータ_利用者_医療保険_被保 In lst医療_利用者保険情報
                        Dim cur保険 As New cデータ_請求手順_利用者別
                        cur保険.医療_保険種類 = cd2.保険種類
                        cur保険.医療_保険者番号 = cd2.保険者番号
                        cur保険.医療_記号番号 = cd2.記号_番号
                        cur保険.医療_月内_保険開始日DD = fc.d日付関係.日付D_Int(cd2.有効期間_開始)
                        cur保険.医療_月内_保険終了日DD = fc.d日付関係.日付D_Int(cd2.有効期間_終了)

                        ' int保険開始日DD counts the records processed so far. The date arrays grow by
                        ' one slot per record, indexed by that count.
                        ReDim Preserve eDt開始年月日(int保険開始日DD)
                        ReDim Preserve eDt終了年月日(int保険開始日DD)
                        eDt開始年月日(int保険開始日DD) = cd2.有効期間_開始
                        eDt終了年月日(int保険開始日DD) = cd2.有効期間_終了
                        int保険開始日DD += 1

                        If prev保険 Is Nothing Then
                        Else
                            If 1 < int保険開始日DD Then
                                ' From the third record on, the previous record's visit start date
                                ' is inherited, so it carries forward unless it is reset below.
                                If 2 < int保険開始日DD Then cur保険._医療_訪問開始年月日_月途中変更対応 = prev保険._医療_訪問開始年月日_月途中変更対応
                                If prev保険.医療_保険者番号 <> cur保険.医療_保険者番号 Then
                                    ' The reset happens only when the insurer number changes and
                                    ' either the option is on or the insurance type also differs.
                                    If is訪問開始日_同保険種別での区別 OrElse prev保険.医療_保険種類 <> cur保険.医療_保険種類 Then
                                        ' In "訪問日" mode the date is the earliest service date
                                        ' inside this insurance's validity among records whose
                                        ' 療養費区分 contains Ⅰ, Ⅱ or Ⅲ. Visits on the 10th and the
                                        ' 14th give the 10th. MinValue marks "none found".
                                        If mCashManager.m初期値情報.医療看護_訪問開始年月日 = "訪問日" Then
                                            cur保険._医療_訪問開始年月日_月途中変更対応 = System.DateTime.MinValue
                                            For Each c実績月報 As c医療_月間DB_データ In cg1.DB月間実績_リスト
                                                If cd2.有効期間_開始 <= c実績月報.サービス開始日時.Date AndAlso _
                                                   c実績月報.サービス開始日時.Date <= cd2.有効期間_終了 Then
                                                    If InStr(c実績月報.療養費区分, "Ⅰ") > 0 OrElse InStr(c実績月報.療養費区分, "Ⅱ") > 0 OrElse _
                                                       InStr(c実績月報.療養費区分, "Ⅲ") > 0 Then
                                                        If cur保険._医療_訪問開始年月日_月途中変更対応 > c実績月報.サービス開始日時.Date OrElse _
                                                           System.DateTime.MinValue = cur保険._医療_訪問開始年月日_月途中変更対応 Then
                                                            cur保険._医療_訪問開始年月日_月途中変更対応 = c実績月報.サービス開始日時.Date
                                                        End If
                                                    End If
                                                End If
                                            Next
                                        Else
                                            ' Otherwise the date is the insurance start day within
                                            ' the target month; a start day of 16 gives the 16th
                                            ' of that month.
                                            cur保険._医療_訪問開始年月日_月途中変更対応 = fc.d日付関係.西暦YMD_Date日指定(fc.d日付関係.西暦YM_Int2Date月初(job.対象年月), cur保険.医療_月内_保険開始日DD)
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        job_利用者_total_by保険.Add(cur保険)

                        prev保険 = cur保険
                    Next
                End If  'レコードが存在する場合

                '-------------------------------------------------------------------------------------------------------------------------------------
                For Each cx1 As cデータ_請求手順_利用者別 In job_利用者_total_by保険
                    ' A by-insurance entry matches the row being billed only when symbol-number,
                    ' start day and end day are all equal. A MinValue date is never copied.
                    If cd1.医療_記号番号 = cx1.医療_記号番号 Then
                        If cd1.医療_月内_保険開始日DD = cx1.医療_月内_保険開始日DD Then
                            If cd1.医療_月内_保険終了日DD = cx1.医療_月内_保険終了日DD Then
                                If System.DateTime.MinValue <> cx1._医療_訪問開始年月日_月途中変更対応 Then
                                    cd1._医療_訪問開始年月日_月途中変更対応 = cx1._医療_訪問開始年月日_月途中変更対応
                                End If
                            End If
                        End If
                    End If
                Next
                '-------------------------------------------------------------------------------------------------------------------------------------

                Dim prt印刷定義 As New cデータ_医療_保険請求
                ' The statement is built from cd1, so the visit start date copied into it above
                ' affects the result.
                prt印刷定義 = .Make療養費明細書データ(cd1, clsDt対象年月_月初, en.プランまたは実績.実績)

                If prev限度金額_公費繰越_医療 IsNot Nothing Then
                    ' The previous statement's public-expense limit carryover is applied before
                    ' this statement's public amount is fixed.
                    prt印刷定義.m_Set限度金額_公費繰越_医療(prev限度金額_公費繰越_医療)
                End If
                prev限度金額_公費繰越_医療 = prt印刷定義

                ' The public-expense amount is fixed only when the first public payer number is
                ' not empty.
                If "" <> prt印刷定義.公費負担者番号(0) Then
                    prt印刷定義.m_Fix公費負担金額_医療()
                End If

                ' A statement with no positive amount is not added, but it has already become
                ' prev限度金額_公費繰越_医療 for the next user.
                If 0 >= prt印刷定義.請求金額_保険 AndAlso _
                   0 >= prt印刷定義.請求金額_公費１ AndAlso _
                   0 >= prt印刷定義.請求金額_公費２ Then
                    '0円なら、この人の請求データは作らぬ
                Else
                    ' Get保険種類No maps the insurer number to 0, 1 or 2. Any other value matches no
                    ' Case, and the statement is not added to any list.
                    Select Case c医療_請求_利用者情報.Get保険種類No(cd1.医療_保険者番号)
                        Case 0 '"社保"
                            arg医療保険請求データリスト_社保.Add(prt印刷定義)
                        Case 1 '"国保"
                            arg医療保険請求データリスト_国保.Add(prt印刷定義)
                        Case 2 '"後期"
                            arg医療保険請求データリスト_後期.Add(prt印刷定義)
                    End Select
                End If
            End With
        Next

    End Sub

    'memo：　Debug処理としての、政令指定都市一覧プリントアウト処理．
    Private Sub Debug_政令指定都市(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs only in debug mode and only while Shift is held.
        If fc._IsDebug AndAlso My.Computer.Keyboard.ShiftKeyDown Then
            If MsgBox("政令指定都市一覧を印刷しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                c医療_請求_利用者情報.c医療_政令指定都市.m_Print政令指定都市リスト()
            End If
        End If
    End Sub

#End Region

#Region " CSVファイル書き出し "

#End Region

End Class
