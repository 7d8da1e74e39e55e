' This dialog records the day's 〆 for a chosen set of users on 対象年月日, updates their 実績 rows, and
' then reruns billing for them. The caller fills 対象年月日 and 表示利用者_リスト before the form loads. Load
' then builds one checkable row per user with a preview of what will change. OK validates the
' input and runs db出欠席記録_追加 inside AdoObj_Upd.LockありのDB更新. That callback writes a 〆 record and
' rewrites or deletes the user's monthly 実績 rows. Afterwards s_Calc請求計算 runs for every user it
' collected. The checkbox handler keeps m選択対象件数 current, and isDataOK reads it.
Imports TelmeVik.c日常業務_サービス提供_通所系日付別設定

Public Class dlg本日の〆処理

    ''' <summary>
    ''' Target day. It is used for the label, for the stored 対象年月日, for the year-month key of the
    ''' monthly tables and for the date part of changed service times.
    ''' </summary>
    Public 対象年月日 As Date
    ''' <summary>
    ''' Must be set before Load. loadData adds one list row per element in this order, so a list
    ''' index here and a row index in My一覧SelectList1 refer to the same user.
    ''' </summary>
    Public 表示利用者_リスト As New List(Of c通所系日付別設定DataSet)


    ''' <summary>
    ''' Number of checked rows as of the last run of My一覧SelectList1_MyCheckBoxClick; isDataOK
    ''' refuses OK when it is 0.
    ''' </summary>
    Private m選択対象件数 As Integer
    ''' <summary>
    ''' Users whose rows loadData checked at first, so btn最初に戻す can restore that state.
    ''' </summary>
    Private m初期表示チェック済み利用者リスト As New List(Of c通所系日付別設定DataSet)
    ''' <summary>
    ''' User keys whose 実績 rows were rewritten or deleted during the locked update; OK runs billing
    ''' once per entry.
    ''' </summary>
    Private m実績データ更新後_請求計算利用者_リスト As New List(Of String)

    ''' <summary>
    ''' Order matters: validate, confirm, do the locked DB write, then bill. If the write fails the
    ''' dialog stays open. Once it succeeds, the dialog closes with OK even if billing errors or is
    ''' cancelled.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If isDataOK() = False Then
            Exit Sub
        End If
        If MsgBox("実績に反映しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The whole write runs as a callback that receives the cAdo from LockありのDB更新; a False
        ' result leaves the dialog open so the user can retry.
        If AdoObj_Upd.LockありのDB更新(AddressOf db出欠席記録_追加) = False Then
            MsgBox("データの更新に失敗しました。", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If 0 < m実績データ更新後_請求計算利用者_リスト.Count Then
            Dim f請求計算_進行状況 As New d請求計算_進行状況
            Try
                Using u As New cWaitカーソル(Me, True)
                    ' The cancel flag on the default progress form instance is cleared before the
                    ' loop and checked after each user's calculation.
                    My.Forms.d請求計算_進行状況.Is強制終了 = False
                    f請求計算_進行状況.Show()

                    With f請求計算_進行状況.pbar進行状況
                        .Minimum = 0
                        ' Maximum equals the user count and Value is set to the zero-based
                        ' position, so with 4 users the bar shows 0 to 3 while the loop runs.
                        .Maximum = m実績データ更新後_請求計算利用者_リスト.Count
                    End With

                    Dim cnt As Integer
                    For cnt = 0 To m実績データ更新後_請求計算利用者_リスト.Count - 1
                        f請求計算_進行状況.pbar進行状況.Value = cnt
                        _DoEvents()

                        If f請求計算_進行状況.pbar進行状況.Value = f請求計算_進行状況.pbar進行状況.Maximum Then
                            Exit For
                        End If

                        ' s_Calc請求計算 takes an array of user keys; each call bills a single user
                        ' for the month that starts at 月初(対象年月日), with cnt + 1 as the position.
                        Dim key(0) As String
                        key(0) = m実績データ更新後_請求計算利用者_リスト.Item(cnt)

                        '請求計算  ************************************************
                        Call c利用者_公費画面.s_Calc請求計算(key, _
                            fc.d日付関係.月初(Me.対象年月日), cnt + 1, _
                            f請求計算_進行状況, 2, Nothing, Nothing)

                        ' Answering Yes stops before the remaining users; answering No carries on
                        ' with the next one.
                        If My.Forms.d請求計算_進行状況.Is強制終了 Then
                            If MsgBox("キャンセルしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                                MsgBox("キャンセルしました。", MsgBoxStyle.Exclamation)
                                Exit For
                            End If
                        End If
                    Next
                    f請求計算_進行状況.Close()
                End Using

            Catch ex As Exception
                MsgBox("請求計算でエラーが発生しました。 - " & ex.Message, MsgBoxStyle.Critical)

            End Try

        End If

        ' Reached after success, after a billing exception or after a cancel, because the DB
        ' changes are already written.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure: reporter chosen, time text parseable as a
    ''' date, at least one row checked. The time check protects the CDate in db出欠席記録_追加.
    ''' </summary>
    Private Function isDataOK() As Boolean
        If "" = Me.MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください")
            Return False
        End If
        If Not (IsDate((Me.time記録日時.Text))) Then
            MsgBox("記録時間を設定してください。")
            Return False
        End If

        If 0 = m選択対象件数 Then
            MsgBox("一名以上選択してください。", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' For each checked row it finds the matching user by key and inserts a 〆 record. If the user
    ''' has a 実績スケジュール, it then reloads that schedule's monthly row, recomputes the bath, training
    ''' and time fields, and saves the row. If attendance is not 帰所, it deletes the row instead. It
    ''' always returns True.
    ''' </summary>
    Private Function db出欠席記録_追加(ByVal adoObj As cAdo) As Boolean
        ' Cleared first so a retried update does not carry keys from an earlier attempt into
        ' billing.
        m実績データ更新後_請求計算利用者_リスト.Clear()

        For Each work1 As c一覧ComboData In My一覧SelectList1.Items
            For Each work2 As c通所系日付別設定DataSet In Me.表示利用者_リスト
                If work1.内部キー <> work2.利用者キャッシュ.PK_Key Then
                    Continue For
                End If

                ' Exit For leaves only the inner search, so an unchecked row just moves on to the
                ' next list row.
                If work1.IsChecked = False Then Exit For


                Dim KJ As New cデータ_サービス開始終了記録
                With KJ
                    .更新キー = System.Guid.NewGuid.ToString
                    ' Service type comes from the first schedule present, in the order 実績, 予定, 週間.
                    ' With none of them, サービス種類 keeps its default.
                    If Not (work2.実績スケジュール Is Nothing) Then
                        .サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(work2.実績スケジュール)
                    ElseIf Not (work2.予定スケジュール Is Nothing) Then
                        .サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(work2.予定スケジュール)
                    ElseIf Not (work2.週間スケジュール Is Nothing) Then
                        .サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(work2.週間スケジュール)
                    End If
                    ._p設定画面ID = en.設定画面ID.デイ日別設定
                    .FK_利用者 = work1.内部キー
                    .氏名 = work2.利用者キャッシュ.simei
                    ._p記録区分 = en.サービス開始終了記録.〆
                    .対象年月日 = Me.対象年月日
                    ' Joins the chosen date with the time text; isDataOK has already checked that
                    ' the time text parses.
                    .記録日時 = CDate(d日付関係.西暦YMD(Me.date記録日時._My日付) & " " & Me.time記録日時.Text)
                    .メモ = "「本日の〆」"

                    .職員コード = Me.MyCombo職員情報1._Selected職員Key
                    .職員名 = TelmeVik.mCashManager.Get職員情報(.職員コード).氏名
                End With
                Dim data_出欠席記録 As cAdo

                'INSERT
                For Each data_出欠席記録 In New SelectAppend(cデータ_サービス開始終了記録._TBL名, adoObj)
                    KJ.SaveData_Ado(data_出欠席記録, True)
                Next

                '実績スケジュール
                If work2.実績スケジュール Is Nothing Then
                    Exit For
                End If

                Dim i実績_請求単位 As c請求_月単位情報 = Nothing
                ' Single quotes in the key are doubled for the SQL literal, so O'Neil becomes
                ' O''Neil. The Like pattern matches every 実績_メイン key that starts with the user
                ' key, an underscore and the year-month number.
                For Each data_実績管理_月次情報 As cAdo In New SelectUpdate( _
                    "T_実績管理_月単位情報", _
                    String.Format("[PK_実績_メイン] Like '{0}_{1}%'", work1.内部キー.Replace("'", "''"), d日付関係.西暦YM_Int(対象年月日)), _
                    adoObj)

                    ' The object is built from the user key and year-month alone, so any number of
                    ' matching rows gives the same result; it is later passed to Setサービスコード再計算.
                    i実績_請求単位 = New c請求_月単位情報(work1.内部キー, d日付関係.西暦YM_Int(対象年月日))

                Next
                If i実績_請求単位 Is Nothing Then
                    _Assert(False, String.Format("実績メインが存在しない {0}({1}) {2}", _
                        work2.利用者キャッシュ.simei, work2.利用者キャッシュ.PK_Key, d日付関係.和暦YM(Me.対象年月日, False)))
                End If

                ' Selects the monthly 居宅 row whose 更新キー equals the 実績 schedule's key, with the
                ' same quote doubling.
                For Each data_実績管理_月間_居宅 As cAdo In New SelectUpdate( _
                    "T_実績管理_居宅_月間", _
                    String.Format("[更新キー] = '{0}'", work2.実績スケジュール.更新キー.Replace("'", "''")), _
                    adoObj)

                    Dim i月間データ As New c月間DB_データ
                    i月間データ.LoadData_Ado(data_実績管理_月間_居宅, en.プランまたは実績.実績)

                    ' Unless Mid_指定文字直前まで(出欠席, vbCr) gives 帰所, the 実績 row is deleted and the user
                    ' is still queued so billing reflects the removal.
                    If Not ("帰所" = fc.s文字関係.Mid_指定文字直前まで(work2.出欠席, vbCr)) Then
                        data_実績管理_月間_居宅.Delete()
                        data_実績管理_月間_居宅.Update()
                        m実績データ更新後_請求計算利用者_リスト.Add(i月間データ.FK_利用者)
                        Continue For
                    End If

                    ' =====入浴加算
                    '入浴なしの場合、「対象_通所_入浴」を"なし"にする
                    Dim l入浴 As List(Of cデータ_入浴記録) = _
                        c通所系日付別設定DataSet.f_Find入浴記録リスト(work2.利用者キャッシュ.PK_Key)
                    ' With no bath record, 対象_通所_入浴 keeps its stored value. Only the first
                    ' record's 入浴実施 is compared, and an exact 未実施 forces 1.なし.
                    If 0 < l入浴.Count Then
                        If "未実施" = l入浴.Item(0).入浴実施 Then
                            i月間データ.対象_通所_入浴 = "1.なし"
                        Else
                            ' A value already converting to 2 is kept. Otherwise 2.あり is set only
                            ' when the facility's bath-care setting for this service type and
                            ' month converts to 2; any other setting leaves the value unchanged.
                            If 2 = fc.ToInt(i月間データ.対象_通所_入浴, False) Then
                                GoTo Skip1
                            End If
                            Dim cs事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(i月間データ.FK_サービス事業所)
                            Select Case 2 = fc.ToInt(cs事業所.f_Get事象優先_事業所体制_通所系_入浴介助体制(i月間データ.Intサービス種類, d日付関係.西暦YM_Int(Me.対象年月日), False), False)
                                Case False
                                    Exit Select
                                Case Else
                                    i月間データ.対象_通所_入浴 = "2.あり"
                            End Select
                        End If
                    End If
' Target of the jump above, taken when bath is already 2.
Skip1:
                    ' =====個別機能訓練加算
                    If 15 = i月間データ.Intサービス種類 _
                    OrElse 72 = i月間データ.Intサービス種類 _
                    OrElse 74 = i月間データ.Intサービス種類 Then
                        Dim l機能訓練 As List(Of cデータ_機能訓練記録01_基本) = _
                              c通所系日付別設定DataSet.f_Find機能訓練記録リスト(work2.利用者キャッシュ.PK_Key)
                        Dim s機能訓練加算を算定 As String = ""
                        ' Mid(…, 3) drops the first two characters, so a stored 2.xyz becomes xyz.
                        ' Without a record, or with PK 0, the text stays empty and the training
                        ' field is left as loaded.
                        If 0 < l機能訓練.Count AndAlso 0 < l機能訓練.Item(0).PK_機能訓練記録_基本 Then
                            s機能訓練加算を算定 = Mid(l機能訓練.Item(0).機能訓練加算を算定, 3)
                        End If
                        If "" = s機能訓練加算を算定 Then

                        Else
                            ' If the trimmed text converts to 1, that trimmed text is stored.
                            ' Otherwise the facility's individual-training setting decides: 1 or
                            ' below stores 1.なし, and higher stores the record's full untrimmed
                            ' value.
                            If 1 = fc.ToInt(s機能訓練加算を算定, False) Then
                                i月間データ.対象_15_機能訓練 = s機能訓練加算を算定

                            Else
                                Dim cs事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(i月間データ.FK_サービス事業所)
                                Select Case 1 >= fc.ToInt(cs事業所.f_Get事象優先_事業所体制_通所介護_個別機能訓練体制(i月間データ.Intサービス種類, d日付関係.西暦YM_Int(Me.対象年月日), False), False)
                                    Case True
                                        i月間データ.対象_15_機能訓練 = "1.なし"
                                    Case Else
                                        i月間データ.対象_15_機能訓練 = l機能訓練.Item(0).機能訓練加算を算定
                                End Select
                            End If
                        End If
                    End If

                    'サービス終了時間（「帰所」時間変更）
                    Dim l帰所 As List(Of cデータ_サービス開始終了記録) = _
                        c通所系日付別設定DataSet.f_Find出欠席記録リスト(work2.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() {en.サービス開始終了記録.終了})
                    ' Uses the last 終了 record. A changed time applies only when its start text is
                    ' not empty; both texts must then parse, or the assert fires instead.
                    If 0 < l帰所.Count Then
                        If "" <> l帰所.Item(l帰所.Count - 1).時間変更_開始時間 Then
                            If IsDate(l帰所.Item(l帰所.Count - 1).時間変更_開始時間) AndAlso _
                                IsDate(l帰所.Item(l帰所.Count - 1).時間変更_終了時間) Then

                                Dim sTime As String
                                sTime = d日付関係.西暦YMD(対象年月日) & " " & l帰所.Item(l帰所.Count - 1).時間変更_開始時間
                                ' Times are anchored to 対象年月日, not to the chosen record date, so a
                                ' start of 10:00 becomes 10:00 on the target day.
                                i月間データ.サービス開始日時 = CDate(sTime)
                                sTime = d日付関係.西暦YMD(対象年月日) & " " & l帰所.Item(l帰所.Count - 1).時間変更_終了時間
                                i月間データ.サービス終了日時 = CDate(sTime)

                                ' All three "・延" suffixes are stripped, then a single "・延１" is appended
                                ' when daily-life care applies, before the service code is recalculated.
                                i月間データ.対象_サービスコード名称 = Replace(i月間データ.対象_サービスコード名称, "・延１", "")
                                i月間データ.対象_サービスコード名称 = Replace(i月間データ.対象_サービスコード名称, "・延２", "")
                                i月間データ.対象_サービスコード名称 = Replace(i月間データ.対象_サービスコード名称, "・延３", "")
                                If l帰所.Item(l帰所.Count - 1).時間変更_日常生活上の世話 Then
                                    i月間データ.対象_サービスコード名称 &= "・延１"
                                End If

                                '再度サービスコードを算出する
                                i月間データ.Setサービスコード再計算(i実績_請求単位, work2.利用者キャッシュ)

                            Else
                                _Assert(False, String.Format("実績メインが存在しない {0}({1}) {2}", _
                                    work2.利用者キャッシュ.simei, work2.利用者キャッシュ.PK_Key, d日付関係.和暦YM(Me.対象年月日, False)))
                            End If
                        End If
                    End If

                    ' Saves the edited values back into the same row and commits that row before
                    ' queueing the user for billing.
                    i月間データ.SaveData_Ado(data_実績管理_月間_居宅, en.プランまたは実績.実績)
                    data_実績管理_月間_居宅.Update()
                    m実績データ更新後_請求計算利用者_リスト.Add(i月間データ.FK_利用者)
                Next
                ' Stops searching after the first matching user, so each checked row is processed
                ' at most once.
                Exit For
            Next
        Next

        Return True
    End Function
    ''' <summary>
    ''' Closes without writing anything.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgサービス開始終了設定_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Call initControls()
    End Sub

    ''' <summary>
    ''' Sets the defaults, then fills the list through loadData. The reporter starts as the
    ''' logged-in user.
    ''' </summary>
    Private Sub initControls()
        With Me
            .lbl対象年月日.Text = d日付関係.和暦YMD(Me.対象年月日, False)

            .MyCombo職員情報1._InitCombo()
            .MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
            ' Only the admin login can pick a different reporter; everyone else is fixed to
            ' themselves.
            .MyCombo職員情報1.Enabled = ("admin" = PropRes.LoginUserId)

            .date記録日時._My日付 = d日付関係.当日()
            .time記録日時.Text = d日付関係.時間HM(d日付関係.当日, False)

            If Run.MinorNo = en.タブシート_番号.日常業務_提供_通所介護日付別設定 Then
            End If

            ' Puts the checkbox at x = 1 before any rows are added; loadData then places its text
            ' columns by the header labels' Left positions.
            .My一覧SelectList1._CheckBox_X = 1
            .My一覧SelectList1._CreateCheckBox()

            .lbl件数.Text = ""
        End With

        '2.データ取得
        Call Me.loadData()
    End Sub

    ''' <summary>
    ''' Builds one row per user in 表示利用者_リスト, keeping the same order. Each row holds a leading text,
    ''' the shortened name, the attendance text with a done mark, and a preview of what OK would
    ''' change. Rows start checked exactly when is選択可能データ allows them.
    ''' </summary>
    Private Sub loadData()
        m初期表示チェック済み利用者リスト = New List(Of c通所系日付別設定DataSet)

        With Me.My一覧SelectList1
            ' Makes a checked row count as selected in the list control.
            .Isチェックされたら選択行とみなす = True

            Dim cBlack As Color = Color.Black

            ' BeginUpdate and EndUpdate batch the redraw while every row is added.
            .BeginUpdate()
            For Each work2 As c通所系日付別設定DataSet In 表示利用者_リスト
                Dim x As Integer
                Dim data As c一覧ComboData
                Dim b選択可能データ As Boolean = False
                Dim Is実績なのに該当日に予定がない As Boolean = False
                Dim s反映文字 As String

                x = 20
                'チェック
                b選択可能データ = Me.is選択可能データ(work2)
                ' Remembers the rows checked at first for btn最初に戻す.
                If b選択可能データ Then
                    m初期表示チェック済み利用者リスト.Add(work2)
                End If
                data = New c一覧ComboData(b選択可能データ, _
                                      "", "", _
                                      work2.利用者キャッシュ.PK_Key)
                s反映文字 = ""
                Dim cWork As Color = cBlack
                If Is実績なのに該当日に予定がない Then
                    If is選択可能データ(work2) = False Then
                        s反映文字 = ""
                    End If
                Else
                    s反映文字 = ""
                    cWork = cBlack
                End If
                data._MyAddItem(s反映文字, True, cWork, x)

                x = lbl氏名.Left
                data._MyAddItem(fc.s文字関係.Mid_半角文字数指定(work2.利用者キャッシュ.simei, 13, True), False, cBlack, x)

                '出欠席
                x = lbl出欠席.Left
                ' Carriage returns are removed for display. When the user has any record plus a 〆
                ' record, the enum name is appended, so 帰所 shows as 帰所(〆済).
                Dim s出欠席 As String = Replace(work2.出欠席, vbCr, "")

                Dim l帰所 As List(Of cデータ_サービス開始終了記録) = _
                    c通所系日付別設定DataSet.f_Find出欠席記録リスト(work2.利用者キャッシュ.PK_Key, Nothing)
                Dim l報告 As List(Of cデータ_サービス開始終了記録) = _
                    c通所系日付別設定DataSet.f_Find出欠席記録リスト(work2.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() {en.サービス開始終了記録.〆})

                If (1 <= l帰所.Count AndAlso 0 < l報告.Count) Then
                    s出欠席 &= "(" & l報告.Item(0)._p記録区分.ToString & "済" & ")"
                End If

                data._MyAddItem(s出欠席, False, cBlack, x)

                x = lbl反映.Left
                s反映文字 = ""
                ' The preview is built only for selectable rows; other rows show an empty column.
                If b選択可能データ Then

                    ' StrConv to narrow makes full-width キャンセル match ｷｬﾝｾﾙ. Cancelled, stopped or
                    ' absent users with a 実績 schedule preview as (実績を削除).
                    Select Case StrConv(work2.出欠席, vbNarrow)
                        Case "ｷｬﾝｾﾙ", "中止"
                            If Not (work2.実績スケジュール Is Nothing) Then
                                s反映文字 = "(実績を削除)"
                            End If

                        Case "欠席"
                            If Not (work2.実績スケジュール Is Nothing) Then
                                s反映文字 = "(実績を削除)"
                            End If

                        Case Else
                            Dim int1_サービス種類 As Integer = 0
                            Dim s1_事業所Key As String = ""
                            Dim s1_対象_通所_入浴 As String = ""
                            s反映文字 = ""
                            If Not (work2.実績スケジュール Is Nothing) Then
                                int1_サービス種類 = work2.実績スケジュール.Intサービス種類
                                s1_事業所Key = work2.実績スケジュール.FK_サービス事業所
                                s1_対象_通所_入浴 = work2.実績スケジュール.対象_通所_入浴
                            End If
                            Dim l帰所2 As List(Of cデータ_サービス開始終了記録) = _
                                    c通所系日付別設定DataSet.f_Find出欠席記録リスト(work2.利用者キャッシュ.PK_Key, Nothing)

                            ' For these two service types only a time change is previewed, and
                            ' only when the first record is 終了 with both time texts parseable.
                            If (65 = int1_サービス種類 OrElse 66 = int1_サービス種類) _
                            Then
                                s反映文字 = ""
                                If work2.実績スケジュール Is Nothing Then
                                Else
                                    If 0 < l帰所2.Count AndAlso _
                                        l帰所2.Item(0)._p記録区分 = en.サービス開始終了記録.終了 Then

                                        '「帰所」時間変更
                                        If IsDate(l帰所2.Item(0).時間変更_開始時間) AndAlso _
                                            IsDate(l帰所2.Item(0).時間変更_終了時間) Then

                                            s反映文字 &= "時間変更あり"
                                        End If
                                    End If

                                End If

                            Else
                                Dim cs事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(s1_事業所Key)
                                ' A 実績 schedule with a service type but no facility key asserts
                                ' and skips the preview.
                                If (0 < int1_サービス種類) AndAlso _
                                    "" = cs事業所.PK_サービス事業者 Then
                                    _Assert(False, "サービス事業所Keyが未設定？")
                                    GoTo skip1
                                End If

                                Dim l入浴 As List(Of cデータ_入浴記録) = _
                                    c通所系日付別設定DataSet.f_Find入浴記録リスト(work2.利用者キャッシュ.PK_Key)

                                ' Without a 実績 schedule the label depends only on records: none
                                ' gives (入浴記録なし), and a first record of 欠席 gives (実績を削除).
                                If work2.実績スケジュール Is Nothing Then
                                    'スケジュールなしの場合
                                    If 0 = l帰所2.Count Then
                                        s反映文字 = "(入浴記録なし)"
                                    Else
                                        Select Case l帰所2.Item(0)._p記録区分
                                            Case en.サービス開始終了記録.欠席
                                                s反映文字 = "(実績を削除)"
                                        End Select
                                    End If
                                    GoTo skip1
                                End If

                                'スケジュールありの場合
                                If 0 < l帰所2.Count _
                                AndAlso l帰所2.Item(0)._p記録区分 = en.サービス開始終了記録.欠席 Then
                                    s反映文字 = "(実績を削除)"
                                Else
                                    ' Schedules outside insurance get no add-on preview. Otherwise
                                    ' the label starts with 「入浴介助加算」 and ends with なし or あり, or it
                                    ' becomes (入浴記録なし).
                                    If Not (work2.実績スケジュール.Is保険外_スケジュール) Then
                                        s反映文字 = "「入浴介助加算」"

                                        If 0 = l入浴.Count Then
                                            s反映文字 = "(入浴記録なし)"
                                        Else
                                            ' Unlike the save, the preview looks at the last bath
                                            ' record and accepts 未実施 anywhere in its text.
                                            If 0 < InStr(l入浴.Item(l入浴.Count - 1).入浴実施, "未実施") Then
                                                s反映文字 &= "なし"

                                            ElseIf 2 = fc.ToInt(work2.実績スケジュール.対象_通所_入浴, False) Then
                                                s反映文字 &= "あり"

                                            Else
                                                Select Case 2 = fc.ToInt(cs事業所.f_Get事象優先_事業所体制_通所系_入浴介助体制(work2.実績スケジュール.Intサービス種類, d日付関係.西暦YM_Int(Me.対象年月日), False), False)
                                                    Case False
                                                        s反映文字 &= "なし"
                                                    Case Else
                                                        s反映文字 &= "あり"
                                                End Select
                                            End If
                                        End If

                                        ' =======個別機能訓練加算
                                        Dim s_機能訓練 As String = ""
                                        ' Training preview for the same three service types as the
                                        ' save. No valid record shows (訓練記録なし); a stored value
                                        ' converting to 1 or below, or a facility setting of 1 or
                                        ' below, shows なし.
                                        If 15 = work2.実績スケジュール.Intサービス種類 _
                                        OrElse 72 = work2.実績スケジュール.Intサービス種類 _
                                        OrElse 74 = work2.実績スケジュール.Intサービス種類 Then

                                            s_機能訓練 = "「機能訓練加算」"

                                            Dim l機能訓練 As List(Of cデータ_機能訓練記録01_基本) = _
                                            c通所系日付別設定DataSet.f_Find機能訓練記録リスト(work2.利用者キャッシュ.PK_Key)

                                            If 0 = l機能訓練.Count _
                                            OrElse 0 = l機能訓練.Item(0).PK_機能訓練記録_基本 Then
                                                s_機能訓練 = "(訓練記録なし)"

                                            Else
                                                If 1 >= fc.ToInt(l機能訓練.Item(0).機能訓練加算を算定, False) Then
                                                    s_機能訓練 &= "なし"
                                                Else
                                                    Select Case 1 >= fc.ToInt(cs事業所.f_Get事象優先_事業所体制_通所介護_個別機能訓練体制(work2.実績スケジュール.Intサービス種類, _
                                                                                                                  d日付関係.西暦YM_Int(Me.対象年月日), False), False)
                                                        Case True
                                                            s_機能訓練 &= "なし"
                                                        Case Else
                                                            s_機能訓練 &= Mid(l機能訓練.Item(0).機能訓練加算を算定, 3)
                                                    End Select
                                                End If
                                            End If
                                            s反映文字 &= s_機能訓練
                                        End If

                                    End If
                                End If
                                If 0 < l帰所2.Count _
                                AndAlso l帰所2.Item(0)._p記録区分 = en.サービス開始終了記録.終了 Then
                                    If IsDate(l帰所2.Item(0).時間変更_開始時間) AndAlso _
                                        IsDate(l帰所2.Item(0).時間変更_終了時間) Then

                                        ' Parts are joined with ・, so a full label can read
                                        ' 「入浴介助加算」あり「機能訓練加算」なし・時間変更あり.
                                        If "" <> s反映文字 Then
                                            s反映文字 &= "・"
                                        End If
                                        s反映文字 &= "時間変更あり"
                                    End If
                                End If
skip1:
                            End If


                    End Select

                End If

                data._MyAddItem(s反映文字, False, cBlack, x)

                .Items.Add(data)
            Next
            .EndUpdate()

            ' An index of -1 skips the per-row check and only recounts, which sets lbl件数 for the
            ' first display.
            Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
        End With
    End Sub

    ''' <summary>
    ''' Index is the clicked row, or -1 for a plain recount. A checked row is looked up in 表示利用者_リスト
    ''' at the same index, which relies on loadData's order.
    ''' </summary>
    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        If 0 <= Index Then
            ' A row that is not selectable is unchecked again after a message. The early exit
            ' leaves the count as it was, since that row ends unchecked.
            If My一覧SelectList1.List.Item(Index).IsChecked Then
                Dim work利用者 As c通所系日付別設定DataSet = 表示利用者_リスト.Item(Index)
                If is選択可能データ(work利用者) Then
                Else
                    MsgBox("「" & My一覧SelectList1.List.Item(Index).表示テキスト情報(3).表示テキスト & "」の" & work利用者.利用者キャッシュ.simei & "さんは選択できません。")
                    My一覧SelectList1.List.Item(Index).IsChecked = False
                    Exit Sub
                End If
            End If
        End If

        m選択対象件数 = 0
        Dim indexNoCheck As Integer = 0
        Dim index未記録 As Integer = 0
        Dim index一部記録 As Integer = 0
        Dim index口腔 As Integer = 0
        For Each w_利用者 As c一覧ComboData In My一覧SelectList1.Items
            If w_利用者.IsChecked Then
                m選択対象件数 += 1
            Else
                indexNoCheck += 1
            End If
        Next
        ' Shows checked and total rows, for example 3名 / 全 10名.
        lbl件数.Text = String.Format("{0}名 / 全 {1}名", m選択対象件数, My一覧SelectList1.Items.Count)
    End Sub


    ''' <summary>
    ''' Holding Shift makes any user selectable. Otherwise the user needs at least one record, the
    ''' first record must not be 開始, 〆 or 未定義, and no 〆 record may exist yet. A user whose first
    ''' record is 終了 is selectable until OK has written a 〆 record for them.
    ''' </summary>
    Private Function is選択可能データ(ByVal item As c通所系日付別設定DataSet) As Boolean
        If My.Computer.Keyboard.ShiftKeyDown Then
            Return True
        End If
        Dim l報告 As List(Of cデータ_サービス開始終了記録) = _
            c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, Nothing)
        Dim ls開始時間 As List(Of cデータ_サービス開始終了記録) = _
            c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() {en.サービス開始終了記録.〆})

        If 1 <= l報告.Count _
        AndAlso Not (l報告.Item(0)._p記録区分 = en.サービス開始終了記録.開始) _
        AndAlso Not (l報告.Item(0)._p記録区分 = en.サービス開始終了記録.〆) _
        AndAlso Not (l報告.Item(0)._p記録区分 = en.サービス開始終了記録.未定義) Then

            If 0 < ls開始時間.Count Then
                Return False
            End If
            Return True
        End If
        Return False
    End Function

    Private Sub btn全員を選択Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn全員を選択.Click
        Const csCLEARのテキスト As String = "はずす"
        ' When the button text contains はずす, every row is unchecked; otherwise each row is checked
        ' exactly when its user is selectable. Rows without a matching user end unchecked.
        Dim bPro As Boolean = 0 < InStr(btn全員を選択.Text, csCLEARのテキスト)

        For Each w_利用者 As c一覧ComboData In My一覧SelectList1.Items
            Dim bisSelceted As Boolean = False
            For Each key As c通所系日付別設定DataSet In 表示利用者_リスト
                If w_利用者.内部キー = key.利用者キャッシュ.PK_Key Then
                    bisSelceted = If(bPro, False, is選択可能データ(key))
                    Exit For
                End If
            Next
            w_利用者.IsChecked = bisSelceted

        Next

        ' Refresh redraws the boxes that were set in code.
        My一覧SelectList1.Refresh()
        ' Passing -1 only recounts, since only selectable rows were set checked.
        Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
    End Sub

    ''' <summary>
    ''' After confirmation, checks exactly the rows whose users were checked when the list was first
    ''' loaded, then recounts.
    ''' </summary>
    Private Sub btn最初に戻すClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn最初に戻す.Click
        If MsgBox("最初の選択状態に戻しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        For Each w_利用者 As c一覧ComboData In My一覧SelectList1.Items
            Dim bisSelceted As Boolean = False
            For Each key As c通所系日付別設定DataSet In m初期表示チェック済み利用者リスト
                If w_利用者.内部キー = key.利用者キャッシュ.PK_Key Then
                    bisSelceted = True
                    Exit For
                End If
            Next
            w_利用者.IsChecked = bisSelceted

        Next

        My一覧SelectList1.Refresh()
        Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
    End Sub


End Class
