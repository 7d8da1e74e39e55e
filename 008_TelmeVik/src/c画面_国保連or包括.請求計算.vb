' Runs the billing calculation for the 国保連 or 包括支援 output screen, from the button click through
' per-user calculation to billing-history rows and the follow-up messages and dialogs. The click
' handler checks and confirms, disables the print and output controls, then calls exec請求JOB_計算処理,
' which empties the 請求temp folder and runs calc請求計算 once per job in m請求JOBリスト behind a progress
' dialog. calc請求計算 loads each job's users, computes their monthly actuals, appends 様式第二/第七/第十一
' data to m国保連データ_リスト and sorts each user into the result or error list. The handler then passes
' the result list to make請求履歴, which also reads m国保連データ_リスト, so both lists must be rebuilt by
' exec請求JOB_計算処理 before it runs.
Partial Public Class c画面_国保連or包括
    Inherits TelmeVik.c画面_基本


    ''' <summary>
    ''' Any early exit or failed step leaves the print buttons and output group disabled, because
    ''' they are switched off before calculating and switched back on only after write請求CSV
    ''' succeeds.
    ''' </summary>
    Private Sub クライアントForm_btn請求計算Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The list of earlier-month file names is reset at the start of every click, before any
        ' check can exit.
        d給付管理票の結合1.三月以前_給付管理データ_ファイル名_リスト = New List(Of String)

        If Me.is請求JOBチェックOK() = True Then
        Else
            ' A failed JOB check is normally final, but holding Shift and Ctrl together while
            ' clicking lets the calculation run anyway.
            If My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then
            Else
                Exit Sub
            End If
        End If
        ' Select Case True takes the first true case, so in debug mode the confirmation is skipped
        ' entirely; otherwise answering No stops here.
        Select Case True
        Case fc._IsDebug
        Case MsgBox("請求計算を行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No
            Exit Sub
        End Select
        If Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力 Then
            ' The option is stored as the inverse of the checkbox: a checked box sets it to False.
            PropIni.請求オプション_委託先専門員番号の省略方法は空文字列 = Not Me.クライアントForm.chk委託先専門員番号の省略.Checked
        End If

        Dim is請求計算成功 As Boolean = False

        ' Results from a previous run are withdrawn before calculating, so nothing stale can be
        ' printed or sent if this run fails.
        With Me.クライアントForm
            .btn請求データ印刷_様式.Enabled = False
            .btn請求データ印刷_一覧.Enabled = False
            .grp請求データ出力先の状態.Enabled = False

            .lst国保連ファイル.ListClear()
            .lst国保連ファイル.Refresh()
        End With

        給付費明細書専用の請求計算エラーメッセージ_リスト = New List(Of String)
        給付管理票専用の請求計算エラーメッセージ_リスト = New List(Of String)

        ' exec請求JOB_計算処理 returns False after an exception, a failed temp-file deletion or a forced
        ' stop, and in each case nothing further happens here.
        If Me.exec請求JOB_計算処理() = True Then
            ' The history is written before the zero-user check, for whatever m国保連データ_リスト now
            ' holds.
            Me.make請求履歴(m請求計算結果_利用者リスト)

            If m請求計算結果_利用者リスト.Count = 0 Then
                MsgBox("請求計算した利用者は、０名でした")
                is請求計算成功 = False
            Else
                ' If the CSV write fails, the handler exits with the print buttons and output
                ' group still disabled.
                is請求計算成功 = Me.write請求CSV
                If is請求計算成功 = False Then
                    Exit Sub
                End If
                Me.クライアントForm.btn請求データ印刷_様式.Enabled = True
                Me.クライアントForm.btn請求データ印刷_一覧.Enabled = True
                Me.クライアントForm.grp請求データ出力先の状態.Enabled = True
                Me.disp作成済み国保連データ()

                ' Inside the calculation group, only the two print buttons and the created-data
                ' group stay enabled; every other control there is locked until the next screen
                ' reset.
                For Each ctrl As Control In Me.クライアントForm.grp請求計算対象の登録と計算.Controls
                    ctrl.Enabled = ctrl.Equals(Me.クライアントForm.btn請求データ印刷_様式) OrElse ctrl.Equals(Me.クライアントForm.btn請求データ印刷_一覧) OrElse ctrl.Equals(Me.クライアントForm.grp作成済み国保連データ)
                Next ctrl
                '出力先の選択以外ロック
                Me.クライアントForm.btn選択先へ出力.Enabled = True
                Me.disp請求データ出力先の指定と出力()
                ' Output starts out allowed and is withdrawn below by any statement error,
                ' management-sheet error or an unsent-month condition.
                Me.mIs請求データ出力可能 = True
                Dim i As Integer
                Dim エラーメッセージ As String

                If 0 < 給付費明細書専用の請求計算エラーメッセージ_リスト.Count Then
                    mIs請求データ出力可能 = False
                    Me.クライアントForm.grpデータ出力先の選択.Enabled = False

                    エラーメッセージ = ""
                    i = 0
                    Dim imax As Integer = 5
                    ' At most five messages are listed. With 8 messages the loop runs i = 0 to 4,
                    ' ends with i = 5, and the suffix reads 他 3 件; with 3 messages i ends at 3 and
                    ' no suffix is added.
                    For i = 0 To Math.Min(imax - 1, 給付費明細書専用の請求計算エラーメッセージ_リスト.Count - 1)
                        エラーメッセージ &= vbCr & "　"
                        エラーメッセージ &= 給付費明細書専用の請求計算エラーメッセージ_リスト(i)
                    Next i
                    If i < 給付費明細書専用の請求計算エラーメッセージ_リスト.Count Then
                        エラーメッセージ &= vbCr & vbCr & "　　・・・他 " & 給付費明細書専用の請求計算エラーメッセージ_リスト.Count - i & " 件"
                    End If
                    MsgBox("給付費明細書の請求計算エラーです..." & vbCr & エラーメッセージ, MsgBoxStyle.Exclamation)
                End If

                If 0 < 給付管理票専用の請求計算エラーメッセージ_リスト.Count Then
                    mIs請求データ出力可能 = False
                    Me.クライアントForm.grpデータ出力先の選択.Enabled = False

                    エラーメッセージ = ""
                    i = 0
                    Dim imax As Integer = 5
                    For i = 0 To Math.Min(imax - 1, 給付管理票専用の請求計算エラーメッセージ_リスト.Count - 1)
                        エラーメッセージ &= vbCr & "　"
                        エラーメッセージ &= 給付管理票専用の請求計算エラーメッセージ_リスト(i)
                    Next i
                    If i < 給付管理票専用の請求計算エラーメッセージ_リスト.Count Then
                        エラーメッセージ &= vbCr & vbCr & "　　・・・他 " & 給付管理票専用の請求計算エラーメッセージ_リスト.Count - i & " 件"
                    End If
                    MsgBox("給付管理票の請求計算エラーです..." & vbCr & エラーメッセージ, MsgBoxStyle.Exclamation)
                End If

                Dim is認証済みエラーあり As Boolean = False
                Dim e包括支援レセプト出力エラーメッセージ As String = ""
                Dim e包括支援レセプト出力エラーメッセージ_付加メッセージ As String = ""
                Dim レセプト保険者被保険者番号_エラーあり数 As Integer = 0
                Dim エラーメッセージ表示数 As Integer = 5
                Dim i2 As Integer
                ' Every pair of calculated users is compared once; n users need n*(n-1)/2
                ' comparisons.
                For i2 = 0 To Me.m請求計算結果_利用者リスト.Count - 1
                    Dim k1 As c請求_利用者情報 = Me.m請求計算結果_利用者リスト(i2)
                    ' A billing month equal to or after the current month (compared as year-month
                    ' integers) marks the run so the send dialog is not offered below.
                    If fc.d日付関係.西暦YM_Int(k1.請求年月_月初) >= fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()) Then
                        is認証済みエラーあり = True
                    End If
                    For i3 As Integer = i2 + 1 To Me.m請求計算結果_利用者リスト.Count - 1
                        Dim k2 As c請求_利用者情報 = Me.m請求計算結果_利用者リスト(i3)
                        ' Duplicates need the same billing month, insurer number and insured
                        ' number; the insured number 0000000000 is never treated as a duplicate.
                        If k2.請求年月_月初 = k1.請求年月_月初 AndAlso k2.保険証情報.保険者番号 = k1.保険証情報.保険者番号 AndAlso _
                            k2.保険証情報.被保険者番号 = k1.保険証情報.被保険者番号 AndAlso "0000000000" <> k1.保険証情報.被保険者番号 Then

                            レセプト保険者被保険者番号_エラーあり数 += 1
                            ' Only the first five duplicates are spelled out. From the sixth on,
                            ' the trailing note is rewritten each time; with 7 duplicates it ends
                            ' as 以下、2 名.
                            If エラーメッセージ表示数 >= レセプト保険者被保険者番号_エラーあり数 Then
                                If "" <> e包括支援レセプト出力エラーメッセージ Then
                                    e包括支援レセプト出力エラーメッセージ &= vbCr & vbCr
                                End If
                                e包括支援レセプト出力エラーメッセージ &= _
                                    "●" & k2.氏名 & " さんは、" & k1.氏名 & " さんと" & vbCr & _
                                    "　　　同一の保険者・被保険者番号(" & _
                                        k2.保険証情報.保険者番号 & "-" & k2.保険証情報.被保険者番号 & ")です。"
                            Else
                                e包括支援レセプト出力エラーメッセージ_付加メッセージ = vbCr & "　" & _
                                    "以下、" & (レセプト保険者被保険者番号_エラーあり数 - エラーメッセージ表示数) & " 名"
                            End If
                            ' Exit For stops at k1's first match, so each user adds at most one
                            ' duplicate entry however many others share its numbers.
                            Exit For
                        End If
                    Next i3
                Next i2
                ' The duplicate warning joins the general message list so it is shown in the
                ' summary box that follows.
                If "" <> e包括支援レセプト出力エラーメッセージ Then
                    請求計算エラーメッセージ_リスト.Add(e包括支援レセプト出力エラーメッセージ & e包括支援レセプト出力エラーメッセージ_付加メッセージ & vbCr & vbCr & _
                        "警告：保険者・被保険者番号が重複している利用者を再確認してください。")
                End If

                If 0 < 請求計算エラーメッセージ_リスト.Count Then
                    エラーメッセージ = ""
                    i = 0
                    Dim imax As Integer = 5
                    For i = 0 To Math.Min(imax - 1, 請求計算エラーメッセージ_リスト.Count - 1)
                        エラーメッセージ &= vbCr & "　"
                        エラーメッセージ &= 請求計算エラーメッセージ_リスト(i)
                    Next i
                    If i < 請求計算エラーメッセージ_リスト.Count Then
                        エラーメッセージ &= vbCr & vbCr & "　　・・・他 " & 請求計算エラーメッセージ_リスト.Count - i & " 件"
                    End If
                    MsgBox("請求計算で以下の警告またはエラーが見つかりました。" & vbCr & エラーメッセージ)
                End If

                Dim is送付処理を行う As Boolean = True
                ' The debug INI switch is tested first, so when it is on, a current-or-future
                ' billing month neither blocks output nor suppresses the send dialog.
                Select Case True
                Case PropIni.IsDebug_請求画面の選択先へ出力ボタンを有効にする
                    'テスト用処理
                Case is認証済みエラーあり
                    Me.mIs請求データ出力可能 = False
                    is送付処理を行う = False
                End Select

                ' The send dialog appears only when sending is allowed and either 包括 output is
                ' active or the cached 事業所 entry checked here is non-empty; otherwise a plain
                ' completion message is shown, except in debug.
                If is送付処理を行う = True AndAlso (Me.mIs包括支援_データ出力 OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(43)) Then
                    Dim dlg As New d請求計算終了後
                    Beep()
                    ' Confirming the dialog runs the management-sheet combine handler directly,
                    ' with no sender or event arguments.
                    If dlg.ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.OK Then
                        クライアントForm_btn給付管理票の結合_Click(Nothing, Nothing)
                    End If
                Else
                    Dim msg As String = "請求計算が終了しました。印刷できます。"
                    If fc._IsDebug Then
                    Else
                        MsgBox(msg)
                    End If
                End If

                ' Transmission data is saved in both branches, whether or not the send dialog was
                ' shown.
                c伝送データ_履歴管理.s_伝送データ_保存(PropIni.IsDebug_請求データ保存_ソート)
                If Me.クライアントForm.btn請求データ印刷_様式.Enabled Then
                    Me.クライアントForm.btn請求データ印刷_様式.Focus()
                    ' In debug mode the statement print is started automatically after focusing
                    ' its button.
                    If fc._IsDebug Then
                        Me.クライアントForm_btn請求データ印刷_様式Click(sender, e)
                    End If
                End If
            End If
        End If
    End Sub
    Private Function exec請求JOB_計算処理() As Boolean
        ' All four shared lists are replaced on every run, so the handler and make請求履歴 see only
        ' this run's results.
        m請求計算結果_利用者リスト = New List(Of c請求_利用者情報)
        m請求計算エラー_利用者リスト = New List(Of cデータ_請求手順_利用者別)
        m国保連データ_リスト = New List(Of cデータ_請求_国保連)
        請求計算エラーメッセージ_リスト = New List(Of String)
        Dim dlg As d請求計算_進行状況 = Nothing
        Dim is終了OK As Boolean = False
        Try
            With Me.クライアントForm
                .Enabled = False
                .Cursor = Cursors.WaitCursor
                ' Each user subfolder under 請求temp beside the EXE is emptied file by file and then
                ' removed; the first failed delete returns False, and Finally still re-enables the
                ' form.
                If fc.fファイル関係.Isフォルダが存在(fc.aシステム関係.実行時のEXEパス() & "\請求temp") Then
                    For Each 利用者any As String In fc.fファイル関係.フォルダ名の全取得(fc.aシステム関係.実行時のEXEパス() & "\請求temp", "*.*")
                        If "" = 利用者any Then
                            Continue For
                        End If
                        For Each file As String In fc.fファイル関係.ファイル名の全取得(利用者any, "*.*")
                            If "" = file Then
                                Continue For
                            End If
                            If False = fc.fファイル関係.ファイルを削除(file) Then
                                Return False
                            End If
                        Next
                        If False = fc.fファイル関係.フォルダを削除(利用者any) Then
                            Return False
                        End If
                    Next
                End If

                dlg = New d請求計算_進行状況
                dlg.Show()
                ' A forced stop is checked after each job as well as inside calc請求計算 per user, so
                ' the loop ends at the next check once stop is pressed.
                For Each job As cデータ_請求手順定義 In Me.m請求JOBリスト
                    Me.calc請求計算(job, m請求計算結果_利用者リスト, m請求計算エラー_利用者リスト, dlg)
                    If dlg.Is強制終了 Then Exit For
                Next
                ' Success requires that the jobs ran to the end with no forced stop and no
                ' exception.
                If dlg.Is強制終了 = False Then
                    is終了OK = True
                End If
            End With
        Catch ex As Exception
            ' On an exception is終了OK stays False; Finally closes the progress dialog if it was
            ' created and restores the form in every case.
            MsgBox("請求計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
        Finally
            If dlg IsNot Nothing Then
                dlg.Close()
            End If
            Me.クライアントForm.Cursor = Cursors.Default
            Me.クライアントForm.Enabled = True
        End Try
        Return is終了OK
    End Function
    Private Sub calc請求計算(ByVal job As cデータ_請求手順定義, ByRef o計算結果_利用者リスト As List(Of c請求_利用者情報), ByRef o計算エラー_利用者リスト As List(Of cデータ_請求手順_利用者別), ByVal dlg As d請求計算_進行状況)
        ' Rows are selected by the job's 作成番号; single quotes are doubled so the value stays a
        ' string literal in the filter.
        Dim 請求対象_利用者リスト As cデータ_請求手順_利用者別() = _
                cデータ_基本.MakeList(Of cデータ_請求手順_利用者別)( _
                            "T_請求管理_請求手順_利用者別", String.Format("[作成番号] = '{0}'", Replace(CStr(job.作成番号), "'", "''")), "", "")

        Dim o_プランor実績 As en.プランまたは実績 = en.プランまたは実績.実績
        Dim d_対象年月 As Date = fc.d日付関係.西暦YM_Int2Date月初(job.対象年月)

        ' Japanese-era month label shown in the progress text for every user of this job.
        Dim s_対象年月 As String = fc.d日付関係.和暦YM(d_対象年月, False) & "分"
        Dim 利用者数 As Integer = 0

        '保険者番号 + _ + 被保険者番号 でソートする。
        Dim 保険者および被保険者番号() As String
        ReDim 保険者および被保険者番号(請求対象_利用者リスト.Length - 1)
        Dim i保険者および被保険者番号 As Integer = -1

        For Each 請求対象_利用者 As cデータ_請求手順_利用者別 In 請求対象_利用者リスト
            i保険者および被保険者番号 += 1

            保険者および被保険者番号(i保険者および被保険者番号) = Format(fc.ToInt(請求対象_利用者.保険者番号, False), "000000") & "_" & 請求対象_利用者.被保険者番号
            If 請求対象_利用者.Is予防 Then
                '予防・介護がかぶると困るので
                保険者および被保険者番号(i保険者および被保険者番号) = "1_" & 保険者および被保険者番号(i保険者および被保険者番号)
            Else
                保険者および被保険者番号(i保険者および被保険者番号) = "0_" & 保険者および被保険者番号(i保険者および被保険者番号)
            End If
        Next
        ' Array.Sort reorders the user array in step with the keys, so all 介護 users come before 予防
        ' users, then by insurer and insured number.
        Array.Sort(保険者および被保険者番号, 請求対象_利用者リスト)

        ' The shared name-to-insured-number table is rebuilt for this job's users before any form
        ' data is added.
        cV4_データ_様式_共通.Clear利用者氏名_被保険者番号_対応表()
        For Each 請求対象_利用者 As cデータ_請求手順_利用者別 In 請求対象_利用者リスト
            With 請求対象_利用者
                cV4_データ_様式_共通.Add利用者氏名_被保険者番号_対応表(.保険者番号, .被保険者番号, .氏名)
            End With
        Next

        With dlg.pbar進行状況
            .Value = .Minimum
            ' The maximum counts every loaded row, including users skipped below, while the
            ' counter advances only for users actually calculated.
            .Maximum = 請求対象_利用者リスト.Length
            .Refresh()
        End With
        dlg.lblMsg.Text = ""
        dlg.lblMsg.Refresh()

        For Each 請求対象_利用者 As cデータ_請求手順_利用者別 In 請求対象_利用者リスト
            Dim k As New c請求_利用者情報(en.請求計算方式.国保連請求_方式)
            With k
                Dim RIYOSYA As cCashRiyosya = mCashManager.Get利用者情報(請求対象_利用者.FK_利用者)
                Dim i_保険 As cCashHokensyo = RIYOSYA.GetHokensyoInf(d_対象年月, False, "")
                If True = fc.Is小規模多機能版_認証済み Then
                Else
                    ' In 包括 mode without 小規模多機能 certification, non-予防 users are skipped before
                    ' they are counted or shown.
                    If True = mIs包括支援_データ出力 Then
                        If False = i_保険.IsYobo Then
                            Continue For
                        End If
                    End If
                End If

                If dlg.Is強制終了 Then
                    Exit For
                End If

                利用者数 += 1
                With dlg
                    .lblMsg.Text = s_対象年月 & " (" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(利用者数), 3, False) & "/" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(dlg.pbar進行状況.Maximum), 3, False) & ")  " & 請求対象_利用者.氏名 & " さんを計算中です..."
                    .lblMsg.Refresh()

                    ' Math.Min keeps the value inside the bar's range, since assigning more than
                    ' Maximum would throw.
                    .pbar進行状況.Value = Math.Min(利用者数, .pbar進行状況.Maximum)
                    .pbar進行状況.Refresh()

                    ' Pumping messages lets the dialog repaint and lets its stop button set Is強制終了
                    ' during the loop.
                    fc._DoEvents()
                End With

                .請求年月_月初 = d_対象年月
                .給付管理_作成区分 = 請求対象_利用者.請求区分_様式１１_タイプ
                Dim i_初期DB読込み As en.請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ
                ' Only provisional or confirmed actuals are loaded for the user and month; the
                ' later steps all read what InitLoad puts on k.
                .InitLoad(請求対象_利用者.FK_利用者, .請求年月_月初, i_初期DB読込み, True)

                ' Public-expense and burden-reduction data are built for the month end, before the
                ' service lists that depend on them.
                .Make公費情報(.請求年月_月末, Nothing)
                .Make負担額減額(.請求年月_月末, Nothing)

                For Each db As c月間DB_データ In .DB月間実績_リスト
                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, db, en.プランまたは実績.実績)
                Next

                Dim is包括支援情報が有る As Boolean = False
                ' The per-service unit lists are initialised from the monthly actuals before the
                ' provision sheets and 別表 are built from them.
                .Makeサービス種類別単位数リスト初期化(.DB月間実績_リスト, .DB月単位情報_実績, .DB単位数管理実績_リスト)

                .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, en.プランまたは実績.実績, False)
                Dim ls提供票 As List(Of c請求_基本) = .実績_提供票リスト

                Dim ls別表 As List(Of c請求_基本) = .Make別表リスト(en.プランまたは実績.実績, is包括支援情報が有る, False)

                Dim s_単位数 As Integer = 0, s_金額 As Integer = 0
                Dim s_限度額対象単位数 As Integer = 0, s_限度額対象金額 As Integer = 0
                Dim s_限度額上の単位数 As Integer = 0, s_限度額上の金額 As Integer = 0
                Dim s_1単位単価 As Integer = 0
                Dim s_単位数_国保連対象外 As Integer = 0, s_金額_国保連対象外 As Integer = 0
                Dim s_減額単位数 As Integer = 0, s_減額金額 As Integer = 0

                Dim i単位数_計() As Integer
                ' Index 0 to 99 gives 100 slots for the per-category unit totals that Sum単位数_金額
                ' fills.
                ReDim i単位数_計(99)
                Dim ls_HSE加算 As List(Of c単位数管理DB_データ)
                ls_HSE加算 = Nothing
                ' The totals come back through the reference arguments; the 別表 list is then stored
                ' on k, where the form writers read it.
                .Sum単位数_金額(ls別表, _
                            i単位数_計, _
                            ls_HSE加算, _
                            s_単位数, s_金額, _
                            s_限度額対象単位数, s_限度額対象金額, _
                            s_限度額上の単位数, s_限度額上の金額, _
                            s_1単位単価, _
                            s_単位数_国保連対象外, s_金額_国保連対象外, _
                            s_減額単位数, s_減額金額, _
                            False)
                .実績_別表リスト = ls別表

                Dim is様式第二_書出し完了 As Boolean = False
                Dim is様式第七_書出し完了 As Boolean = False
                ' 様式第二 is skipped in 包括 output. The same call runs twice, with False for the 第二
                ' result and True for the 第七 result.
                If False = mIs包括支援_データ出力 AndAlso 請求対象_利用者.請求区分_様式２_区分 Then
                    is様式第二_書出し完了 = cデータ_様式第二.Add様式第二_利用者(False, k, .実績_別表リスト, Me.m国保連データ_リスト)
                    is様式第七_書出し完了 = cデータ_様式第二.Add様式第二_利用者(True, k, .実績_別表リスト, Me.m国保連データ_リスト)
                End If

                Dim is様式第十一_書出し完了 As Boolean = False
                Dim is様式第七ショートステイ等の月間書出し中 As Boolean = False

                ' 様式第十一 is written only when IsTajigyosyo is False. With 小規模多機能 certification it
                ' is always written; in 包括 mode only for 予防 users; otherwise only for non-予防
                ' users.
                If False = i_保険.IsTajigyosyo Then
                    If True = fc.Is小規模多機能版_認証済み Then
                    ElseIf True = mIs包括支援_データ出力 Then
                        If False = i_保険.IsYobo Then
                            GoTo 様式第十一_書出し終了
                        End If
                    Else
                        '通常の国保連請求では予防の給付管理票は作成しない
                        If True = i_保険.IsYobo Then
                            GoTo 様式第十一_書出し終了
                        End If
                    End If
                    ' The ShortStay flag is passed into Add and is checked afterward to decide
                    ' whether 様式第七 data is written.
                    is様式第十一_書出し完了 = cデータ_様式第十一.Add(is様式第七ショートステイ等の月間書出し中, k, 請求対象_利用者.請求区分_様式１１_タイプ, .実績_別表リスト, Me.m国保連データ_リスト)
様式第十一_書出し終了:
                End If 'If False = i_保険.IsTajigyosyo Then

                ' 様式第七 data is added from the month's 居宅介護支援 fields and the month-end plan 加算/減算
                ' codes only when the job requests it, the user is not IsTajigyosyo and the flag
                ' is set.
                If 請求対象_利用者.請求区分_様式７_区分 AndAlso False = i_保険.IsTajigyosyo Then
                    If is様式第七ショートステイ等の月間書出し中 Then
                        cデータ_様式第七.Add(k, k.DB月単位情報_実績.居宅介護支援費, k.DB月単位情報_実績.居宅介護支援_初回加算 _
                                                             , k.DB月単位情報_実績.H15_43_運営基準減算 _
                                                             , k.DB月単位情報_実績.退院_退所加算 _
                                                             , k.DB月単位情報_実績.認知症加算 _
                                                             , k.DB月単位情報_実績.独居高齢者加算 _
                                                             , k.DB月単位情報_実績.中山間地域_サービス提供加算 _
                                                             , k.DB月単位情報_実績.入院時連携加算 _
                                                             , k.DB月単位情報_実績.緊急時カンファレンス連携加算 _
                                                             , k.DB月単位情報_実績.複合型サービス連携加算 _
                                                             , k.DB月単位情報_実績.小規模多機能連携加算 _
                                                             , k.保険証情報.月末の居宅サービス計画_特定事業所加算区分 _
                                                             , k.保険証情報.月末の居宅サービス計画_中山間事業所加算区分 _
                                                             , k.保険証情報.月末の居宅サービス計画_集中減算区分 _
                                                             , Me.m国保連データ_リスト)
                    End If
                End If

                ' A user counts as billed if any form was written; otherwise the user goes to the
                ' zero-units handling.
                If is様式第二_書出し完了 = True OrElse is様式第七_書出し完了 = True Then
                    'エラーなし
                ElseIf is様式第十一_書出し完了 = True Then
                    'エラーなし
                ElseIf is様式第七ショートステイ等の月間書出し中 = True Then
                    '様式第11は作成済みなのでOK
                Else
                    GoTo 実績単位数が０の処理
                End If

                o計算結果_利用者リスト.Add(k)
                ' The jump skips the zero-units block, so a billed user is never also recorded as
                ' an error.
                GoTo 次の利用者
実績単位数が０の処理:
                請求対象_利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績単位数が０
                o計算エラー_利用者リスト.Add(請求対象_利用者)

                ' The missing-actuals message reaches the user only when the INI check switch is
                ' on; otherwise the user is dropped silently.
                If PropIni.IsDebug請求_伝送データチェックあり Then
                    Dim s As String = ""
                    s &= "■" & .氏名 & " " & fc.d日付関係.和暦YM(.請求年月_月初, False) & "分は実績データが無いので請求対象外です。"
                    請求計算エラーメッセージ_リスト.Add(s)
                End If

次の利用者:
            End With
        Next

    End Sub
    Private Function make請求履歴(ByVal i利用者リスト As List(Of c請求_利用者情報)) As Boolean
        Dim r As Boolean = False
        ' The user lock is held for the whole write; it is released on success and cancelled, with
        ' a log entry, on any exception.
        Dim cn As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            With cn
                ' One history object is reused for every saved row.
                Dim [new] As New cデータ_請求履歴

                For Each 国保連データ As cデータ_請求_国保連 In Me.m国保連データ_リスト
                    Dim s請求区分 As String = "一括"
                    For Each job As cデータ_請求手順定義 In Me.m請求JOBリスト
                        With job
                            ' A data set is 個別 if any job for the same month is marked other than
                            ' 一括; otherwise it stays 一括.
                            If fc.d日付関係.西暦YM_Int(国保連データ.請求対象年月) = .対象年月 Then
                                If "一括" = .一括または特定 Then
                                    '無視
                                Else
                                    s請求区分 = "個別"
                                    Exit For
                                End If
                            End If
                        End With
                    Next
                    ' A set that already has a 更新キー is skipped, so calling this again on the same
                    ' list adds no second history row.
                    If "" = 国保連データ.請求履歴_様式第二_更新キー And 0 < 国保連データ.様式第二_リスト.Count Then
                        ' Before each save, the history table is opened with a filter on a null
                        ' 更新キー.
                        .GetRs_Update("T_請求管理_請求履歴一覧", "[更新キー] Is Null")
                        With [new]
                            .該当者数 = 国保連データ.様式第二_リスト.Count
                            .請求対象年月 = 国保連データ.請求対象年月
                            .請求先 = CStr(IIf(mIs包括支援_データ出力, "包括支援センター", "国保連"))
                            .内容 = "給付明細書(提供)"
                            .事業所番号 = 国保連データ.事業所番号

                            .メモ = ""
                            If 0 < 国保連データ.様式第二_リスト.Count Then
                                .SetToコメント(国保連データ.様式第二_リスト)
                                ' 一括 memos give only the count. 個別 memos give the first name plus
                                ' the rest, so three entries give the first name followed by 他 2
                                ' 名.
                                If "一括" = s請求区分 Then
                                    .メモ = "【一括】" & 国保連データ.様式第二_リスト.Count & " 名"
                                Else
                                    .メモ = 国保連データ.様式第二_リスト(0).被保険者_氏名
                                    If 1 < 国保連データ.様式第二_リスト.Count Then
                                        .メモ &= " 他 " & 国保連データ.様式第二_リスト.Count - 1 & " 名"
                                    End If
                                End If
                            End If

                            ' After saving, the row's 更新キー is copied back to the data set; that is
                            ' what the empty-key test above relies on.
                            .SaveData_Ado(cn, True)
                            国保連データ.請求履歴_様式第二_更新キー = .更新キー
                        End With
                    End If
                    If "" = 国保連データ.請求履歴_様式第七_更新キー And 0 < 国保連データ.様式第七_リスト.Count Then
                        .GetRs_Update("T_請求管理_請求履歴一覧", "[更新キー] Is Null")
                        With [new]
                            .該当者数 = 国保連データ.様式第七_リスト.Count
                            .請求対象年月 = 国保連データ.請求対象年月
                            .請求先 = CStr(IIf(mIs包括支援_データ出力, "包括支援センター", "国保連"))
                            .内容 = "給付明細書(計画)"
                            .事業所番号 = 国保連データ.事業所番号

                            .メモ = ""
                            If 0 < 国保連データ.様式第七_リスト.Count Then
                                .SetToコメント(国保連データ.様式第七_リスト)
                                If "一括" = s請求区分 Then
                                    .メモ = "【一括】" & 国保連データ.様式第七_リスト.Count & " 名"
                                Else
                                    .メモ = 国保連データ.様式第七_リスト(0).被保険者_氏名
                                    If 1 < 国保連データ.様式第七_リスト.Count Then
                                        .メモ &= " 他 " & 国保連データ.様式第七_リスト.Count - 1 & " 名"
                                    End If
                                End If
                            End If

                            .SaveData_Ado(cn, True)
                            国保連データ.請求履歴_様式第七_更新キー = .更新キー
                        End With
                    End If
                    If "" = 国保連データ.請求履歴_様式第十一_更新キー And 0 < 国保連データ.様式第十一_リスト.Count Then
                        .GetRs_Update("T_請求管理_請求履歴一覧", "[更新キー] Is Null")
                        With [new]
                            .該当者数 = 国保連データ.様式第十一_リスト.Count
                            .請求対象年月 = 国保連データ.請求対象年月
                            .請求先 = CStr(IIf(mIs包括支援_データ出力, "包括支援センター", "国保連"))
                            .内容 = "給付管理票"
                            .事業所番号 = 国保連データ.事業所番号
                            ' Each 加算/減算 code is written from its third character on, and the name
                            ' or count text is then appended to this memo instead of replacing it.
                            .メモ = "事業所加算：" & Mid(国保連データ.居宅介護支援_事業所加算区分, 3) & _
                                " 中山間事業所加算：" & Mid(国保連データ.居宅介護支援_中山間事業所加算区分, 3) & _
                                " 減算：" & Mid(国保連データ.居宅介護支援_集中減算区分, 3)

                            If 0 < 国保連データ.様式第十一_リスト.Count Then
                                .SetToコメント(国保連データ.様式第十一_リスト)
                                If "一括" = s請求区分 Then
                                    .メモ &= "【一括】" & 国保連データ.様式第十一_リスト.Count & " 名"
                                Else
                                    .メモ &= " " & 国保連データ.様式第十一_リスト(0).被保険者_氏名
                                    If 1 < 国保連データ.様式第十一_リスト.Count Then
                                        .メモ &= " 他 " & 国保連データ.様式第十一_リスト.Count - 1 & " 名"
                                    End If
                                End If
                            End If

                            .SaveData_Ado(cn, True)
                            国保連データ.請求履歴_様式第十一_更新キー = .更新キー
                        End With
                    End If
                Next
            End With
            r = True
        Catch ex As Exception
            ' The error is recorded in PropLog, not shown in a message box, and the function
            ' returns False.
            PropLog.ErrCatchMsg = "請求計算 請求履歴の書出しでエラーが発生しました - " & ex.Message & vbCr & ex.StackTrace
        Finally
            If r Then
                mLock.UnLockDB(cn, "", Date.MinValue)
            Else
                mLock.CancelLockDB(cn)
                PropLog.ExceptionLog("請求画面.make請求履歴()：")
            End If
        End Try
        Return r
    End Function

#Region "請求計算を行った利用者の状態管理"

#End Region

End Class
