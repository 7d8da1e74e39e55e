''' <summary>
''' A dialog that copies each listed care recipient's previous-month schedule into the target month
''' as a new plan, and optionally as actual records. On Load, s_create利用者リスト builds one c月展開用_利用者
''' per recipient that passes the certificate check and the caller-set filter fields.
''' s_addInf月展開データ_リスト then reads last month's tables, decides what can be carried over and which
''' comment each row shows, and returns the sorted candidates that fill the checklist. Each checkbox
''' event rebuilds 選択済み_FK_利用者_リスト and m更新対象_利用者データ_リスト from the list's check states. OK confirms
''' the counts, then f_saveData runs f_updateProc as a locked DB update that deletes and rewrites
''' the target month's rows for each selected recipient, and then recalculates billing.
''' </summary>
Public Class dスケジュールの一括月展開_居宅版専用

    ''' <summary>
    ''' Target month as a YYYYMM integer, read in Load, so it must be set before the form is shown;
    ''' for example 202404 makes every "previous month" step below resolve to 202403.
    ''' </summary>
    Public 対象年月YYYYMM_Int As Integer

    ''' <summary>null または "" の場合は、支援区分の条件なし</summary>
    Public 支援_ケアマネジャー_コード As String
    ''' <summary>null または "" の場合は、支援事業所による条件なし</summary>
    Public 提供_FK_支援事業所 As String

    ''' <summary>
    ''' Kana filter in s_create利用者リスト: it is applied only when above 1, and it keeps a recipient
    ''' whose _よみインデックス equals よみ - 1, so よみ = 3 keeps index 2; 0 or 1 applies no filter.
    ''' </summary>
    Public よみ As Integer
    ''' <summary>
    ''' Filter on the month-end certificate: 0 applies no filter, 1 drops recipients whose
    ''' certificate IsYobo, 2 drops those whose certificate is not IsYobo; a certificate with an
    ''' empty Yokaigodo is never dropped by this test.
    ''' </summary>
    Public Is居宅予防 As Integer

    ''' <summary>
    ''' Cleared and refilled by My一覧SelectList1_MyCheckBoxClick from the rows checked in the list;
    ''' OK_Button_Click refuses to proceed while it is empty, and f_saveData passes it to the
    ''' billing recalculation.
    ''' </summary>
    Public 選択済み_FK_利用者_リスト As New List(Of String) ' PK_Key

    ''' <summary>
    ''' Replaced by the ByRef output of s_addInf月展開データ_リスト in Load; holds only recipients that have
    ''' something to copy, already sorted, and Load copies it into m画面表示用_利用者リスト.
    ''' </summary>
    Private m初期表示チェック済み利用者リスト As New Dictionary(Of String, c月展開用_利用者)
    ''' <summary>全利用者の月展開データ -> c月展開用_利用者</summary>
    Private m全利用者_月展開データ_リスト As New Dictionary(Of String, c月展開用_利用者)
    ''' <summary>画面表示用 -> c月展開用_利用者</summary>
    Private m画面表示用_利用者リスト As New Dictionary(Of String, c月展開用_利用者)

    ''' <summary>
    ''' Snapshot of the checkbox taken in OK_Button_Click; f_updateProc and f_saveData read it to
    ''' decide whether actual records are written, whether the plan header is saved as 確定, and
    ''' whether the medical recalculation runs.
    ''' </summary>
    Private mIs実績にも反映 As Boolean
    ''' <summary>
    ''' Created in Load before any list is built, because s_addInf月展開データ_リスト calls its
    ''' check前月のスケジュール, f_updateProc calls its update対象月のスケジュール per recipient, and OK shows its
    ''' message after saving.
    ''' </summary>
    Private a医療_前月からの一括スケジュール複写Manager As c医療_前月からの一括スケジュール複写Manager
    ''' <summary>
    ''' Exists only while f_saveData runs; f_updateProc writes to its progress bar and label without
    ''' a null check, so f_updateProc must only be reached through f_saveData.
    ''' </summary>
    Private dlg進行状況 As d請求計算_進行状況
    ''' <summary>更新対象として選択された利用者のデータ -> c月展開用_利用者</summary>
    Private m更新対象_利用者データ_リスト As Dictionary(Of String, c月展開用_利用者)
    ''' <summary>
    ''' Number of selected recipients whose medical monthly header has a non-empty FK_利用者;
    ''' recomputed on every checkbox event, it sets the progress bar maximum and gates the medical
    ''' recalculation in f_saveData.
    ''' </summary>
    Private m医療訪問看護_人数 As Integer

    ''' <summary>
    ''' The order matters: the manager gets the target month first, the candidate list is built
    ''' next, s_addInf月展開データ_リスト enriches it and returns the displayable subset, and only then are
    ''' the rows drawn.
    ''' </summary>
    Private Sub d実績の一括月展開_居宅版専用_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.a医療_前月からの一括スケジュール複写Manager = New c医療_前月からの一括スケジュール複写Manager
        Me.a医療_前月からの一括スケジュール複写Manager.対象年月YYYYMM_Int = Me.対象年月YYYYMM_Int

        With Me
            .My一覧SelectList1._CheckBox_X = 1
            .My一覧SelectList1._CreateCheckBox()
            .lbl件数.Text = ""
            .lbl対象年月.Text = fc.d日付関係.和暦YM(fc.d日付関係.月初(Me.対象年月YYYYMM_Int), False) & "の予定を前月データから複写します。"
            ' Restores the last "also reflect to actuals" choice stored in PropIni; OK writes it
            ' back.
            .chk実績にも反映する.Checked = PropIni.Is予定一覧_前月からの一括月展開
        End With

        ' In 居宅支援 mode only own-office recipients are kept; the flag reaches
        ' skipInsert表示リストby被保険者証 through s_create利用者リスト.
        Dim is自社のみ As Boolean = fc.Is居宅支援モード


        ' 前月データ -> c月展開用_利用者 リストの作成

        s_create利用者リスト(is自社のみ, 対象年月YYYYMM_Int, m全利用者_月展開データ_リスト)

        ' Fills every candidate's previous-month data and flags in place and hands back a new
        ' dictionary through the ByRef parameter, so the field object created at declaration is
        ' discarded here.
        s_addInf月展開データ_リスト(対象年月YYYYMM_Int, m全利用者_月展開データ_リスト, m初期表示チェック済み利用者リスト)

        ' 画面表示用リスト
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In m初期表示チェック済み利用者リスト
            ' The display dictionary gets the same c月展開用_利用者 instances, so flags changed through
            ' the list (default check state) are seen by all three dictionaries.
            m画面表示用_利用者リスト.Add(kvp.Key, kvp.Value)
        Next kvp

        s_make一覧表示リスト()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Guards on the selection list only; the list is kept current by
        ' My一覧SelectList1_MyCheckBoxClick.
        If 0 = 選択済み_FK_利用者_リスト.Count Then
            MsgBox("利用者が選択されていません。")
            Exit Sub
        End If

        ' Both the field and PropIni are written before the confirmation box, so the ini keeps the
        ' checkbox state even when the user answers No.
        mIs実績にも反映 = Me.chk実績にも反映する.Checked
        PropIni.Is予定一覧_前月からの一括月展開 = Me.chk実績にも反映する.Checked

        ' ----------------------------------------
        ' 前月複写オプションによる処理
        ' ----------------------------------------

        ' 処理する予定の件数算出
        Dim gen新規作成 As Integer = 0
        Dim gen再作成 As Integer = 0

        Dim m As c月展開用_利用者 = Nothing
        ' Counts new versus rebuilt plans from Is当月分が既に存在する; a selected key missing from
        ' m全利用者_月展開データ_リスト is skipped here but still counted in the total. For example, 3 selected
        ' with 1 already planned gives 新規作成 2 and 再作成 1.
        For Each id As String In 選択済み_FK_利用者_リスト
            m = Nothing
            If Not m全利用者_月展開データ_リスト.TryGetValue(id, m) Then Continue For

            If m.Is当月分が既に存在する Then
                gen再作成 += 1
            Else
                gen新規作成 += 1
            End If
        Next


        Dim msg As String
        ' The third placeholder adds "・実績" only when actuals are reflected, so the message names
        ' the plan alone otherwise.
        msg = String.Format("{0}名分、{1}の予定{2}を前月データから複写します。", 選択済み_FK_利用者_リスト.Count, fc.d日付関係.和暦YM(fc.d日付関係.月初(Me.対象年月YYYYMM_Int), False), CStr(IIf(Me.mIs実績にも反映, "・実績", "")))


        msg &= vbCr
        msg &= vbCr & String.Format("新規作成：{0}名", gen新規作成)
        msg &= vbCr & String.Format("再作成　：{0}名", gen再作成)

        msg &= vbCr & vbCr & "よろしいですか？"
        If MsgBoxResult.No = MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.Exclamation) Then Exit Sub

        ' PropIni now holds the same value as mIs実績にも反映, so this block runs only when actuals
        ' would be written.
        If PropIni.Is予定一覧_前月からの一括月展開 Then
            ' 実績を作成できない利用者の確認
            For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In m更新対象_利用者データ_リスト
                Dim item As c月展開用_利用者 = kvp.Value
                If item.Is医療_指示書期間なしのため実績作成不可 = True Then
                    If MsgBox("(医療)指示書期間が当月に含まれないので、予定のみ作成します。" & vbCr & vbCr & "利用者名- " & item.cr.simei & " さん" & vbCr & "続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    Exit For
                ElseIf item.Is医療_指示書期間外医療あり実績作成不可 = True Then
                    If MsgBox("(医療)指示書期間外に医療のスケジュールが存在するため、予定のみ作成します。" & vbCr & vbCr & "利用者名- " & item.cr.simei & " さん" & vbCr & "続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    Exit For
                End If
            Next
        End If

        ' ****************************************
        ' データの保存
        ' ****************************************

        If f_saveData() = False Then
            MsgBox("更新に失敗しました。")
            Exit Sub
        End If

        ' ****************************************
        ' 終了処理
        ' ****************************************

        MsgBox(String.Format("{0} 名分、{1}の予定{2}を一括複写しました。", 選択済み_FK_利用者_リスト.Count, fc.d日付関係.和暦YM(fc.d日付関係.月初(Me.対象年月YYYYMM_Int), False), CStr(IIf(Me.mIs実績にも反映, "・実績", ""))))

        ' **********************
        ' 4月改正関係のメッセージ
        ' **********************
        a医療_前月からの一括スケジュール複写Manager.showH26年改正_3月から4月複写時の注意メッセージ()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds one work item per valid cached recipient. Each item gets its previous-month
    ''' certificate presence, the current-month certificate and medical coverage, a comment and a
    ''' non-copyable flag, and is then narrowed by the public filter fields. Only items passing
    ''' every filter are added, keyed by PK_Key.
    ''' </summary>
    Private Sub s_create利用者リスト(ByVal is自社のみ As Boolean, _
                                    ByVal i対象年月YYYYMM_Int As Integer, _
                                    ByVal o全利用者_月展開データ_リスト As Dictionary(Of String, c月展開用_利用者))

        ' The output is cleared first, so calling this twice rebuilds the list rather than merging
        ' into it.
        o全利用者_月展開データ_リスト.Clear()

        For Each riyo As cCashRiyosya In mCashManager.mRiyosya
            ' Null entries and recipients whose IsYuko is False are never listed.
            If riyo Is Nothing Then Continue For
            If riyo.IsYuko = False Then Continue For

            Dim item As c月展開用_利用者 = Nothing
            ' A PK_Key already in the output is left as first built, so a duplicate entry in the
            ' cache is ignored.
            If o全利用者_月展開データ_リスト.TryGetValue(riyo.PK_Key, item) Then
                ' すでに作成済み
            Else
                item = New c月展開用_利用者

                With item
                    .cr = riyo
                    ' 前月の年月
                    Dim i前月年月 As Integer = _
                            fc.d日付関係.西暦YM_Int( _
                                    fc.d日付関係.翌月または前月( _
                                            fc.d日付関係.月初(i対象年月YYYYMM_Int), _
                                            -1))


                    ' 前月情報 チェック
                    ' 前月の時点で被保険者証があるかどうか

                    Dim hoken前月 As cCashHokensyo = Nothing
                    Dim Is前月の介護保険証あり As Boolean = False
                    Dim Is前月の医療保険証あり As Boolean = False
                    Dim strTmp As String
                    ' With the previous-month check off, an empty return means a care certificate
                    ' exists with no mid-month category change; any message sends the code to look
                    ' for medical insurance or medical public expense instead. This call also
                    ' rewrites the day fields (当月_月初日付, 要介護度_日別 and so on), and it sets Is被保険者証なし
                    ' when no certificate is found, because the medical flag is still False at
                    ' this point.
                    strTmp = .f_set区分変更情報(i前月年月, hoken前月, False)
                    If "" = strTmp Then
                        Is前月の介護保険証あり = True
                    Else
                        Dim lst前月被保 As List(Of cデータ_利用者_医療保険_被保) = .cr.GetHokensyoInf_IryoN(fc.d日付関係.西暦YM_Int2Date月初(i前月年月))
                        If lst前月被保 IsNot Nothing AndAlso 0 < lst前月被保.Count Then
                            Is前月の医療保険証あり = True
                        Else
                            ' Public expense is checked only when no medical insurance certificate
                            ' is found; either one marks the previous month as medically covered.
                            Dim lst前月公費 As List(Of cデータ_利用者_医療保険_公費) = .cr.GetKohiInf_IryoN(fc.d日付関係.西暦YM_Int2Date月初(i前月年月), Date.MinValue, 190001)
                            If lst前月公費 IsNot Nothing AndAlso 0 < lst前月公費.Count Then
                                Is前月の医療保険証あり = True
                            End If
                        End If
                    End If

                    ' 当月情報

                    Dim hoken月末 As cCashHokensyo = Nothing
                    Dim strMsg As String

                    ' Current-month call with the previous-month comparison on: it returns a
                    ' mid-month change message, "被保険者証なし", a previous/current category mismatch,
                    ' or "", and hands back the certificate valid at month end, or at the service
                    ' end date when service ends this month.
                    strMsg = .f_set区分変更情報(i対象年月YYYYMM_Int, hoken月末, True)

                    ' hoken月末 is dereferenced without a null check; the other-office flag comes
                    ' from the month-end certificate.
                    .Is他社 = hoken月末.IsTajigyosyo

                    ' Own office needs both a certificate not flagged other-office and a non-empty
                    ' HihoNo; a recipient with no certificate number is neither own nor other.
                    .Is自社 = (.Is他社 = False AndAlso "" <> hoken月末.HihoNo)

                    ' 医療保険
                    Dim lst当月被保 As List(Of cデータ_利用者_医療保険_被保) = .cr.GetHokensyoInf_IryoN(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int))
                    If lst当月被保 IsNot Nothing AndAlso 0 < lst当月被保.Count Then
                        .Is医療_被保険者証または公費あり = True
                    Else
                        Dim lst当月公費 As List(Of cデータ_利用者_医療保険_公費) = .cr.GetKohiInf_IryoN(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int), Date.MinValue, 190001)
                        If lst当月公費 IsNot Nothing AndAlso 0 < lst当月公費.Count Then
                            .Is医療_被保険者証または公費あり = True
                        End If
                    End If

                    ' チェック
                    If .skipInsert表示リストby被保険者証(is自社のみ, Is前月の介護保険証あり, Is前月の医療保険証あり, hoken前月, strMsg) Then
                        System.Diagnostics.Debug.Print("一括複写　リストに表示しない利用者：" & item.ToString)
                        Continue For
                    End If

                    '中止
                    If Not mAdo.isNullDate(.cr.ServiceSyuryoBi) AndAlso .cr.ServiceSyuryoBi < fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int) Then
                        strMsg = String.Concat("サービスの中止(", fc.d日付関係.和暦YMD(.cr.ServiceSyuryoBi, False), " 理由：", .cr.serviceSyuryoRiyu, ")")
                    End If

                    ' Any remaining message marks the recipient as having a category problem,
                    ' which s_reset月展開_不可 later treats as non-copyable.
                    .Is要支援と要介護 = (Not strMsg = "")
                    ' Every item starts non-copyable. Only s_reset月展開_不可, called when a
                    ' previous-month schedule is found, can clear the flag, so recipients with
                    ' nothing to carry over stay blocked.
                    .Is月展開_不可 = True

                    ' Because Is月展開_不可 was just set True, this branch depends only on strMsg: a
                    ' current-month message gets the 【当月】 tag, and otherwise the previous month is
                    ' checked for a category change.
                    If Not strMsg = "" AndAlso .Is月展開_不可 Then
                        strMsg = "【当月】" & strMsg
                    Else
                        ' 前月区分変更　チェック
                        Dim hoken前月2 As cCashHokensyo = Nothing
                        ' The day before the target month's first day resolves to the previous
                        ' month's YM; for 202404 this is 20240331, giving 202403. This call
                        ' overwrites the day fields again, so after it they describe the previous
                        ' month.
                        strMsg = .f_set区分変更情報( _
                                    fc.d日付関係.西暦YM_Int( _
                                            fc.d日付関係.翌日または前日(fc.d日付関係.月初(i対象年月YYYYMM_Int), -1)), _
                                    hoken前月2, False)

                        .Is要支援と要介護 = (Not strMsg = "")

                        ' 前月区分変更 チェックあり
                        If Not strMsg = "" AndAlso .Is月展開_不可 Then
                            ' A previous-month change message is tagged 【前月】; an empty result
                            ' leaves the comment empty.
                            strMsg = "【前月】" & strMsg
                        End If
                    End If
                    ' The comment drives both the row text and s_reset月展開_不可, which treats any
                    ' non-empty comment as blocking.
                    .コメント = strMsg

                    ' 条件で絞り込む

                    ' ケアマネジャー
                    If "" <> 支援_ケアマネジャー_コード Then
                        ' 選択しているケアマネジャーによる絞り込み
                        If 支援_ケアマネジャー_コード <> .cr.TantosyaId Then Continue For
                    End If

                    ' 事業所による絞込み
                    If "" <> 提供_FK_支援事業所 Then
                        ' 選択している事業所による絞り込み
                        If Not (hoken月末 Is Nothing) AndAlso "" <> hoken月末.SiteiJigyosyoNo43_Jno Then
                            Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(提供_FK_支援事業所)
                            If jigyo.事業所番号 <> hoken月末.SiteiJigyosyoNo43_Jno Then Continue For
                        End If
                    End If

                    ' よみがな
                    If 1 < よみ Then
                        If fc._よみインデックス(.cr.simeiKana) <> よみ - 1 Then Continue For
                    End If

                    ' 居宅予防
                    If 0 < Me.Is居宅予防 Then
                        Dim hoken As cCashHokensyo = hoken月末
                        If Not (hoken Is Nothing) AndAlso "" <> hoken.Yokaigodo Then
                            If 1 = Me.Is居宅予防 AndAlso hoken.IsYobo Then Continue For
                            If 2 = Me.Is居宅予防 AndAlso hoken.IsYobo = False Then Continue For
                        End If
                    End If

                    ' Stamped only on items that pass every filter; f_updateProc rejects items
                    ' whose month is below 200000, which includes the default 0.
                    .月展開_対象年月YYYYMM_Int = i対象年月YYYYMM_Int

                    ' データ・コレクションの追加
                    o全利用者_月展開データ_リスト.Add(.cr.PK_Key, item)
                End With
            End If
        Next riyo
    End Sub


    ''' <summary>
    ''' Enriches every candidate with last month's data and returns the subset to display. It loads
    ''' the actual header, then the non-試算 plan header, then weekly plan rows, then actual monthly
    ''' items (welfare equipment and night-visit base), and fills gaps from planned monthly items.
    ''' It then resets one-time additions, runs the medical check, and applies current-month,
    ''' public-expense, 〆-record and 定期巡回 checks. Only recipients with at least one carried item
    ''' (works) can appear, sorted by kana, and only if they had a non-試算 plan last month.
    ''' </summary>
    Private Sub s_addInf月展開データ_リスト(ByVal i対象年月YYYYMM_Int As Integer, _
                                            ByVal i全利用者_月展開データ_リスト As Dictionary(Of String, c月展開用_利用者), _
                                            ByRef o初期表示_月展開データ_リスト As Dictionary(Of String, c月展開用_利用者))

        ' ----------------------------------------
        ' 詳細情報の付加
        ' ----------------------------------------
        o初期表示_月展開データ_リスト = New Dictionary(Of String, c月展開用_利用者)
        Dim ado As cAdo, adoSelect As cSqlString, adoSelect夜間訪問_基本 As cSqlString, adoSelect福祉用具 As cSqlString
        Dim pk_key利用者_list As List(Of String)
        Dim currMonthIdx As Integer
        Dim 前月末日 As Date
        Dim listSort As List(Of c月展開用_利用者)

        ' works collects recipients that have at least one previous-month item to copy. On the
        ' first addition the row is checked by default and s_reset月展開_不可(False) re-evaluates the
        ' blocking flag from the certificate flags and comment.
        Dim works As New Dictionary(Of String, c月展開用_利用者)

        ' 前月情報
        currMonthIdx = _
                fc.d日付関係.西暦YM_Int( _
                        fc.d日付関係.翌日または前日(fc.d日付関係.月初(i対象年月YYYYMM_Int), -1))
        前月末日 = fc.d日付関係.西暦YMD_Date(fc.d日付関係.月末(currMonthIdx))

        ' One sequential ADO object is shared by every query in this method and passed on to the
        ' medical manager.
        ado = fc.AdoObj_Seq

        ' -------------------------------------------
        ' - 実績
        ' -------------------------------------------
        For Each row As cAdo In New SelectAll("T_実績管理_月単位情報", _
                                              String.Format("[実績_対象年月] = '{0}'", currMonthIdx), _
                                              "", _
                                              ado)

            Dim FK_利用者 As String = row.GetString("FK_利用者")
            Dim target As c月展開用_利用者 = Nothing
            If Not i全利用者_月展開データ_リスト.TryGetValue(FK_利用者, target) Then Continue For

            With target
                .前月以前_月単位メイン = New c請求_月単位情報("", 0)
                .前月以前_月単位メイン.LoadData_Ado(row, en.プランまたは実績.実績)
                .Is実績 = True
            End With
        Next row

        ' -------------------------------------------
        ' - 予定 : 月単位情報
        ' -------------------------------------------
        pk_key利用者_list = New List(Of String)
        adoSelect = New cSqlString
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In i全利用者_月展開データ_リスト
            adoSelect.Add(kvp.Value.cr.PK_Key, True, "'", ",", "")
            pk_key利用者_list.Add(kvp.Value.cr.PK_Key)
        Next kvp

        ' With no candidates the plan-header query is skipped, which leaves every key in
        ' pk_key利用者_list and so an empty output.
        If adoSelect.IsEmpty = False Then
            For Each row As cAdo In New SelectAll("T_予定管理_月単位情報", _
                                                  String.Format("[ケアプラン_対象年月] = '{0}' And [ケアプラン_状態] <> '試算' {1}", currMonthIdx, adoSelect.Text("FK_利用者", True, False)), _
                                                  "", _
                                                  ado)

                Dim FK_利用者 As String = row.GetString("FK_利用者")
                Dim target As c月展開用_利用者 = Nothing
                If Not i全利用者_月展開データ_リスト.TryGetValue(FK_利用者, target) Then Continue For

                With target
                    .前月以前_月単位_試算でない予定メイン = New c請求_月単位情報("", 0)
                    .前月以前_月単位_試算でない予定メイン.LoadData_Ado(row, en.プランまたは実績.プラン)

                    ' 実績がない場合は予定を使用
                    If Not .Is実績 Then .前月以前_月単位メイン = .前月以前_月単位_試算でない予定メイン

                    With .前月以前_月単位メイン
                        ' Clears the confirmed timestamp so the copy does not carry last month's
                        ' confirmation.
                        .最終確定日時 = Nothing

                        ' 日割り情報のクリア
                        Dim finfo As System.Reflection.FieldInfo
                        ' Reflection over the public fields: names matching 対象_##_給付単位_日割有無 (# is
                        ' one digit) are set False, and 日割N…_開始日 or _終了日 are set 0; for example
                        ' 対象_73_給付単位_日割1_開始日 matches. Day proration is rebuilt later only for the
                        ' 73/75 case.
                        For Each finfo In GetType(c請求_月単位情報).GetFields
                            If finfo.Name Like "対象_##_給付単位_日割有無" Then
                                finfo.SetValue(target.前月以前_月単位メイン, False)
                            ElseIf finfo.Name Like "対象_##_給付単位_日割#*_開始日" OrElse _
                                   finfo.Name Like "対象_##_給付単位_日割#*_終了日" Then
                                finfo.SetValue(target.前月以前_月単位メイン, 0)
                            End If
                        Next finfo

                        '日割及び、対象外サービス 情報のクリア
                        .対象_77_医療訪問看護減算_日割1 = ""
                        .対象_77_医療訪問看護減算_日割2 = ""
                        .対象_77_医療訪問看護減算_日割3 = ""

                        .対象_XX_退院時共同指導加算_FK_事業所_1回目 = ""
                        .対象_XX_退院時共同指導加算_FK_事業所_2回目 = ""
                        .対象_XX_退院時共同指導加算_サービス種類_1回目 = 0
                        .対象_XX_退院時共同指導加算_サービス種類_2回目 = 0
                        .対象_XX_退院時共同指導加算_摘要_指導日_1回目 = Nothing
                        .対象_XX_退院時共同指導加算_摘要_指導日_2回目 = Nothing
                    End With

                    Dim FK_プラン_メイン As String
                    ' Removes the first matching key and leaves the loop at once, so enumeration
                    ' never continues over the changed list.
                    For Each FK_プラン_メイン In pk_key利用者_list
                        If FK_プラン_メイン = FK_利用者 Then
                            pk_key利用者_list.Remove(FK_プラン_メイン)
                            Exit For
                        End If
                    Next FK_プラン_メイン

                End With
            Next row
        End If

        ' -------------------------------------------
        ' - 予定 : 居宅週間
        ' -------------------------------------------
        For Each row As cAdo In New SelectAll("T_予定管理_居宅週間", String.Format("[FK_プラン_メイン] Like '%[_]{0}[_]%'", currMonthIdx), "", ado)
            Dim FK_利用者 As String = row.GetString("FK_利用者")
            Dim riyo As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
            ' Certificates at the target month's start and end; their care levels are compared on
            ' the first three characters only, so "要介護1" and "要介護3" count as the same level.
            Dim h開始 As cCashHokensyo = riyo.GetHokensyoInf(fc.d日付関係.月初(i対象年月YYYYMM_Int), True, "")
            Dim h終了 As cCashHokensyo = riyo.GetHokensyoInf(fc.d日付関係.月末(i対象年月YYYYMM_Int), True, "")
            Dim Is同一の要介護度 As Boolean = (Mid(h開始.Yokaigodo, 1, 3) = Mid(h終了.Yokaigodo, 1, 3))
            Dim FK_プラン_メイン As String = row.GetString("FK_プラン_メイン")

            Dim target As c月展開用_利用者 = Nothing
            If Not i全利用者_月展開データ_リスト.TryGetValue(FK_利用者, target) Then Continue For

            With target
                ' 試算でない予定のデータのみ対象
                If .前月以前_月単位_試算でない予定メイン Is Nothing OrElse _
                    FK_プラン_メイン <> .前月以前_月単位_試算でない予定メイン.PK_XXメイン Then
                    ' Only weekly rows that belong to the recipient's non-試算 plan header are
                    ' carried; rows of other plans in that month are ignored.
                    Continue For
                End If

                Dim week As New c週間DB_データ
                week.LoadData_Ado(row)
                week._対象年月 = i対象年月YYYYMM_Int

                ' 利用できないサービスコードの除外
                Dim intサービス種類 As Integer = week.Intサービス種類
                ' Service type 99 is always kept. Otherwise, when the level group is the same all
                ' month, the listed types are skipped for recipients whose start certificate
                ' contains "要介護", and all other types for those containing "要支援". When the group
                ' changes within the month no row is filtered here.
                If 99 = intサービス種類 Then
                ElseIf Is同一の要介護度 Then
                    Select Case intサービス種類
                        Case 24, 25, 26, 34, 39, 61 To 67, 74, 75
                            ' 要介護の利用者に対し、要支援のサービス種類はコピーしない
                            If InStr(h開始.Yokaigodo, "要介護") > 0 Then
                                Continue For
                            End If
                        Case Else
                            ' 要支援の利用者に対し、要介護のサービス種類はコピーしない
                            If InStr(h開始.Yokaigodo, "要支援") > 0 Then
                                Continue For
                            End If
                    End Select
                End If

                ' Types 73, 75 and 77 set the flag that enables the day-proration block further
                ' down.
                If week.Intサービス種類 = 73 OrElse _
                   week.Intサービス種類 = 75 OrElse _
                   week.Intサービス種類 = 77 Then

                    .Is週間で小規模多機能スケジュールあり = True
                End If

                If .前月以前_週間スケジュール_リスト Is Nothing Then
                    .前月以前_週間スケジュール_リスト = New List(Of c週間DB_データ)
                End If
                .前月以前_週間スケジュール_リスト.Add(week)

                Dim wname As c月展開用_利用者 = Nothing
                ' Only the recipient's first carried item registers it in works; later items find
                ' the key and leave the flags alone.
                If Not works.TryGetValue(.cr.PK_Key, wname) Then
                    works.Add(.cr.PK_Key, target)
                    .Isデフォルト_月展開可能 = True

                    .s_reset月展開_不可(False)
                End If
            End With
        Next row

        ' -------------------------------------------
        ' - 実績 : 居宅月間
        ' 　・福祉用具
        ' 　・夜間訪問 基本
        ' -------------------------------------------
        adoSelect = New cSqlString
        ' Welfare-equipment lists and night-visit base are reset to Nothing for every candidate,
        ' so Nothing afterwards means "not found in last month's actuals" and tells the
        ' planned-monthly pass what to fill.
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In i全利用者_月展開データ_リスト
            If kvp.Value.Is実績 Then
                adoSelect.Add(kvp.Value.cr.PK_Key, "'", ",", "")
            End If
            kvp.Value.前月以前_福祉用具スケジュール_リスト = Nothing
            kvp.Value.前月以前_夜間訪問介護_基本_スケジュール = Nothing
        Next kvp
        If adoSelect.IsEmpty = False Then
            ' The range covers the whole previous month, with the end date extended to 23:59:59 so
            ' rows on the last day are included.
            For Each row As cAdo In New SelectAll("T_実績管理_居宅_月間", _
                                                  String.Format("[サービス開始日時] Between '{0}' And '{1} 23:59:59' {2}", _
                                                                fc.d日付関係.西暦YMD(fc.d日付関係.月初(currMonthIdx)), _
                                                                fc.d日付関係.西暦YMD(fc.d日付関係.月末(currMonthIdx)), _
                                                                adoSelect.Text("FK_利用者", True, False)), _
                                                  "", _
                                                  ado)

                Dim FK_利用者 As String = row.GetString("FK_利用者")

                Dim target As c月展開用_利用者 = Nothing
                If Not i全利用者_月展開データ_リスト.TryGetValue(FK_利用者, target) Then Continue For

                Dim item As New c月間DB_データ
                item.LoadData_Ado(row, en.プランまたは実績.実績)

                With target
                    Dim is1件追加 As Boolean = False
                    If item.Is福祉用具 Then
                        If .前月以前_福祉用具スケジュール_リスト Is Nothing Then
                            .前月以前_福祉用具スケジュール_リスト = New List(Of c月間DB_データ)
                        End If
                        ' Only welfare rows ending on the previous month's last day, i.e. still
                        ' running at month end, are carried.
                        If fc.d日付関係.西暦YMD_Date(item.サービス終了日時) = 前月末日 Then
                            .前月以前_福祉用具スケジュール_リスト.Add(item)
                            is1件追加 = True
                        End If

                    ElseIf item.Is夜間訪問_基本 Then
                        If .前月以前_夜間訪問介護_基本_スケジュール Is Nothing Then
                            ' A placeholder is created as soon as any night-visit base row is
                            ' seen, even one ending before month end. The placeholder keeps the
                            ' recipient out of the planned night-base lookup, and the type-71
                            ' cleanup after the planned pass removes it.
                            .前月以前_夜間訪問介護_基本_スケジュール = New c月間DB_データ
                        End If
                        If fc.d日付関係.西暦YMD_Date(item.サービス終了日時) = 前月末日 Then
                            Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(item.FK_サービス事業所)
                            ' Before storing the carried night-visit base, its care-worker
                            ' improvement addition is re-read from the office for its service type
                            ' and start month, its service code is rebuilt, and its proration days
                            ' are cleared.
                            item.対象_XX_介護職員処遇改善加算 = jigyo.f_Get事象優先_事業所体制_介護職員処遇改善加算(item.Intサービス種類, fc.d日付関係.西暦YM_Int(item.サービス開始日時))
                            Dim msg夜間なし As String = ""
                            Ver4対応_サービスコード.Get_71_ServiceCode(item.対象_71_夜間訪問_介護費区分, item.対象_71_夜間訪問_サービス区分, Integer.MinValue, Date.MinValue, Date.MinValue, False, item.対象_サービスコード名称, item.対象_サービスコード, msg夜間なし)
                            item.対象_XX_日割開始日 = 0
                            item.対象_XX_日割終了日 = 0
                            .前月以前_夜間訪問介護_基本_スケジュール = item
                            is1件追加 = True
                        End If
                    End If

                    ' Registration in works happens only when something was actually carried, so a
                    ' placeholder alone does not make a recipient copyable.
                    If is1件追加 Then
                        Dim wname As c月展開用_利用者 = Nothing
                        If Not works.TryGetValue(.cr.PK_Key, wname) Then
                            works.Add(.cr.PK_Key, target)
                            .Isデフォルト_月展開可能 = True

                            .s_reset月展開_不可(False)
                        End If
                    End If
                End With
            Next row
        End If

        ' -------------------------------------------
        ' - 予定 : 居宅月間
        ' -------------------------------------------

        adoSelect = New cSqlString
        adoSelect福祉用具 = New cSqlString
        adoSelect夜間訪問_基本 = New cSqlString
        ' Planned monthly rows are read for recipients with a non-試算 plan that lack actuals,
        ' welfare items or a night-visit base. The two extra key lists record which of the latter
        ' two still need filling, so planned rows never duplicate what actuals supplied.
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In i全利用者_月展開データ_リスト
            If kvp.Value.前月以前_月単位_試算でない予定メイン IsNot Nothing AndAlso _
               (Not kvp.Value.Is実績 OrElse _
                kvp.Value.前月以前_福祉用具スケジュール_リスト Is Nothing OrElse _
                kvp.Value.前月以前_夜間訪問介護_基本_スケジュール Is Nothing) Then
                adoSelect.Add(kvp.Value.cr.PK_Key, "'", ",", "")

                If kvp.Value.前月以前_福祉用具スケジュール_リスト Is Nothing Then
                    adoSelect福祉用具.Add(kvp.Value.cr.PK_Key, True, "'", ",", "")
                End If

                If kvp.Value.前月以前_夜間訪問介護_基本_スケジュール Is Nothing Then
                    adoSelect夜間訪問_基本.Add(kvp.Value.cr.PK_Key, True, "'", ",", "")
                End If
            End If
        Next kvp

        For Each row As cAdo In New SelectAll("T_予定管理_居宅月間", _
                              String.Format("[サービス開始日時] Between '{0}' And '{1} 23:59:59' {2}", _
                                            fc.d日付関係.西暦YMD(fc.d日付関係.月初(currMonthIdx)), _
                                            fc.d日付関係.西暦YMD(fc.d日付関係.月末(currMonthIdx)), _
                                            adoSelect.Text("FK_利用者", True, False)), _
                              "", _
                              ado)

            Dim FK_利用者 As String = row.GetString("FK_利用者")
            Dim FK_プラン_メイン As String = row.GetString("FK_プラン_メイン")

            Dim target As c月展開用_利用者 = Nothing
            If Not i全利用者_月展開データ_リスト.TryGetValue(FK_利用者, target) Then Continue For

            ' Per-recipient flags telling whether a welfare list or night-visit base is still
            ' wanted from the plan.
            Dim is福祉用具スケジュールあり As Boolean = adoSelect福祉用具.IsFind(FK_利用者)
            Dim is夜間訪問スケジュールあり As Boolean = adoSelect夜間訪問_基本.IsFind(FK_利用者)
            With target
                ' 試算でない予定のデータのみ対象
                If .前月以前_月単位_試算でない予定メイン Is Nothing OrElse _
                    FK_プラン_メイン <> .前月以前_月単位_試算でない予定メイン.PK_XXメイン Then
                    Continue For
                End If

                Dim item As New c月間DB_データ
                item.LoadData_Ado(row, en.プランまたは実績.プラン)
                Dim is1件追加 As Boolean = False
                ' Welfare rows come from the plan only when actuals supplied none, and only when
                ' they end on the previous month's last day.
                If is福祉用具スケジュールあり AndAlso item.Is福祉用具 AndAlso _
                   fc.d日付関係.西暦YMD_Date(item.サービス終了日時) = 前月末日 Then
                    If .前月以前_福祉用具スケジュール_リスト Is Nothing Then
                        .前月以前_福祉用具スケジュール_リスト = New List(Of c月間DB_データ)
                    End If
                    .前月以前_福祉用具スケジュール_リスト.Add(item)
                    is1件追加 = True
                Else
                    Dim is夜間訪問Skip As Boolean = False
                    ' A planned night-visit base ending on the last day is taken when still
                    ' wanted. Otherwise, if the weekly plan has a type-71 row with 介護費区分 1 and no
                    ' night base is set, or only a type-0 one, the current planned row is taken as
                    ' the night base. Rows taken this way that are not type 71 are removed by the
                    ' loop after this pass.
                    If is夜間訪問スケジュールあり AndAlso item.Is夜間訪問_基本 AndAlso _
                       fc.d日付関係.西暦YMD_Date(item.サービス終了日時) = 前月末日 Then
                        is夜間訪問Skip = True
                    Else
                        If Not (.前月以前_週間スケジュール_リスト Is Nothing) Then
                            For Each week As c週間DB_データ In .前月以前_週間スケジュール_リスト
                                If 71 = week.Intサービス種類 AndAlso 1 = fc.ToInt(week.対象_71_夜間訪問_介護費区分, False) Then
                                    If .前月以前_夜間訪問介護_基本_スケジュール Is Nothing _
                                        OrElse 0 = .前月以前_夜間訪問介護_基本_スケジュール.Intサービス種類 _
                                        Then
                                        is夜間訪問Skip = True
                                        Exit For
                                    End If
                                End If
                            Next week
                        End If
                    End If
                    ' Same recalculation as for actuals: addition from the office, service code,
                    ' and proration days cleared.
                    If is夜間訪問Skip Then
                        Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(item.FK_サービス事業所)
                        item.対象_XX_介護職員処遇改善加算 = jigyo.f_Get事象優先_事業所体制_介護職員処遇改善加算(item.Intサービス種類, fc.d日付関係.西暦YM_Int(item.サービス開始日時))
                        Dim msg夜間なし As String = ""
                        Ver4対応_サービスコード.Get_71_ServiceCode(item.対象_71_夜間訪問_介護費区分, item.対象_71_夜間訪問_サービス区分, Integer.MinValue, Date.MinValue, Date.MinValue, False, item.対象_サービスコード名称, item.対象_サービスコード, msg夜間なし)
                        item.対象_XX_日割開始日 = 0
                        item.対象_XX_日割終了日 = 0
                        .前月以前_夜間訪問介護_基本_スケジュール = item
                        is1件追加 = True
                    End If
                End If
                If is1件追加 Then
                    Dim wname As c月展開用_利用者 = Nothing
                    If Not works.TryGetValue(.cr.PK_Key, wname) Then
                        works.Add(.cr.PK_Key, target)
                        .Isデフォルト_月展開可能 = True

                        .s_reset月展開_不可(False)
                    End If
                End If
            End With
        Next row

        ' 夜間訪問(基本) 以外のデータは除外
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In i全利用者_月展開データ_リスト
            Dim tgt As c月展開用_利用者 = kvp.Value
            Dim item夜間訪問_基本 As c月間DB_データ = tgt.前月以前_夜間訪問介護_基本_スケジュール

            If item夜間訪問_基本 IsNot Nothing Then
                If item夜間訪問_基本.Intサービス種類 <> 71 Then tgt.前月以前_夜間訪問介護_基本_スケジュール = Nothing
            End If
        Next kvp

        ' Runs only for recipients with something to carry. It checks the private-pay designated
        ' offices, settles the monthly once-only additions, sets day proration, and recalculates
        ' the service codes of every weekly row against the target month.
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In works
            With kvp.Value
                ' 自費の指定事業所が、前月のスケジュールに存在するかチェック
                Dim is存在 As Boolean() = New Boolean(2) {}
                ' Each priority value has the form office&c_type; "&c_" is turned into "," for
                ' Split, and ReDim Preserve ary(2) ensures ary(1) exists even when the value is
                ' empty or has no separator. An empty office counts as present, and otherwise the
                ' office and type must match a weekly, welfare or night-base item.
                Dim ary指定事業所番号 As String() = {.前月以前_月単位メイン.自費_第一優先_指定事業所番号, _
                                                   .前月以前_月単位メイン.自費_第二優先_指定事業所番号, _
                                                   .前月以前_月単位メイン.自費_第三優先_指定事業所番号}
                Dim ary As String()
                For idx As Integer = 0 To ary指定事業所番号.Length - 1
                    ary = Split(Replace(ary指定事業所番号(idx), "&c_", ","), ",")
                    ReDim Preserve ary(2)
                    If "" = ary(0) Then
                        is存在(idx) = True
                    Else
                        If .前月以前_週間スケジュール_リスト IsNot Nothing Then
                            For Each week As c週間DB_データ In .前月以前_週間スケジュール_リスト
                                If fc.ToInt(ary(1), False) = fc.ToInt(week.対象_サービス種類, False) AndAlso ary(0) = week.FK_サービス事業所 Then
                                    is存在(idx) = True
                                    Exit For
                                End If
                            Next week
                        End If
                        If .前月以前_福祉用具スケジュール_リスト IsNot Nothing Then
                            For Each month As c月間DB_データ In .前月以前_福祉用具スケジュール_リスト
                                If fc.ToInt(ary(1), False) = fc.ToInt(month.対象_サービス種類, False) AndAlso ary(0) = month.FK_サービス事業所 Then
                                    is存在(idx) = True
                                    Exit For
                                End If
                            Next month
                        End If
                        If .前月以前_夜間訪問介護_基本_スケジュール IsNot Nothing Then
                            With .前月以前_夜間訪問介護_基本_スケジュール
                                If fc.ToInt(ary(1), False) = fc.ToInt(.対象_サービス種類, False) AndAlso ary(0) = .FK_サービス事業所 Then
                                    is存在(idx) = True
                                End If
                            End With
                        End If
                    End If
                Next idx

                ' When all three priorities are found, each is rewritten as just office&c_type,
                ' dropping any further parts; for example "J1&c_13&c_x" becomes "J1&c_13", and an
                ' empty value stays empty. If any priority is missing, the indexer is assigned ""
                ' instead.
                If is存在(0) AndAlso is存在(1) AndAlso is存在(2) Then
                    ary = _
                            Split(Replace(.前月以前_月単位メイン.自費_第一優先_指定事業所番号, "&c_", ","), ",")
                    .前月以前_月単位メイン.自費_第一優先_指定事業所番号 = ""
                    ReDim Preserve ary(2)
                    If "" <> ary(0) Then
                        .前月以前_月単位メイン.自費_第一優先_指定事業所番号 = ary(0) & "&c_" & ary(1)
                    End If
                    ary = _
                            Split(Replace(.前月以前_月単位メイン.自費_第二優先_指定事業所番号, "&c_", ","), ",")
                    .前月以前_月単位メイン.自費_第二優先_指定事業所番号 = ""
                    ReDim Preserve ary(2)
                    If "" <> ary(0) Then
                        .前月以前_月単位メイン.自費_第二優先_指定事業所番号 = ary(0) & "&c_" & ary(1)
                    End If
                    ary = _
                            Split(Replace(.前月以前_月単位メイン.自費_第三優先_指定事業所番号, "&c_", ","), ",")
                    .前月以前_月単位メイン.自費_第三優先_指定事業所番号 = ""
                    ReDim Preserve ary(2)
                    If "" <> ary(0) Then
                        .前月以前_月単位メイン.自費_第三優先_指定事業所番号 = ary(0) & "&c_" & ary(1)
                    End If

                Else
                    .前月以前_月単位メイン(-1) = ""
                End If

                .前月以前_月単位メイン._p制限給付単位数(-1) = Integer.MinValue


                '特別管理加算及び、緊急時訪問加算の判定
                '共に、1月内には1事業所のみとする
                Dim second_13_緊急時訪問 As String = ""
                Dim second_63_緊急時訪問 As String = ""
                Dim second_76_緊急時訪問 As String = ""
                Dim second_77_緊急時訪問 As String = ""
                Dim second_13_特別管理 As String = ""
                Dim second_63_特別管理 As String = ""
                Dim second_76_特別管理 As String = ""
                Dim second_77_特別管理 As String = ""
                Dim second_13_特別管理加算区分 As String = ""
                Dim second_63_特別管理加算区分 As String = ""
                Dim second_76_特別管理加算区分 As String = ""
                Dim second_77_特別管理加算区分 As String = ""
                Dim second_16_訪問指導 As String = ""

                ' Ensures the loop below can run even for a recipient carried only through welfare
                ' or night-visit items.
                If .前月以前_週間スケジュール_リスト Is Nothing Then
                    .前月以前_週間スケジュール_リスト = New List(Of c週間DB_データ)
                End If

                ' The offices are compared against the non-試算 plan header, not the main header,
                ' even when last month's actuals supplied the main header.
                Dim 予定メイン As c請求_月単位情報 = .前月以前_月単位_試算でない予定メイン

                For Each week As c週間DB_データ In .前月以前_週間スケジュール_リスト
                    Dim auto_jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(week.FK_サービス事業所)

                    ' 訪問看護 13
                    If 13 = week.Intサービス種類 Then
                        If week.FK_サービス事業所 = 予定メイン.対象_13_緊急時訪問 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_緊急時加算(week.Intサービス種類, 0), False) Then
                                If second_13_緊急時訪問 = "" Then
                                    second_13_緊急時訪問 = week.FK_サービス事業所
                                End If
                            Else
                                week.対象_13_月１回_緊急時訪問 = ""
                            End If
                        End If
                        If week.FK_サービス事業所 = 予定メイン.対象_13_特別管理 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_特別管理加算(week.Intサービス種類, 0), False) Then
                                If second_13_特別管理 = "" Then
                                    second_13_特別管理 = week.FK_サービス事業所
                                    second_13_特別管理加算区分 = 予定メイン.対象_13_特別管理加算区分
                                End If
                            Else
                                week.対象_13_月１回_特別管理 = ""
                            End If
                        End If
                    End If

                    ' 訪問看護 63
                    If 63 = week.Intサービス種類 Then
                        If week.FK_サービス事業所 = 予定メイン.対象_63_緊急時訪問 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_緊急時加算(week.Intサービス種類, 0), False) Then
                                If second_63_緊急時訪問 = "" Then
                                    second_63_緊急時訪問 = week.FK_サービス事業所
                                End If
                            Else
                                week.対象_63_月１回_緊急時訪問 = ""
                            End If
                        End If
                        If week.FK_サービス事業所 = 予定メイン.対象_63_特別管理 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_特別管理加算(week.Intサービス種類, 0), False) Then
                                If second_63_特別管理 = "" Then
                                    second_63_特別管理 = week.FK_サービス事業所
                                    second_63_特別管理加算区分 = 予定メイン.対象_63_特別管理加算区分
                                End If
                            Else
                                week.対象_63_月１回_特別管理 = ""
                            End If
                        End If
                    End If

                    ' 訪問看護 76
                    If 76 = week.Intサービス種類 Then
                        If week.FK_サービス事業所 = 予定メイン.対象_76_緊急時訪問 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_緊急時加算(week.Intサービス種類, 0), False) Then
                                If second_76_緊急時訪問 = "" Then
                                    second_76_緊急時訪問 = week.FK_サービス事業所
                                End If
                            Else
                                week.対象_7X_月１回_緊急時訪問 = ""
                            End If
                        End If
                        If week.FK_サービス事業所 = 予定メイン.対象_76_特別管理 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_特別管理加算(week.Intサービス種類, 0), False) Then
                                If second_76_特別管理 = "" Then
                                    second_76_特別管理 = week.FK_サービス事業所
                                    second_76_特別管理加算区分 = 予定メイン.対象_76_特別管理加算区分
                                End If
                            Else
                                week.対象_7X_月１回_特別管理 = ""
                            End If
                        End If
                    End If

                    ' 訪問看護 77
                    If 77 = week.Intサービス種類 Then
                        If week.FK_サービス事業所 = 予定メイン.対象_77_緊急時訪問 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_緊急時加算(week.Intサービス種類, 0), False) Then
                                If second_77_緊急時訪問 = "" Then
                                    second_77_緊急時訪問 = week.FK_サービス事業所
                                End If
                            Else
                                week.対象_7X_月１回_緊急時訪問 = ""
                            End If
                        End If
                        If week.FK_サービス事業所 = 予定メイン.対象_77_特別管理 Then
                            If 2 = fc.ToInt(auto_jigyo.f_Get事象優先_事業所体制_訪問看護_特別管理加算(week.Intサービス種類, 0), False) Then
                                If second_77_特別管理 = "" Then
                                    second_77_特別管理 = week.FK_サービス事業所
                                    second_77_特別管理加算区分 = 予定メイン.対象_77_特別管理加算区分
                                End If
                            Else
                                week.対象_7X_月１回_特別管理 = ""
                            End If
                        End If
                    End If

                    ' 訪問指導
                    If 16 = week.Intサービス種類 Then
                        ' For 訪問指導 no office setting is consulted: the first weekly row matching
                        ' the plan's office is kept.
                        If week.FK_サービス事業所 = 予定メイン.対象_16_訪問指導 Then
                            If second_16_訪問指導 = "" Then
                                second_16_訪問指導 = week.FK_サービス事業所
                            End If
                        End If
                    End If


                    ' 小規模多機能 区分変更チェック
                    ' 日割り情報作成
                    ' 同一の要介護度内に区分変更がある場合は、日割り情報を作成する
                    .前月以前_月単位メイン._p日割り_情報(-1) = Nothing

                    ' For 73/75-flagged recipients with a change within the same level group, the
                    ' month is split at the change day. With 月初 1, change day 15 and 月末 30, part 1
                    ' is days 1–14 (14 days) and part 2 is days 15–30 (16 days). The 75 fields are
                    ' used when the month-end day's level starts with 要支援, and the 73 fields
                    ' otherwise. The day fields read here are those left by the last f_set区分変更情報
                    ' call in s_create利用者リスト.
                    If .Is週間で小規模多機能スケジュールあり Then

                        If 0 < .同一要介護内の区分変更日 Then
                            If "要支援" = Mid(.要介護度_日別(.当月_月末日付), 1, 3) Then
                                .前月以前_月単位メイン.対象_75_給付単位_日割有無 = True
                                .前月以前_月単位メイン.対象_75_給付単位_日割日数 = .同一要介護内の区分変更日 - .当月_月初日付
                                .前月以前_月単位メイン.対象_75_給付単位_日割1_開始日 = .当月_月初日付
                                .前月以前_月単位メイン.対象_75_給付単位_日割1_終了日 = .同一要介護内の区分変更日 - 1
                                .前月以前_月単位メイン.対象_75_給付単位_日割2_開始日 = .同一要介護内の区分変更日
                                .前月以前_月単位メイン.対象_75_給付単位_日割2_終了日 = .当月_月末日付
                                .前月以前_月単位メイン.対象_75_給付単位_日割日数_2 = .当月_月末日付 - .同一要介護内の区分変更日 + 1
                            Else
                                .前月以前_月単位メイン.対象_73_給付単位_日割有無 = True
                                .前月以前_月単位メイン.対象_73_給付単位_日割日数 = .同一要介護内の区分変更日 - .当月_月初日付
                                .前月以前_月単位メイン.対象_73_給付単位_日割1_開始日 = .当月_月初日付
                                .前月以前_月単位メイン.対象_73_給付単位_日割1_終了日 = .同一要介護内の区分変更日 - 1
                                .前月以前_月単位メイン.対象_73_給付単位_日割日数_2 = .当月_月末日付 - .同一要介護内の区分変更日 + 1
                                .前月以前_月単位メイン.対象_73_給付単位_日割2_開始日 = .同一要介護内の区分変更日
                                .前月以前_月単位メイン.対象_73_給付単位_日割2_終了日 = .当月_月末日付
                            End If
                        End If

                    End If


                    ' The header gets the target month before the service codes are recalculated,
                    ' so each weekly row's code is derived for the new month.
                    .前月以前_月単位メイン.XX_対象年月 = i対象年月YYYYMM_Int

                    ' 予定 コード再設定
                    week.Setサービスコード再計算(.前月以前_月単位メイン, .cr, True)
                    ' 事業所加算 再チェック
                    week.s_再Setサービス事業所体制加算(.前月以前_月単位メイン)
                Next week

                ' The kept offices replace last month's values; each 区分 is copied only when an
                ' office was kept and is otherwise left empty.
                .前月以前_月単位メイン.対象_13_緊急時訪問 = second_13_緊急時訪問
                .前月以前_月単位メイン.対象_13_特別管理 = second_13_特別管理
                .前月以前_月単位メイン.対象_13_特別管理加算区分 = ""
                If "" <> .前月以前_月単位メイン.対象_13_特別管理 Then
                    .前月以前_月単位メイン.対象_13_特別管理加算区分 = second_13_特別管理加算区分
                End If
                .前月以前_月単位メイン.対象_63_緊急時訪問 = second_63_緊急時訪問
                .前月以前_月単位メイン.対象_63_特別管理 = second_63_特別管理
                .前月以前_月単位メイン.対象_63_特別管理加算区分 = ""
                If "" <> .前月以前_月単位メイン.対象_63_特別管理 Then
                    .前月以前_月単位メイン.対象_63_特別管理加算区分 = second_63_特別管理加算区分
                End If
                .前月以前_月単位メイン.対象_76_緊急時訪問 = second_76_緊急時訪問
                .前月以前_月単位メイン.対象_76_特別管理 = second_76_特別管理
                .前月以前_月単位メイン.対象_76_特別管理加算区分 = ""
                If "" <> .前月以前_月単位メイン.対象_76_特別管理 Then
                    .前月以前_月単位メイン.対象_76_特別管理加算区分 = second_76_特別管理加算区分
                End If
                .前月以前_月単位メイン.対象_77_緊急時訪問 = second_77_緊急時訪問
                .前月以前_月単位メイン.対象_77_特別管理 = second_77_特別管理
                .前月以前_月単位メイン.対象_77_特別管理加算区分 = ""
                If "" <> .前月以前_月単位メイン.対象_77_特別管理 Then
                    .前月以前_月単位メイン.対象_77_特別管理加算区分 = second_77_特別管理加算区分
                End If
                .前月以前_月単位メイン.対象_16_訪問指導 = second_16_訪問指導

            End With 'kvp.Value
        Next kvp 'works

        ' 医療 前月のスケジュールのチェック
        a医療_前月からの一括スケジュール複写Manager.check前月のスケジュール(currMonthIdx, _
                                                                            前月末日, _
                                                                            i対象年月YYYYMM_Int, _
                                                                            ado, _
                                                                            i全利用者_月展開データ_リスト, _
                                                                            adoSelect, _
                                                                            works)

        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In works
            ' For recipients whose care schedule is blocked, a type-99 weekly row changes the
            ' outcome. All non-99 weekly rows are removed, walking from the end through cFor so
            ' removal is safe, the welfare list and night base are dropped, and both blocking
            ' flags are cleared. Only the type-99 rows are then copied.
            If kvp.Value.Is介護スケジュール_展開不可 Then
                For Each w As c週間DB_データ In kvp.Value.前月以前_週間スケジュール_リスト
                    If 99 = w.Intサービス種類 Then
                        Dim removeobj As New cFor(Of c週間DB_データ)(kvp.Value.前月以前_週間スケジュール_リスト, cFor(Of c週間DB_データ).en処理順.最後から)

                        For Each wRemove As c週間DB_データ In removeobj
                            If 99 <> wRemove.Intサービス種類 Then
                                kvp.Value.前月以前_週間スケジュール_リスト.Remove(wRemove)
                            End If
                        Next wRemove

                        kvp.Value.Is介護スケジュール_展開不可 = False
                        kvp.Value.Is月展開_不可 = False

                        If kvp.Value.前月以前_福祉用具スケジュール_リスト IsNot Nothing Then kvp.Value.前月以前_福祉用具スケジュール_リスト.Clear()
                        If kvp.Value.前月以前_夜間訪問介護_基本_スケジュール IsNot Nothing Then kvp.Value.前月以前_夜間訪問介護_基本_スケジュール = Nothing
                        Exit For
                    End If
                Next w
            End If
        Next kvp

        ' -------------------------------------------
        ' 当月分の既存データの検索
        ' -------------------------------------------
        For Each row As cAdo In New SelectAll("T_予定管理_月単位情報", String.Format("[ケアプラン_対象年月] = '{0}' And [ケアプラン_状態] <> '試算'", i対象年月YYYYMM_Int), "", ado)
            Dim FK_利用者 As String = row.GetString("FK_利用者")
            Dim target As c月展開用_利用者 = Nothing
            If Not i全利用者_月展開データ_リスト.TryGetValue(FK_利用者, target) Then Continue For

            With target
                .Is当月分が既に存在する = True
                .Isデフォルト_月展開可能 = False

                If row.GetBoolean("確定済フラグ") Then
                    .コメント = "【当月分作成済】予定から実績への確定ロック中"
                    .Is月展開_不可 = True
                Else
                    .コメント = "【当月分作成済】" & .コメント
                End If
            End With
        Next row

        ' The day before the target month's first day, i.e. the previous month's last day; despite
        ' its name, it is used here only for the public-expense end-date query.
        Dim target夜間訪問_基本最終日付 As Date = fc.d日付関係.翌日または前日(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int), -1)

        ' **************************
        ' 公費　チェック
        ' **************************
        ' 前月で公費が終了し、当月分の公費がない利用者
        '   生活保護単独 (被保険者証Noの先頭が　'H'　の人) は展開不可

        adoSelect = New cSqlString
        ' Collects recipients whose public expense starts exactly on the target month's first day,
        ' so the next query can skip them.
        For Each row As cAdo In New SelectAll("M_利用者情報_公費", _
                                              String.Format("[有効期間_開始] = '{0}'", fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int))), _
                                              "", _
                                              ado)

            adoSelect.Add(row.GetString("FK_利用者"), True, "'", ",", "")

        Next row

        ' A public expense ending on the previous month's last day with no new one starting
        ' unchecks the row by default. When the month-end certificate number starts with "H", the
        ' row is also blocked; otherwise only the comment changes and the row stays selectable.
        For Each row As cAdo In New SelectAll("M_利用者情報_公費", _
                                              String.Format("[有効期間_終了] = '{0}'", fc.d日付関係.西暦YMD(target夜間訪問_基本最終日付)), _
                                              "", _
                                              ado)

            Dim FK_利用者 As String = row.GetString("FK_利用者")
            Dim target As c月展開用_利用者 = Nothing
            If Not i全利用者_月展開データ_リスト.TryGetValue(FK_利用者, target) Then Continue For

            If adoSelect.IsFind(FK_利用者) Then Continue For

            With target
                .Isデフォルト_月展開可能 = False

                Dim cache保険証 As cCashHokensyo = .cr.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int), False, "")

                If "H" = Mid(cache保険証.HihoNo, 1, 1) Then
                    .Is生保単独で公費なし = True
                    .Is月展開_不可 = True
                    .コメント = "【公費】生保単独(被保険者番号の先頭が'H')利用者は、公費必須"
                Else
                    .コメント = "【公費】前月で終了し、当月分なし"
                End If
            End With
        Next row

        ' -------------------------------------------
        ' サービス開始・終了　記録　記録区分 = 6 月途中〆記録
        ' -------------------------------------------
        For Each row As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名, _
                                              String.Format("SubString([記録区分], 1, 1) = '{0}' And {1}", 6, mV4_Ado.SQL_検索_日時を年月YYYYMMで絞込み("", i対象年月YYYYMM_Int)), _
                                              "", _
                                              ado)

            Dim item_記録 As New cデータ_サービス開始終了記録
            item_記録.LoadData_Ado(row)

            Dim target As c月展開用_利用者 = Nothing
            If Not works.TryGetValue(item_記録.FK_利用者, target) Then Continue For

            With target

                .Is〆記録あり = True
                .〆記録年月日_リスト.Add(item_記録.対象年月日)

                If target.Is月展開_不可 Then
                    'Do Nothing
                Else
                    .コメント = "『〆』記録ありのため展開不可 (" & fc.d日付関係.和暦YMD(item_記録.対象年月日, False) & ")"
                    .Isデフォルト_月展開可能 = False
                    .Is月展開_不可 = True
                    .Is介護スケジュール_展開不可 = True
                End If

            End With

        Next row


        ' --------------------------------
        ' 訪問看護 (定期巡回) のチェック
        ' --------------------------------
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In works
            With kvp.Value

                ' 対象外
                If .Is月展開_不可 Then Continue For

                Dim msg As String = ""

                For Each item As c週間DB_データ In .前月以前_週間スケジュール_リスト
                    If item.Intサービス種類 <> 13 Then Continue For

                    Dim intサービス種別 As Integer = fc.ToInt(item.対象_13_サービス種別, False)
                    If 0 <> intサービス種別 Then
                        ' (定期巡回)
                        If kvp.Value.cr.Is定期巡回の利用者 Then
                            'OK
                        Else
                            ' 通常の訪問看護　利用者　だが、定期巡回スケジュールがある
                            msg = "通常の利用者に「訪問看護(定期巡回)」のスケジュールが存在します。"
                        End If
                    Else
                        ' (通常)
                        If kvp.Value.cr.Is定期巡回の利用者 Then
                            msg = "定期巡回の利用者に「通常の訪問看護」のスケジュールが存在します。"
                        Else
                            'OK
                        End If
                    End If
                Next item

                If msg <> "" Then
                    .コメント = msg
                    .Isデフォルト_月展開可能 = False
                    .Is月展開_不可 = True
                    .Is介護スケジュール_展開不可 = True
                End If

            End With 'kvp.Value
        Next kvp 'works

        ' -------------------------------------------
        ' 終了処理: 並べ替え
        ' -------------------------------------------
        listSort = New List(Of c月展開用_利用者)
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In works
            Dim item As c月展開用_利用者 = kvp.Value

            ' Warnings for medical actuals that cannot be created are appended only when the
            ' recipient has medical insurance or public expense, so care-only recipients show no
            ' medical warning.
            If item.Is医療_指示書期間なしのため実績作成不可 Then
                If item.Is医療_被保険者証または公費あり Then
                    item.コメント &= "<!警告! 指示書期間なしで実績作成不可>"
                End If
            End If
            If item.Is医療_指示書期間外医療あり実績作成不可 Then
                If item.Is医療_被保険者証または公費あり Then
                    item.コメント &= "<!警告! 指示書期間外スケジュールありで実績作成不可>"
                End If
            End If

            listSort.Add(kvp.Value)
        Next kvp

        ' Sorted by adjusted kana through cソート_月展開用_利用者, and the output is filled in that order.
        listSort.Sort(New cソート_月展開用_利用者)

        For Each item As c月展開用_利用者 In listSort
            o初期表示_月展開データ_リスト.Add(item.cr.PK_Key, item)
        Next item

        ' Removes every recipient left in pk_key利用者_list, i.e. those with no non-試算 plan header
        ' last month, even if works held them.
        For Each key As String In pk_key利用者_list
            For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In o初期表示_月展開データ_リスト
                If kvp.Key = key Then
                    o初期表示_月展開データ_リスト.Remove(key)
                    Exit For
                End If
            Next kvp
        Next key

    End Sub

    ''' <summary>
    ''' Shows a progress dialog with its cancel button hidden, and runs f_updateProc through
    ''' LockありのDB更新. Only on success does it recalculate billing for the selected keys, refresh each
    ''' recipient's basic management info, and recalculate the medical bills. The refresh timer and
    ''' dialog close run whichever way the update went, and the update's result is returned.
    ''' </summary>
    Private Function f_saveData() As Boolean
        Dim ado更新 As cAdo
        Dim isOK As Boolean

        ' -----------------------------------------
        ' 一般情報 : 計算開始
        ' -----------------------------------------
        Using wait As New cWaitカーソル(Me, True)
            dlg進行状況 = New d請求計算_進行状況()
            dlg進行状況.Cancel_Button.Visible = False
            dlg進行状況.Show()

            ado更新 = fc.AdoObj_Upd

            isOK = ado更新.LockありのDB更新(AddressOf f_updateProc)
            If isOK Then

                dlg進行状況.lblMsg.Text = "処理中です..."
                dlg進行状況.lblMsg.Refresh()

                dlg進行状況.pbar進行状況.Value = 0
                dlg進行状況.pbar進行状況.Refresh()

                fc._DoEvents()

                Dim Is計算実行対象_FK_利用者() As String = 選択済み_FK_利用者_リスト.ToArray

                ' Billing is recalculated from the target month's first day; the fifth argument is
                ' 1 when actuals were written and 0 otherwise.
                c利用者_公費画面.s_Calc請求計算(Is計算実行対象_FK_利用者, _
                                                fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月YYYYMM_Int), _
                                                -1, _
                                                dlg進行状況, _
                                                CInt(IIf(mIs実績にも反映, 1, 0)), _
                                                Nothing, _
                                                Nothing)

                Dim pkkey As String
                For Each pkkey In 選択済み_FK_利用者_リスト
                    mCashManager.Update管理情報_利用者基本(ado更新, pkkey, True)
                Next pkkey

                '
                ' 医療訪問看護 再計算
                '
                If 0 < m医療訪問看護_人数 AndAlso Me.mIs実績にも反映 Then

                    With dlg進行状況
                        .lblMsg.Text = "【医療訪問看護】の処理中です..."
                        .lblMsg.Refresh()

                        .pbar進行状況.Value = 0
                        .pbar進行状況.Maximum = m医療訪問看護_人数
                        .pbar進行状況.Refresh()
                    End With
                    fc._DoEvents()

                    Dim riyo As cCashRiyosya
                    Dim m As c月展開用_利用者
                    For Each pkkey In 選択済み_FK_利用者_リスト
                        m = Nothing
                        If Not Me.m全利用者_月展開データ_リスト.TryGetValue(pkkey, m) Then Continue For
                        If "" = m.前月以前_月単位メイン_医療.FK_利用者 Then
                            Continue For
                        End If

                        riyo = mCashManager.Get利用者情報(pkkey)
                        With dlg進行状況
                            .pbar進行状況.Value += 1
                            .lblMsg.Text = riyo.simei & " さん を計算しています... " _
                                         & "(" & .pbar進行状況.Value & "/" & .pbar進行状況.Maximum & ")"
                            .lblMsg.Refresh()

                            .pbar進行状況.Refresh()
                            fc._DoEvents()
                        End With

                        ' The key has the form recipient_YYYYMM_0, for example U1_202404_0. This
                        ' is the form f_updateProc uses for PK_メイン when no 試算 plan already holds
                        ' that key.
                        Dim 月単位情報FK_メイン As String = pkkey & "_" & Me.対象年月YYYYMM_Int & "_0"
                        Dim i請求_利用者情報 As New c医療_請求_利用者情報
                        i請求_利用者情報.InitLoad(pkkey, fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月YYYYMM_Int), en.請求_初期DB読込み_オプション.暫定または確定の実績のみ, 月単位情報FK_メイン, 月単位情報FK_メイン, True)
                        i請求_利用者情報.calc請求計算_医療()
                        i請求_利用者情報.Calc医療_請求計算_利用者請求書など(en.プランまたは実績.実績)

                        ' Each medical actual header row with that FK_メイン receives the
                        ' recalculated totals; quotes in the key are doubled for the SQL literal.
                        For Each adoRow As cAdo In New SelectUpdate(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), _
                                                                     String.Format("[FK_メイン] = '{0}'", Replace(月単位情報FK_メイン, "'", "''")), _
                                                                     ado更新)

                            With i請求_利用者情報
                                .DB月単位情報_実績.請求金額 = ._合計_請求金額
                                .DB月単位情報_実績.保険給付額 = ._合計_保険分
                                .DB月単位情報_実績.公費請求額 = ._合計_公費分
                                .DB月単位情報_実績.利用者負担額 = ._合計_利用者負担分
                                .DB月単位情報_実績.SaveData_Ado(adoRow, True)
                            End With

                            adoRow.Update()
                        Next adoRow

                        mCashManager.Update管理情報_利用者基本(ado更新, pkkey, True)
                    Next pkkey
                End If
            End If

            Run.メインフレームForm.RefreshTimer()

            dlg進行状況.Close()
            dlg進行状況 = Nothing

            Return isOK
        End Using

    End Function

    ''' <summary>
    ''' Runs inside the locked update. For each selected recipient it deletes the target month's
    ''' rows in every listed plan, actual and medical table, leaving 試算 plans alone. It then
    ''' rebuilds the plan header and, optionally, the actual header, then the weekly, monthly and
    ''' actual monthly items, and then the medical data through the manager. The 居宅支援 addition
    ''' record is written once after the loop, and the method returns True whenever it reaches the
    ''' end.
    ''' </summary>
    Private Function f_updateProc(ByVal adoObj As cAdo) As Boolean

        With dlg進行状況.pbar進行状況
            .Value = 0
            .Maximum = Me.m更新対象_利用者データ_リスト.Count
            .Refresh()
        End With

        Dim cnt As Integer = 0

        Dim ado As cAdo
        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In Me.m更新対象_利用者データ_リスト

            ' The counter advances before the guards, so a skipped recipient still moves the
            ' progress bar.
            cnt += 1

            dlg進行状況.pbar進行状況.Value = cnt
            dlg進行状況.pbar進行状況.Refresh()

            dlg進行状況.lblMsg.Text = String.Format("利用者 {0} さんのデータを作成しています... ({1}/{2})", kvp.Value.cr.simei, cnt, dlg進行状況.pbar進行状況.Maximum)
            dlg進行状況.lblMsg.Refresh()

            fc._DoEvents()

            With kvp.Value
                ' ****************************
                ' 該当レコードの削除
                ' ****************************

                ' 前月情報をもとに作成した予定分を再作成する場合は、該当月の
                ' 既存のレコードを削除する

                If "" = .cr.PK_Key Then
                    ' An empty key or an unset month is recorded in ログ, and the recipient is
                    ' skipped without deleting anything.
                    .ログ = "FK_利用者が未設定"
                    Continue For
                End If

                If 200000 > .月展開_対象年月YYYYMM_Int Then
                    .ログ = "不正な対象年月 - (" & .月展開_対象年月YYYYMM_Int & ")"
                    Continue For
                End If

                ' 試算データは削除対象外
                Dim adoSelect As New cSqlString
                ' Collects every 試算 plan key of the target month, for all recipients, so those
                ' plans and their detail rows survive the deletes below.
                For Each ado In New SelectAll("T_予定管理_月単位情報", String.Format("[ケアプラン_対象年月] = '{0}' And [ケアプラン_状態] = '試算'", .月展開_対象年月YYYYMM_Int), "", adoObj)
                    adoSelect.Add(ado.GetString("PK_プラン_メイン"), "'", ",", "")
                Next ado
                ' Turns the IN clause from Text into a NOT IN clause, then renames the column for
                ' tables keyed by FK_プラン_メイン or FK_メイン.
                Dim FK_NOT_IN As String = Replace(adoSelect.Text("PK_プラン_メイン", True, False), "In (", " Not In (")
                Dim FK_NOT_IN_for_FK As String = Replace(FK_NOT_IN, "PK_プラン_メイン", "FK_プラン_メイン")
                Dim FK_NOT_IN_for_FK_on_kanri As String = Replace(FK_NOT_IN, "PK_プラン_メイン", "FK_メイン")

                ' keyData is a LIKE pattern covering every key of this recipient and month. PK_メイン
                ' replaces the trailing % with 0, or with 1 when that key is already a 試算 plan;
                ' for example U1_202404_% gives U1_202404_0, or U1_202404_1.
                Dim keyData As String = .cr.PK_Key & "_" & .月展開_対象年月YYYYMM_Int & "_%"
                Dim PK_メイン As String = Mid(keyData, 1, Len(keyData) - 1) & "0"
                If "" <> adoSelect.Find(PK_メイン) Then PK_メイン = Mid(PK_メイン, 1, Len(PK_メイン) - 1) & "1"

                Dim ary As String()() = _
                            {New String() {"T_予定管理_月単位情報", "PK_プラン_メイン"}, _
                             New String() {"T_実績管理_月単位情報", "PK_実績_メイン"}, _
                             New String() {"T_予定管理_居宅週間", "FK_プラン_メイン"}, _
                             New String() {"T_予定管理_居宅月間", "FK_プラン_メイン"}, _
                             New String() {"T_実績管理_居宅_月間", "FK_実績_メイン"}, _
                             New String() {"T_予定管理_単位数管理", "FK_メイン"}, _
                             New String() {"T_実績管理_単位数管理", "FK_メイン"}, _
                             New String() {c医療_週間DB_データ._TBL名, "FK_メイン"}, _
                             New String() {c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), "FK_メイン"}, _
                             New String() {c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), "FK_メイン"}, _
                             New String() {c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), "FK_メイン"}, _
                             New String() {c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), "FK_メイン"}}

                Dim current As String()
                Dim sql削除 As String

                For Each current In ary

                    sql削除 = "Delete From [" & current(0) & "]" & " Where [" & current(1) & "] Like '" & Replace(keyData, "'", "''") & "'"

                    ' Plan-side care and medical tables get the NOT IN clause so 試算 rows are kept;
                    ' the actual tables are deleted by the key pattern alone.
                    If current(0) = "T_予定管理_月単位情報" OrElse _
                       current(0) = "T_予定管理_居宅月間" OrElse _
                       current(0) = "T_予定管理_居宅週間" Then
                        If adoSelect.IsEmpty = False Then
                            If current(0) = "T_予定管理_月単位情報" Then
                                sql削除 += FK_NOT_IN
                            Else
                                sql削除 += FK_NOT_IN_for_FK
                            End If
                        End If
                    ElseIf current(0) = c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン) OrElse _
                           current(0) = c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン) OrElse _
                           current(0) = c医療_週間DB_データ._TBL名 Then
                        If adoSelect.IsEmpty = False Then
                            sql削除 += FK_NOT_IN_for_FK_on_kanri
                        End If
                    End If

                    adoObj.ExecCmd(sql削除, False)
                Next

                Dim info As New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
                info.InitLoad(.cr.PK_Key, fc.d日付関係.西暦YM_Int2Date月初(.月展開_対象年月YYYYMM_Int), en.請求_初期DB読込み_オプション.何も読み込まない, False)

                ' 作成不可の場合は介護のスケジュールを作成しない
                If Not .Is介護スケジュール_展開不可 Then
                    ' ************************************
                    ' 月情報 : 前月からの複写
                    ' ************************************

                    info.DB月単位情報_プラン = .前月以前_月単位メイン
                    With info.DB月単位情報_プラン
                        .更新キー = System.Guid.NewGuid().ToString() ' 現在の ＧＩＤ
                        .PK_XXメイン = PK_メイン
                        .FK_利用者 = kvp.Value.cr.PK_Key
                        .XX_対象年月 = kvp.Value.月展開_対象年月YYYYMM_Int
                        .XX_状態 = "暫定"
                        If Me.mIs実績にも反映 AndAlso _
                           kvp.Value.Is医療_指示書期間なしのため実績作成不可 = False AndAlso _
                           kvp.Value.Is医療_指示書期間外医療あり実績作成不可 = False Then
                            .XX_状態 = "確定"
                        End If

                        .ケアプラン_担当者コード = kvp.Value.cr.TantosyaId
                        .ケアプラン_専門員番号 = kvp.Value.cr.TantosyaSenmoninNo
                        Dim tantos As cデータ_ログイン = mCashManager.Get職員情報(kvp.Value.cr.TantosyaId)
                        .ケアプラン_担当者名 = tantos.氏名

                        .確定済フラグ = mCashManager.m初期値情報.予定_初期値_確定ロック
                    End With

                    ' plan を insert
                    For Each ado In New SelectAppend("T_予定管理_月単位情報", adoObj)
                        ado.Append()
                        info.DB月単位情報_プラン.SaveData_Ado(ado, en.プランまたは実績.プラン)
                    Next ado

                    ' 予定から実績への複写　分岐

                    If Me.mIs実績にも反映 AndAlso _
                       .Is医療_指示書期間なしのため実績作成不可 = False AndAlso _
                       .Is医療_指示書期間外医療あり実績作成不可 = False Then
                        With info.DB月単位情報_プラン
                            .更新キー = System.Guid.NewGuid().ToString() ' 現在の ＧＩＤ

                            .XX_状態 = "確定"

                            .請求外フラグ = False

                            If fc.Is居宅支援モード Then
                                If mCashManager.m初期値情報.実績_初期値_暫定 Then .XX_状態 = "暫定"
                                .居宅介護支援_初回加算 = ""

                                .退院_退所加算 = ""
                            End If

                            If mCashManager.m初期値情報.実績_初期値_請求対象外 = True Then .請求外フラグ = True
                        End With ' .DB月単位情報_プラン

                        ' 実績データ挿入
                        For Each ado In New SelectAppend("T_実績管理_月単位情報", adoObj)
                            ado.Append()
                            info.DB月単位情報_プラン.SaveData_Ado(ado, en.プランまたは実績.実績)
                        Next ado
                    End If

                    ' --------------------
                    '  ・週間
                    ' --------------------
                    Dim init_71_夜間訪問_市町村独自加算 As Integer = -1
                    Dim init_71_夜間訪問_２４時間通報対応加算 As String = ""
                    Dim init_サービス提供体制強化加算 As String = ""

                    If .前月以前_週間スケジュール_リスト Is Nothing Then .前月以前_週間スケジュール_リスト = New List(Of c週間DB_データ)

                    ' Each weekly row gets a fresh update key and the new plan key, and its
                    ' one-time additions are reset to "1.なし" for the matching service types. For
                    ' 11 and 61 the reset happens only when the current value converts to more
                    ' than 1.
                    For Each itemFor As c週間DB_データ In .前月以前_週間スケジュール_リスト
                        Dim jigyo As cCashJigyosyo
                        With itemFor
                            ' --------------------
                            ' プライマリ・キー再設定
                            ' --------------------
                            .更新キー = System.Guid.NewGuid().ToString() ' 現在の ＧＩＤ
                            .FK_プラン_メイン = PK_メイン
                            .FK_利用者 = kvp.Value.cr.PK_Key

                            ' --------------------
                            ' 初回等の一度のみ の加算の設定
                            '     "1.なし"
                            ' --------------------
                            If 11 = fc.ToInt(.対象_サービス種類, False) OrElse _
                               61 = fc.ToInt(.対象_サービス種類, False) Then
                                If 1 < fc.ToInt(.対象_11_初回加算, False) Then .対象_11_初回加算 = "1.なし"

                            End If
                            If 13 = fc.ToInt(.対象_サービス種類, False) OrElse _
                               63 = fc.ToInt(.対象_サービス種類, False) Then
                                .対象_13_初回加算 = "1.なし"
                                .対象_13_退院時共同指導加算 = "1.なし"
                                .対象_13_退院時共同指導加算_指導日 = Nothing
                                .hi = "1.なし"
                                .対象_13_介護連携強化加算_出席日 = Nothing
                            End If
                            If 76 = fc.ToInt(.対象_サービス種類, False) OrElse _
                               77 = fc.ToInt(.対象_サービス種類, False) Then
                                .対象_7X_小規模多機能_初期加算 = "1.なし"
                                .対象_7X_退院時共同指導加算 = "1.なし"
                                .対象_7X_退院時共同指導加算_指導日 = Nothing
                            End If
                            If 14 = fc.ToInt(.対象_サービス種類, False) OrElse _
                               64 = fc.ToInt(.対象_サービス種類, False) Then
                                .対象_14_訪問介護連携加算 = "1.なし"
                            End If

                            ' --------------------
                            ' 夜間訪問介護の事業所体制加算
                            ' --------------------
                            If .Intサービス種類 = 71 Then
                                jigyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)

                                If cVal.Isなし(jigyo.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.Intサービス種類, kvp.Value.月展開_対象年月YYYYMM_Int)) Then
                                    init_71_夜間訪問_市町村独自加算 = fc.ToInt(cVal._1なし, False)
                                Else
                                    init_71_夜間訪問_市町村独自加算 = .対象_71_夜間訪問_市町村独自加算
                                End If

                                If cVal.Isなし(jigyo.f_Get事象優先_事業所体制_夜間訪問_２４時間通報対応加算(.Intサービス種類, kvp.Value.月展開_対象年月YYYYMM_Int)) Then
                                    init_71_夜間訪問_２４時間通報対応加算 = cVal._1なし
                                Else
                                    init_71_夜間訪問_２４時間通報対応加算 = .対象_71_夜間訪問_２４時間通報対応加算
                                End If

                                If cVal.Isなし(jigyo.f_Get事象優先_事業所体制_サービス提供体制加算(.Intサービス種類, kvp.Value.月展開_対象年月YYYYMM_Int)) Then
                                    init_サービス提供体制強化加算 = cVal._1なし
                                Else
                                    init_サービス提供体制強化加算 = .対象_XX_サービス提供体制強化加算
                                End If

                            End If

                        End With

                        info.DB週間プラン_リスト.Add(itemFor)

                    Next

                    ' 週間情報　insert
                    For Each Ado週間 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                        For Each itemWeek As c週間DB_データ In info.DB週間プラン_リスト
                            Ado週間.Append()
                            itemWeek.SaveData_Ado(Ado週間)
                            Ado週間.Update()
                        Next
                    Next


                    If .前月以前_福祉用具スケジュール_リスト Is Nothing Then
                        .前月以前_福祉用具スケジュール_リスト = New List(Of c月間DB_データ)
                    End If
                    ' Carried welfare rows are stretched over the whole target month, ending at
                    ' its last instant, with the transport fee set to 0.
                    For Each it As c月間DB_データ In .前月以前_福祉用具スケジュール_リスト
                        With it
                            .更新キー = System.Guid.NewGuid().ToString() ' 現在の ＧＩＤ
                            .FK_XXメイン = PK_メイン
                            .FK_利用者 = kvp.Value.cr.PK_Key
                            .サービス開始日時 = fc.d日付関係.西暦YM_Int2Date月初(kvp.Value.月展開_対象年月YYYYMM_Int)
                            .サービス終了日時 = fc.d日付関係.月末_最終時間(fc.d日付関係.西暦YM_Int2Date月末(kvp.Value.月展開_対象年月YYYYMM_Int))
                            .課金_17_運搬費 = 0
                        End With
                        info.DB月間プラン_リスト.Add(it)
                    Next
                    ' The night-visit base is stretched over the whole target month. A type-71
                    ' base takes the values derived from the weekly rows when they were set. Any
                    ' other type reads the office settings directly, lowering a positive municipal
                    ' addition by 1.
                    If .前月以前_夜間訪問介護_基本_スケジュール IsNot Nothing Then
                        With .前月以前_夜間訪問介護_基本_スケジュール
                            .更新キー = System.Guid.NewGuid().ToString() ' 現在の ＧＩＤ
                            .FK_XXメイン = PK_メイン
                            .FK_利用者 = kvp.Value.cr.PK_Key
                            .サービス開始日時 = fc.d日付関係.西暦YM_Int2Date月初(kvp.Value.月展開_対象年月YYYYMM_Int)
                            .サービス終了日時 = fc.d日付関係.月末_最終時間(fc.d日付関係.西暦YM_Int2Date月末(kvp.Value.月展開_対象年月YYYYMM_Int))

                            If 71 = .Intサービス種類 Then
                                If 0 <= init_71_夜間訪問_市町村独自加算 Then
                                    .対象_71_夜間訪問_市町村独自加算 = init_71_夜間訪問_市町村独自加算
                                End If
                                If "" <> init_71_夜間訪問_２４時間通報対応加算 Then
                                    .対象_71_夜間訪問_２４時間通報対応加算 = init_71_夜間訪問_２４時間通報対応加算
                                End If
                                If "" <> init_サービス提供体制強化加算 Then
                                    .対象_XX_サービス提供体制強化加算 = init_サービス提供体制強化加算
                                End If
                            Else
                                Dim jigyoSite As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)

                                .対象_71_夜間訪問_市町村独自加算 = fc.ToInt(jigyoSite.f_Get事象優先_事業所体制_地域密着_市町村独自加算(.Intサービス種類, 0), False)
                                If .対象_71_夜間訪問_市町村独自加算 > 0 Then
                                    .対象_71_夜間訪問_市町村独自加算 -= 1
                                End If
                                .対象_XX_サービス提供体制強化加算 = jigyoSite.f_Get事象優先_事業所体制_サービス提供体制加算(.Intサービス種類, 0)
                            End If
                        End With
                        info.DB月間プラン_リスト.Add(.前月以前_夜間訪問介護_基本_スケジュール)
                    End If

                    ' ****************************************
                    ' 週 → 月 : 週単位　→ 月単位 展開 ココから
                    ' ****************************************
                    If info.DB週間プラン_リスト Is Nothing Then info.DB週間プラン_リスト = New List(Of c週間DB_データ)
                    ' Each weekly row is expanded by Do週月展開 against info, and the dated items it
                    ' returns are appended after the welfare and night-visit rows already in the
                    ' monthly list.
                    For Each itemWeek As c週間DB_データ In info.DB週間プラン_リスト

                        Dim lst月単位 As List(Of c月間DB_データ) = c月間DB_データ.Do週月展開(itemWeek, info)
                        For Each item月単位 As c月間DB_データ In lst月単位
                            info.DB月間プラン_リスト.Add(item月単位)
                        Next
                    Next

                    ' ****************************************
                    ' 週 → 月 : 週単位　→ 月単位 展開 ココまで
                    ' ****************************************
                    If info.DB月間プラン_リスト Is Nothing Then info.DB月間プラン_リスト = New List(Of c月間DB_データ)
                    ' Every monthly item, carried or expanded, gets a fresh update key and the new
                    ' plan key before insert.
                    For Each itemMonth As c月間DB_データ In info.DB月間プラン_リスト
                        With itemMonth
                            ' --------------------
                            ' プライマリ・キー再設定
                            ' --------------------
                            .更新キー = System.Guid.NewGuid().ToString() ' 現在の ＧＩＤ
                            .FK_XXメイン = PK_メイン
                            .FK_利用者 = kvp.Value.cr.PK_Key
                        End With
                    Next


                    For Each ado In New SelectAppend("T_予定管理_居宅月間", adoObj)
                        For Each item月単位 As c月間DB_データ In info.DB月間プラン_リスト
                            ado.Append()
                            item月単位.SaveData_Ado(ado, en.プランまたは実績.プラン)
                            ado.Update()
                        Next
                    Next

                    ' 実績の作成
                    If Me.mIs実績にも反映 AndAlso _
                       .Is医療_指示書期間なしのため実績作成不可 = False AndAlso _
                       .Is医療_指示書期間外医療あり実績作成不可 = False Then
                        ' --------------------
                        '  ・実績記録
                        ' --------------------
                        Dim lstMonth As List(Of c月間DB_データ) = info.DB月間プラン_リスト

                        ' 〆記録 関係処理 及び、月途中〆 以降の予定 の除外
                        info.f_Remove月間スケジュール_リストByサービス開始終了_記録データ(lstMonth, False)

                        ' 入浴介助　記録関係処理
                        info.f_Set月間スケジュール_リストBy入浴介助記録データ(lstMonth, True)

                        ' 機能訓練  記録関係処理
                        info.f_Set月間スケジュール_リストBy機能訓練記録データ(lstMonth, True)


                        ' --------------------
                        '  ・実績記録　キー再設定
                        ' --------------------
                        For Each item As c月間DB_データ In lstMonth
                            With item
                                ' A new update key per item keeps the actual rows distinct from
                                ' the just-inserted plan rows, and Set付帯サービス情報 fills the ancillary
                                ' data before saving as actuals.
                                .更新キー = System.Guid.NewGuid().ToString() ' 現在の ＧＩＤ
                                .Set付帯サービス情報()
                            End With
                        Next

                        ' --------------------
                        '  ・実績記録　INSERT
                        ' --------------------
                        For Each ado In New SelectAppend("T_実績管理_居宅_月間", adoObj)
                            For Each item As c月間DB_データ In lstMonth
                                ado.Append()
                                item.SaveData_Ado(ado, en.プランまたは実績.実績)
                                ado.Update()
                            Next
                        Next


                    End If

                End If

                ' Called for every valid recipient, whether or not the care schedule was written,
                ' with the same PK_メイン and actual flag.
                Me.a医療_前月からの一括スケジュール複写Manager.update対象月のスケジュール(info, kvp.Value, PK_メイン, Me.mIs実績にも反映, adoObj)

            End With 'kvp.Value
        Next kvp 'Me.m更新対象_利用者データ_リスト


        ' ****************************************
        ' 居宅介護支援の加減算情報の作成
        ' ****************************************
        If fc.Is居宅支援モード Then
            Dim gen回数 As String = ""
            Dim gen開始 As Date = fc.d日付関係.月初(対象年月YYYYMM_Int)
            Dim genEnd As Date = fc.d日付関係.翌月または前月(fc.d日付関係.月初(対象年月YYYYMM_Int), -1)
            mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(genEnd, 44, gen回数)
            If "" <> gen回数 Then
                Dim gen集中区分_前 As String = ""
                Dim gen中山間_前 As String = ""
                Dim gen事業所_前 As String = ""
                mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(gen開始, 44, gen集中区分_前)

                If "" = gen集中区分_前 Then
                    mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(genEnd, 44, gen集中区分_前)
                    mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(genEnd, 48, gen中山間_前)
                    mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(genEnd, 49, gen事業所_前)

                    Dim dataJisseki As New cデータ_実績事象
                    With dataJisseki
                        .TaisyoBi = gen開始
                        .TaisyoService(44) = gen集中区分_前
                        .TaisyoService(48) = gen中山間_前
                        .TaisyoService(49) = gen事業所_前

                        adoObj.GetRs_Update("T_実績管理_月単位_加減算情報", "[更新キー] Is Null")
                        .SaveData_Ado_居宅介護支援_加減算(adoObj)
                    End With
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The button text decides the action: while it contains "入れる", every copyable displayed row is
    ''' checked by default; otherwise all are unchecked. Blocked rows are always unchecked. The text
    ''' is then flipped and the list rebuilt, which also recomputes the selection.
    ''' </summary>
    Private Sub btn全員のチェックEventHandler(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btn全員のチェック.Click
        ' 「入れる」のときは月展開可能な利用者を全員選択し、「はずす」のときは全員の選択をはずす
        For Each item As c一覧ComboData In My一覧SelectList1.Items
            Dim m月展開用_利用者 As c月展開用_利用者 = Nothing
            If Me.m画面表示用_利用者リスト.TryGetValue(item.内部キー, m月展開用_利用者) Then
                ' 選択可
                If m月展開用_利用者.Is月展開_不可 Then
                    m月展開用_利用者.Isデフォルト_月展開可能 = False
                Else
                    m月展開用_利用者.Isデフォルト_月展開可能 = (0 < InStr(btn全員のチェック.Text, "入れる"))
                End If
            End If
        Next

        If 0 < InStr(btn全員のチェック.Text, "入れる") Then
            btn全員のチェック.Text = Replace(btn全員のチェック.Text, "入れる", "はずす")
        Else
            btn全員のチェック.Text = Replace(btn全員のチェック.Text, "はずす", "入れる")
        End If
        s_make一覧表示リスト()
    End Sub

    Private Function f_is検索対象の利用者() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Clears the selection and redraws every displayed recipient. A row starts checked only when
    ''' it is copyable and checked by default, and blocked rows are drawn in dark red. The final
    ''' call with index -1 and no row only recomputes the selection lists, counts and label.
    ''' </summary>
    Private Sub s_make一覧表示リスト()

        選択済み_FK_利用者_リスト.Clear()

        Dim MyListSelect As My一覧SelectList
        Dim col色 As Color
        Dim cmb As c一覧ComboData

        Dim isSelect As Boolean

        MyListSelect = Me.My一覧SelectList1

        MyListSelect.ListClear()
        ' With this set, a checked row counts as a selected row for the list control.
        MyListSelect.Isチェックされたら選択行とみなす = True

        col色 = Color.Black '通常データ

        MyListSelect.BeginUpdate()

        For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In Me.m画面表示用_利用者リスト
            With kvp.Value

                col色 = Color.Black
                If .Is月展開_不可 Then col色 = Color.FromArgb(192, 0, 0) ' 無効データ

                isSelect = (Not .Is月展開_不可 AndAlso .Isデフォルト_月展開可能)
                cmb = f_make一行データ(isSelect, kvp.Value)

                MyListSelect.Items.Add(cmb)

            End With

        Next kvp
        MyListSelect.EndUpdate()

        Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)

    End Sub

    ''' <summary>
    ''' Builds one row for the list. Each _MyAddItem call takes a text, a color and the mojisu value
    ''' passed with it, and the mojisu values grow from item to item.
    ''' </summary>
    Private Function f_make一行データ(ByVal isCheck As Boolean, _
                                      ByVal i利用者データ As c月展開用_利用者) As c一覧ComboData

        Dim cmb As New c一覧ComboData(isCheck, "", "", i利用者データ.cr.PK_Key)

        Dim mojisu As Integer
        Dim Data文字列 As String

        Dim col色 As Color = Color.Black
        If i利用者データ.Is月展開_不可 Then col色 = Color.FromArgb(192, 0, 0) ' 無効データ

        Dim xx As Color
        With i利用者データ
            mojisu = 20
            xx = Color.Blue
            Data文字列 = ""
            cmb._MyAddItem(Data文字列, True, col色, mojisu)

            ' よみの先頭1文字 + 氏名
            Dim Mei As String = Mid(StrConv(StrConv(.cr.simeiKana, VbStrConv.Wide), VbStrConv.Hiragana), 1, 1)
            Mei = Mei & " " & .cr.simei
            cmb._MyAddItem(fc.s文字関係.Mid_半角文字数指定(Mei, 16, True), False, col色, mojisu)

            mojisu = 140
            Data文字列 = ""
            ' The status column: empty for blocked rows; for rows with an existing current-month
            ' plan, 再作成 when checked and 作成済み when not; 新規作成 otherwise.
            If .Is月展開_不可 Then
                xx = col色
            ElseIf .Is当月分が既に存在する Then
                xx = Color.Blue
                If isCheck Then
                    Data文字列 = "【 再作成 】"
                Else
                    Data文字列 = "（作成済み）"
                End If
            Else
                xx = Color.Blue
                Data文字列 = "【新規作成】"
            End If
            cmb._MyAddItem(Data文字列, True, xx, mojisu)

            mojisu = 220
            If "" <> .コメント Then
                If .Is月展開_不可 Then
                    xx = col色
                Else
                    xx = Color.Blue
                End If
            End If
            ' Copyable rows that are checked or have no current-month plan show the comment if
            ' there is one, or else a tag for each carried part, at increasing mojisu values. A
            ' blocked row shows its comment instead. An unchecked row that already has a plan
            ' shows "予定が存在します", using the color left from the comment check.
            If Not .Is月展開_不可 AndAlso (isCheck OrElse Not .Is当月分が既に存在する) Then
                If Not .コメント = "" Then
                    Data文字列 = .コメント
                    cmb._MyAddItem(Data文字列, True, xx, mojisu)
                Else
                    If Not .前月以前_週間スケジュール_リスト Is Nothing AndAlso 0 < .前月以前_週間スケジュール_リスト.Count Then
                        cmb._MyAddItem("週間", True, xx, mojisu)
                    End If

                    mojisu += 42
                    If Not .前月以前_福祉用具スケジュール_リスト Is Nothing AndAlso 0 < .前月以前_福祉用具スケジュール_リスト.Count Then
                        cmb._MyAddItem("福祉用具", True, xx, mojisu)
                    End If

                    mojisu += 65
                    If Not .前月以前_夜間訪問介護_基本_スケジュール Is Nothing Then
                        cmb._MyAddItem("夜間訪問(基本)", True, xx, mojisu)
                    End If
                    mojisu += 105
                    If .has医療_展開可能_週間スケジュール Then
                        cmb._MyAddItem("週間(医療)", True, xx, mojisu)
                    End If
                    mojisu += 80
                    If .has医療_展開可能_情報提供療養費スケジュール Then
                        cmb._MyAddItem("情報提供療養費", True, xx, mojisu)
                    End If
                End If

            Else
                If .Is月展開_不可 Then
                    Data文字列 = .コメント
                Else
                    If .Is当月分が既に存在する Then Data文字列 = "予定が存在します"
                End If
                cmb._MyAddItem(Data文字列, True, xx, mojisu)
            End If

        End With

        Return cmb

    End Function

    ''' <summary>
    ''' Called with a row after a click, or with -1 and Nothing to recompute only. A click that
    ''' checks a blocked row is undone with the reason shown, and the row is redrawn for its final
    ''' state. Then both selection collections, the medical count and the count label are rebuilt
    ''' from the check states of all rows.
    ''' </summary>
    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        If obj IsNot Nothing Then
            Dim m月展開用_利用者 As c月展開用_利用者 = Nothing
            If Not Me.m画面表示用_利用者リスト.TryGetValue(obj.内部キー, m月展開用_利用者) Then
                Exit Sub
            End If
            ' IsChecked already holds the state after the click, so only a click that checks a
            ' blocked row is rejected; unchecking is always allowed.
            If Not f_is選択可能データ(m月展開用_利用者) AndAlso Me.My一覧SelectList1.Items(Index).IsChecked Then
                MsgBox("下記の理由により、選択できません。" & vbCr & vbCr & "「" & m月展開用_利用者.コメント & "」")
                Me.My一覧SelectList1.Items(Index).IsChecked = False
            End If
            Dim cmb As c一覧ComboData = Me.f_make一行データ(Me.My一覧SelectList1.Items(Index).IsChecked, m月展開用_利用者)
            Me.My一覧SelectList1.ListUpd(cmb, Index)
        End If

        選択済み_FK_利用者_リスト.Clear()

        Dim dataDefaultCount As Integer ' 未選択数
        Dim dataRiyoUnavailableCount As Integer ' 作成不可対象数
        Dim dataSelectCount As Integer ' 選択数

        dataDefaultCount = 0
        dataRiyoUnavailableCount = 0
        dataSelectCount = 0

        Me.m更新対象_利用者データ_リスト = New Dictionary(Of String, c月展開用_利用者)
        Me.m医療訪問看護_人数 = 0

        For Each item As c一覧ComboData In Me.My一覧SelectList1.Items

            Dim m月展開用_利用者 As c月展開用_利用者 = Nothing

            ' Blocked rows are counted whether or not they are checked.
            If Me.m全利用者_月展開データ_リスト.TryGetValue(item.内部キー, m月展開用_利用者) Then
                If m月展開用_利用者.Is月展開_不可 Then dataRiyoUnavailableCount += 1
            End If
            If Not item.IsChecked Then
                '選択されていない場合の処理
                dataDefaultCount += 1
                Continue For
            End If
            '更新対象として選択されている場合の処理
            dataSelectCount += 1
            選択済み_FK_利用者_リスト.Add(item.内部キー)

            m月展開用_利用者 = Nothing
            ' A checked key missing from the all-recipient dictionary stays in the selection list
            ' but is left out of the update list and the medical count.
            If Not Me.m全利用者_月展開データ_リスト.TryGetValue(item.内部キー, m月展開用_利用者) Then Continue For
            Me.m更新対象_利用者データ_リスト.Add(item.内部キー, m月展開用_利用者)
            If "" <> m月展開用_利用者.前月以前_月単位メイン_医療.FK_利用者 Then
                Me.m医療訪問看護_人数 += 1
            End If
        Next

        Me.lbl件数.Text = String.Format("{0}件選択／全{1}件 (選択不可：{2}件)", _
                                        dataSelectCount, _
                                        Me.My一覧SelectList1.Items.Count, _
                                        dataRiyoUnavailableCount)

        ' When nothing is checked, the toggle button is reset to "入れる" so the next press checks
        ' the rows again.
        If 0 = dataSelectCount AndAlso 0 < dataDefaultCount Then
            btn全員のチェック.Text = Replace(btn全員のチェック.Text, "はずす", "入れる")
        End If
    End Sub
    Private Function f_is選択可能データ(ByVal item As c月展開用_利用者) As Boolean

        Return Not item.Is月展開_不可
    End Function

#Region " c月展開用_利用者"
    ''' <summary>
    ''' Per-recipient work item shared by the list, the checks and the save. The form fills it in
    ''' stages, and its flags decide what is shown, what can be selected and what f_updateProc
    ''' writes.
    ''' </summary>
    Public Class c月展開用_利用者

        Public cr As cCashRiyosya
        Public Is実績 As Boolean
        '-
        '-
        Public 前月以前_月単位メイン As New c請求_月単位情報("", 0)
        Public 前月以前_月単位_試算でない予定メイン As New c請求_月単位情報("", 0)
        Public 前月以前_週間スケジュール_リスト As New List(Of c週間DB_データ)
        Public 前月以前_福祉用具スケジュール_リスト As New List(Of c月間DB_データ)
        Public 前月以前_夜間訪問介護_基本_スケジュール As c月間DB_データ
        ''' <summary>
        ''' True blocks selection and shows the row in red; only s_reset月展開_不可 and the type-99 rule
        ''' clear it.
        ''' </summary>
        Public Is月展開_不可 As Boolean
        ''' <summary>
        ''' Tells f_updateProc to skip every care insert for this recipient, while the medical
        ''' update still runs.
        ''' </summary>
        Public Is介護スケジュール_展開不可 As Boolean = False
        Public Is実績_医療 As Boolean
        Public 前月以前_月単位メイン_医療 As New c医療_請求_月単位情報("", 0)
        Public 前月以前_月単位_試算でない予定メイン_医療 As New c医療_請求_月単位情報("", 0)
        Public 前月以前_週間スケジュール_リスト_医療 As New List(Of c医療_週間DB_データ)
        Public 前月以前_情報提供療養費_スケジュール_医療 As c医療_月間DB_データ
        Public Is医療_被保険者証または公費あり As Boolean
        ''' <summary>
        ''' Initial check state of the row; it is cleared for existing current-month plans,
        ''' public-expense gaps and 〆 records.
        ''' </summary>
        Public Isデフォルト_月展開可能 As Boolean
        '-
        '-
        Public 月展開_対象年月YYYYMM_Int As Integer
        Public 月展開_ケアマネジャー_コード As String
        Public 月展開_FK_支援事業所 As String

        Public Is被保険者証なし As Boolean '複写月で被保険者証がない場合
        Public Is要支援と要介護 As Boolean 'この項目は、複写月に区分変更がある場合も含む
        Public Is他社 As Boolean  ' 新しい月 (現在)
        Public Is自社 As Boolean  ' 新しい月 (現在)　
        Public Is当月分が既に存在する As Boolean
        '-
        '-
        Public Is医療_指示書期間なしのため実績作成不可 As Boolean
        Public Is医療_指示書期間外医療あり実績作成不可 As Boolean
        Public Is前月で切れた公費あり As Boolean
        Public Is生保単独で公費なし As Boolean
        Public Is〆記録あり As Boolean
        Public 〆記録年月日_リスト As New List(Of Date)
        '-
        '-
        Public 当月_月初日付 As Integer '小規模多機能の区分変更情報取得用(日)
        Public 当月_月末日付 As Integer '小規模多機能の区分変更情報取得　及び　日割り自動計算用(日)
        ''' <summary>
        ''' Indexed by day of month 1..31; f_set区分変更情報 fills it, and day-proration reads the
        ''' month-end day.
        ''' </summary>
        Public 要介護度_日別(31) As String
        Public 同一要介護内の区分変更日 As Integer
        Public Is週間で小規模多機能スケジュールあり As Boolean
        Public コメント As String
        Public ログ As String

        ''' <summary>
        ''' Debug text: × marks a blocked row, ● one checked by default, ○ one that is copyable but
        ''' unchecked.
        ''' </summary>
        Public Shadows Function ToString() As String
            Dim strTmp As String = ""
            strTmp = strTmp & cr.simei & "(" & cr.PK_Key & ") "
            strTmp &= "月展開可："
            strTmp &= CStr(IIf(Me.Is月展開_不可 = True, "×", CStr(IIf(Me.Isデフォルト_月展開可能 = True, "●", "○"))))
            If cr Is Nothing Then
                strTmp &= "?"
            Else
                strTmp &= " " & CStr(IIf(cr.IsYuko = True, "<有効>", "<無効>"))
            End If
            Return strTmp
        End Function
        Public Function is医療の月間スケジュール複写可能() As Boolean
            ' Monthly medical copy depends only on having medical insurance or public expense in
            ' the target month.
            Return Me.Is医療_被保険者証または公費あり
        End Function
        Public Function is医療の週間スケジュール複写可能() As Boolean
            ' Weekly medical copy also needs the month check in c医療_請求_利用者情報 for this recipient
            ' and target month; And evaluates both sides.
            Return Me.Is医療_被保険者証または公費あり And
                   (c医療_請求_利用者情報.Is対象月に医療保険証Or医療公費が一ヶ月存在(Me.cr, Me.月展開_対象年月YYYYMM_Int))
        End Function
        Public Function has医療_展開可能_週間スケジュール() As Boolean
            Return Not (Me.前月以前_週間スケジュール_リスト_医療 Is Nothing OrElse
                                     Me.前月以前_週間スケジュール_リスト_医療.Count <= 0)
        End Function
        Public Function has医療_展開可能_情報提供療養費スケジュール() As Boolean
            Return Not (Me.前月以前_情報提供療養費_スケジュール_医療 Is Nothing)
        End Function
        ''' <summary>
        ''' Returns True to leave the recipient out of the list, and may set argMsg to keep the row
        ''' with a message. Trace for the non-own mode with no current certificates: a
        ''' previous-month care certificate not flagged other-office drops the row. A previous-month
        ''' certificate flagged other-office, or only medical coverage, keeps the row with the "no
        ''' certificate in the copy month" message.
        ''' </summary>
        Public Function skipInsert表示リストby被保険者証(ByVal is自社のみ As Boolean, _
                                                         ByVal argIs前月の介護保険証あり As Boolean, _
                                                         ByVal argIs前月の医療保険証あり As Boolean, _
                                                         ByVal arg前月の被保険者証 As cCashHokensyo, _
                                                         ByRef argMsg As String _
                                                         ) As Boolean
            With Me
                ' Own-office mode: without a previous-month care certificate the row is kept only
                ' when it is own-office and has medical coverage. Rows that are other-office or
                ' not own-office are then dropped, except those with no certificate and no medical
                ' coverage whose previous month had any certificate, which are kept with the
                ' message.
                If is自社のみ Then
                    '自社支援
                    If argIs前月の介護保険証あり = False Then
                        If .Is自社 And .Is医療_被保険者証または公費あり Then
                            'OK
                            System.Diagnostics.Debug.Print("一括複写　自社支援で医療のみ複写：" & Me.ToString)
                        Else
                            Return True
                        End If
                    End If


                    If .Is他社 OrElse Not .Is自社 Then
                        If Not .Is他社 AndAlso Not .Is自社 AndAlso Not .Is医療_被保険者証または公費あり Then
                            If argIs前月の介護保険証あり = True OrElse
                               argIs前月の医療保険証あり = True Then
                                argMsg = "複写月の被保険者証が存在しないため複写できません。"
                            Else
                                Return True
                            End If
                        Else
                            Return True
                        End If
                    End If
                Else
                    ' Other mode: own-office rows are dropped; other-office or medically covered
                    ' rows are kept without a message.
                    If .Is自社 Then
                        Return True
                    ElseIf .Is他社 Then
                    ElseIf .Is医療_被保険者証または公費あり Then
                    ElseIf Not .Is他社 AndAlso Not .Is自社 AndAlso Not .Is医療_被保険者証または公費あり Then

                        If argIs前月の介護保険証あり = True OrElse
                           argIs前月の医療保険証あり = True Then

                            If argIs前月の介護保険証あり Then
                                If is自社のみ Then
                                    If arg前月の被保険者証.IsTajigyosyo Then
                                        Return True
                                    End If
                                Else
                                    If Not arg前月の被保険者証.IsTajigyosyo Then
                                        Return True
                                    End If
                                End If
                            End If

                            argMsg = "複写月の被保険者証が存在しないため複写できません。"

                        Else
                            Return True
                        End If

                    Else
                        Return True
                    End If
                End If
            End With
            Return False
        End Function
        ''' <summary>
        ''' Every call in this file passes False: the row is blocked, with its care schedule too,
        ''' when a certificate is missing, there is a category problem, or a comment is set.
        ''' Otherwise only Is月展開_不可 is cleared and the care-schedule flag keeps its value. With
        ''' True, medical coverage alone clears the blocking flag.
        ''' </summary>
        Public Sub s_reset月展開_不可(Optional ByVal is医療情報があればOKとする As Boolean = False)
            If is医療情報があればOKとする Then
                If Me.Is医療_被保険者証または公費あり Then
                    Me.Is月展開_不可 = False
                Else
                    If "" <> Me.コメント Then
                        Me.Is月展開_不可 = True
                        Me.Is介護スケジュール_展開不可 = True
                    Else
                        Me.Is月展開_不可 = False
                        Me.Is介護スケジュール_展開不可 = False
                    End If
                End If
            Else
                If Me.Is被保険者証なし OrElse Me.Is要支援と要介護 OrElse "" <> Me.コメント Then
                    Me.Is月展開_不可 = True
                    Me.Is介護スケジュール_展開不可 = True
                Else
                    Me.Is月展開_不可 = False
                End If
            End If

        End Sub
        ''' <summary>
        ''' Reads the recipient's certificates for the given month, recording the month's first and
        ''' last usable days and each day's care level. It returns the first problem found: a
        ''' mid-month group change, a missing certificate (which also sets Is被保険者証なし), or, when
        ''' asked, a group mismatch with the previous month's last day. "" means none, and the
        ''' month-end (or service-end) certificate is returned through the ByRef parameter.
        ''' </summary>
        Public Function f_set区分変更情報(ByVal i対象年月YYYYMM_Int As Integer, _
                                          ByRef o月末の被保険者証 As cCashHokensyo, _
                                          ByVal is前月分のチェックあり As Boolean) As String
            Dim 前月の被保険者証 As cCashHokensyo
            Dim msg区分変更 As String
            Dim endDate As Date
            Dim 終了月の被保険者証 As cCashHokensyo
            Dim int月末日 As Integer
            Dim 月初の被保険者証 As cCashHokensyo = Nothing

            Me.当月_月初日付 = 0 '小規模多機能の区分変更情報取得用(日)
            int月末日 = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int))
            Me.当月_月末日付 = int月末日

            ' 当月途中からのサービス開始の場合
            If Not mAdo.isNullDate(Me.cr.serviceKaisiBi) AndAlso fc.d日付関係.西暦YM_Int(Me.cr.serviceKaisiBi) = i対象年月YYYYMM_Int Then
                ' A service start inside this month moves the first-day marker to the start day;
                ' otherwise the marker is taken from the first day that has a certificate number.
                Me.当月_月初日付 = fc.d日付関係.日付D_Int(Me.cr.serviceKaisiBi)
            End If

            endDate = fc.d日付関係.西暦YM_Int2Date日指定(i対象年月YYYYMM_Int, int月末日)

            If Not mAdo.isNullDate(Me.cr.ServiceSyuryoBi) AndAlso fc.d日付関係.西暦YM_Int(Me.cr.ServiceSyuryoBi) = i対象年月YYYYMM_Int Then
                ' 当月中にサービス終了の場合
                endDate = Me.cr.ServiceSyuryoBi
            End If

            ' 月末の被保険者証 情報
            終了月の被保険者証 = Me.cr.GetHokensyoInf(endDate, True, "")
            o月末の被保険者証 = 終了月の被保険者証

            '当月の要介護度の変化
            msg区分変更 = ""
            Me.同一要介護内の区分変更日 = 0
            ' The first certified day becomes the reference, and each later day is compared with
            ' the day before. A different three-character group, for example 要支援2 to 要介護1, sets
            ' the change message, and a later change overwrites it. A change within the group, for
            ' example 要介護1 to 要介護2 on day 11, records day 11. A day without a certificate between
            ' certified days reads as "", so the next certified day counts as a group change.
            For i As Integer = 1 To int月末日
                Dim 保険情報99 As cCashHokensyo = Me.cr.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date日指定(i対象年月YYYYMM_Int, i), True, "")

                '被保険者証なしの日は、要介護度なし
                If "" = 保険情報99.HihoNo Then
                    Me.要介護度_日別(i) = ""
                Else
                    Me.要介護度_日別(i) = 保険情報99.Yokaigodo
                    If 月初の被保険者証 IsNot Nothing Then
                        If Mid(要介護度_日別(i - 1), 1, 3) <> Mid(要介護度_日別(i), 1, 3) Then
                            msg区分変更 = String.Concat("月途中での区分変更あり(", 月初の被保険者証.Yokaigodo, "→", 保険情報99.Yokaigodo, ")")
                        ElseIf 要介護度_日別(i - 1) <> 要介護度_日別(i) Then
                            Me.同一要介護内の区分変更日 = i
                        End If
                    Else
                        '月初区分コピー
                        If Me.当月_月初日付 = 0 Then Me.当月_月初日付 = i
                        月初の被保険者証 = 保険情報99
                    End If
                End If
            Next
            If "" <> msg区分変更 Then
                Return msg区分変更
            End If


            ' A missing certificate is reported only when the recipient also has no medical
            ' coverage; with the previous-month check off, the method stops here with "".
            If 月初の被保険者証 Is Nothing AndAlso Not Me.Is医療_被保険者証または公費あり Then
                Me.Is被保険者証なし = True
                Return "被保険者証なし"
            ElseIf is前月分のチェックあり = False Then
                Return msg区分変更
            End If

            ' 前月の被保険者証 情報
            前月の被保険者証 = Me.cr.GetHokensyoInf( _
                                fc.d日付関係.翌日または前日( _
                                    fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int), _
                                        -1), False, "")

            ' Compares the first certified day's level group with the one valid on the previous
            ' month's last day; an empty level on either side skips the test, so only two
            ' non-empty, different groups block the copy.
            If "" <> 月初の被保険者証.Yokaigodo AndAlso _
               "" <> 前月の被保険者証.Yokaigodo AndAlso _
               Mid(月初の被保険者証.Yokaigodo, 1, 3) <> Mid(前月の被保険者証.Yokaigodo, 1, 3) Then

                '前月と当月の要介護度 に相違がある場合、複写はできない
                Return String.Concat("前月<", 前月の被保険者証.Yokaigodo, ">と当月<", 月初の被保険者証.Yokaigodo, ">の区分の相違")
            Else
                Return ""
            End If
        End Function
    End Class

#End Region

    ''' <summary>
    ''' Orders work items by kana adjusted with f_Adjustソート用_姓名 and compared with StrComp, whose
    ''' default is a binary comparison. A Nothing item sorts first, and two Nothing items are equal.
    ''' </summary>
    Private Class cソート_月展開用_利用者
        Implements IComparer(Of c月展開用_利用者)
        Public Overloads Function Compare(ByVal x As c月展開用_利用者, _
                                          ByVal y As c月展開用_利用者) As Integer _
            Implements System.Collections.Generic.IComparer(Of c月展開用_利用者).Compare

            If x Is Nothing AndAlso y Is Nothing Then
                Return 0

            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1

            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1

            End If

            Dim xName As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.cr.simeiKana)
            Dim yName As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.cr.simeiKana)

            If StrComp(xName, yName) < 0 Then
                Return -1

            ElseIf StrComp(xName, yName) > 0 Then
                Return 1

            Else
                Return 0
            End If
        End Function
    End Class

End Class
