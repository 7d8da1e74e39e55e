' A dialog where the user picks which users go into a billing calculation for a chosen target
' month, and which then runs that calculation on the picked users. Changing the month reloads
' every candidate through cTMS_請求計算. The list is drawn from m全体_利用者リスト, filtered by the kana-row
' selector, and the shown rows are mirrored in m表示用_利用者リスト. Checked users are kept in
' m選択済み_利用者リスト; the bulk/individual radio buttons decide whether checks come from each user's
' error state or from that list. OK copies the checked rows into w選択利用者_リスト, and the caller must
' then call execute請求計算 to run the calculation.
Imports fc
Imports TelmeVik.cデータ_請求手順_利用者別

Public Class dlgTMS_アップロード利用者一覧選択
    Public 請求対象年月YYYYMM_Int As Integer
    Private m全体_利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Private m表示用_利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Private m選択対象件数 As Integer
    ''' <summary>
    ''' Users currently counted as selected. Callers check is選択済みリストに存在する before each Add, so no
    ''' user is added twice.
    ''' </summary>
    Private m選択済み_利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Public 請求計算結果_利用者リスト As New List(Of cデータ_請求_利用者請求書)
    Private mIsよみ_強制リフレッシュ As Boolean = True
    Private mOldYomiIndex As Integer = -1
    Private m請求JOBリスト() As cデータ_請求手順定義
    Private m請求対象外_利用者_メッセージ As String
    ''' <summary>
    ''' Filled by OK_Button_Click and read by execute請求計算, so it only has content after OK has been
    ''' pressed.
    ''' </summary>
    Private w選択利用者_リスト As New List(Of cデータ_請求手順_利用者別)

    ''' <summary>
    ''' Resets the full and selected lists, then reloads every candidate for the first day of the
    ''' month whose YYYYMM key is in the combo's selected item. With no item selected, the default
    ''' Date value is passed instead.
    ''' </summary>
    Private Sub make初期_利用者リスト(Optional ByVal i請求JOB登録済みリスト() As cデータ_請求手順_利用者別 = Nothing)
        m全体_利用者リスト = New List(Of cデータ_請求手順_利用者別)
        m選択済み_利用者リスト = New List(Of cデータ_請求手順_利用者別)

        Dim w請求対象年月 As Date = CDate(Nothing)
        If (Me.cmb請求対象年月.SelectedItem IsNot Nothing) Then
            w請求対象年月 = d日付関係.西暦YM_Int2Date月初(ToInt(CType(Me.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
        End If
        m全体_利用者リスト = cTMS_請求計算.f_Create請求計算_対象利用者_全員のリスト(w請求対象年月)
    End Sub

    ''' <summary>
    ''' In bulk mode, or when kana index 0 is chosen, every user passes. Otherwise the user's kana
    ''' row must equal the chosen kana index.
    ''' </summary>
    Private Function f_is絞込み条件に一致する(ByVal i請求_利用者 As cデータ_請求手順_利用者別) As Boolean

        If Me.radio一括.Checked Then
            '何も処理せず True で抜ける
        ElseIf (Me.MySelectYomi1._よみIndex = 0) Then
            '何も処理せず True で抜ける
        Else
            Dim wよみ配列 As String() = New String(10) {"", _
                                                       "あいうえお", _
                                                       "かきくけこがぎぐげご", _
                                                       "さしすせそざじずぜぞ", _
                                                       "たちつてとだぢづでど", _
                                                       "なにぬねの", _
                                                       "はひふへほばびぶべぼぱぴぷぺぽ", _
                                                       "まみむめも", _
                                                       "やゆよ", _
                                                       "らりるれろ", _
                                                       "わをん"}
            ' wIndex doubles as the result: after the loop ends without a match it is 0, so an
            ' empty or unmatched reading never equals a nonzero kana index.
            Dim wIndex As Integer = 0


            ' Rows are searched from 10 down to 1 against the first furigana character after
            ' s文字関係.To全角ひらがな; for example "ガ" becomes "が", found in row 2, so that user only shows
            ' when index 2 is selected.
            For wIndex = 10 To 1 Step -1
                If "" <> i請求_利用者.氏名_フリガナ AndAlso (0 < InStr(wよみ配列(wIndex), s文字関係.To全角ひらがな(Mid(i請求_利用者.氏名_フリガナ, 1, 1)))) Then
                    Exit For
                End If
            Next
            If (Me.MySelectYomi1._よみIndex <> wIndex) Then
                'よみが一致しない場合False
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' A user may be pre-checked or checked only when エラー要因 is エラー_なし; any other cause blocks
    ''' selection.
    ''' </summary>
    Private Function isデフォルト選択可能(ByVal i請求_利用者 As cデータ_請求手順_利用者別) As Boolean
        If (i請求_利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_なし) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Linear search using Equals, so it costs one pass over the selected list per call.
    ''' </summary>
    Private Function is選択済みリストに存在する(ByVal i行データ As cデータ_請求手順_利用者別) As Boolean
        Dim w存在 As Boolean = False
        For Each w選択済みアイテム As cデータ_請求手順_利用者別 In m選択済み_利用者リスト
            If (w選択済みアイテム.Equals(i行データ)) Then
                w存在 = True
                Exit For
            End If
        Next
        Return w存在
    End Function

    ''' <summary>
    ''' 利用者一覧_表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_show一覧_利用者リスト()
        ' Rebuilds every row from m全体_利用者リスト. m表示用_利用者リスト is cleared and appended in the same
        ' order as Items, so a row index from the list control maps straight to its user data; the
        ' check and select-all handlers rely on that.
        With Me.My一覧SelectList1
            .Isチェックされたら選択行とみなす = True
            If (.List IsNot Nothing) Then
                .ListClear()
            End If
            m表示用_利用者リスト.Clear()

            Dim w色 As Color = Color.Black

            .BeginUpdate()
            For Each w請求_利用者 As cデータ_請求手順_利用者別 In Me.m全体_利用者リスト
                If (f_is絞込み条件に一致する(w請求_利用者) = False) Then
                    Continue For
                End If

                Dim wIsChecked As Boolean = False
                ' In bulk mode a row is checked exactly when the user has no error. In individual
                ' mode the row keeps whatever is already in the selected list, which lets
                ' selections survive a kana filter change.
                If (Me.radio一括.Checked) Then
                    '一括なら値が設定可能な利用者を自動的に追加する。
                    wIsChecked = isデフォルト選択可能(w請求_利用者)
                Else
                    '「選択済み」は存在すればチェック（選択済みに追加されているはず）
                    wIsChecked = is選択済みリストに存在する(w請求_利用者)
                End If

                If (wIsChecked = True) Then
                    Dim w選択済みに存在する As Boolean = False
                    For Each w選択済みアイテム As cデータ_請求手順_利用者別 In m選択済み_利用者リスト
                        If (w選択済みアイテム.Equals(w請求_利用者)) Then
                            w選択済みに存在する = True
                            Exit For
                        End If
                    Next

                    '選択済みに追加されていないなら追加する。
                    If (is選択済みリストに存在する(w請求_利用者)) Then
                        '追加済みなのでなにもしない。
                    Else
                        '選択済みに追加。
                        m選択済み_利用者リスト.Add(w請求_利用者)
                    End If
                End If

                ' The row key is FK_利用者, which OK_Button_Click later matches against the full
                ' list.
                Dim w一覧ComboData As New c一覧ComboData(wIsChecked, "", "", w請求_利用者.FK_利用者)
                Dim w人目 As String = ""
                w色 = Color.Black

                ' First column is the reading's first character, widened and turned into hiragana,
                ' then cut to 2 half-width units. Each column is placed at the Left of its header
                ' label.
                w一覧ComboData._MyAddItem(s文字関係.Mid_半角文字数指定(Mid(StrConv(StrConv(w請求_利用者.氏名_フリガナ, VbStrConv.Wide), vbHiragana), 1, 1), 2, True), False, Color.Black, CInt(Me.lbl氏名.Left - 20))
                w一覧ComboData._MyAddItem(s文字関係.Mid_半角文字数指定(w請求_利用者.氏名, 13, True), False, Color.Black, CInt(Me.lbl氏名.Left))
                w一覧ComboData._MyAddItem(w請求_利用者.被保険者番号, False, Color.Black, CInt(Me.lbl被保険者番号.Left))
                ' Mid from position 3 drops the first two characters of _p申請区分.
                w一覧ComboData._MyAddItem(Mid(w請求_利用者._p申請区分, 3), False, Color.Black, CInt(Me.lbl申請区分.Left))
                If (w請求_利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_なし) Then
                    '無し
                Else
                    ' The reason starts as ErrMsg and is replaced by a fixed text for the three
                    ' known causes; any other cause shows ErrMsg as is.
                    Dim w請求対象外_事由 As String = w請求_利用者.ErrMsg
                    If (w請求_利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし) Then
                        w請求対象外_事由 = "実績が作成されていません"
                    ElseIf (w請求_利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績が暫定) Then
                        w請求対象外_事由 = "実績が「暫定」です"
                    ElseIf (w請求_利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績が請求対象外) Then
                        w請求対象外_事由 = "実績が「請求対象外」です"
                    End If
                    w一覧ComboData._MyAddItem(w請求対象外_事由, False, Color.Black, CInt(Me.lbl請求対象外_事由.Left))
                End If

                .Items.Add(w一覧ComboData)
                m表示用_利用者リスト.Add(w請求_利用者)
            Next
            .EndUpdate()

            ' Index -1 skips the per-row logic and only refreshes the counts and the select-all
            ' button text.
            Call Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
        End With
    End Sub

    ''' <summary>
    ''' Handles one row's check change, or only recounts when Index is negative. It undoes a click
    ''' by restoring the check state from m選択済み_利用者リスト.
    ''' </summary>
    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        If (0 <= Index) Then
            Dim w行データ As cデータ_請求手順_利用者別 = m表示用_利用者リスト.Item(Index)
            ' In bulk mode clicks are refused because the checks come from error state.
            If (Me.radio一括.Visible = True AndAlso Me.radio一括.Checked = True) Then
                MsgBox("「一括」なのでクリックできません。")

                Dim wデフォルトチェック状態 As Boolean = is選択済みリストに存在する(w行データ)
                My一覧SelectList1.List(Index).IsChecked = wデフォルトチェック状態
                Exit Sub
            End If
            ' A click only reaches the selection logic when radio一括 is hidden; while it is
            ' visible, every individual click is refused and restored.
            If (Me.radio一括.Visible = False) Then
            Else
                MsgBox("" & w行データ.氏名 & " さんはクリックできません。")

                Dim wデフォルトチェック状態 As Boolean = is選択済みリストに存在する(w行データ)
                My一覧SelectList1.List(Index).IsChecked = wデフォルトチェック状態
                Exit Sub
            End If

            If (My一覧SelectList1.List(Index).IsChecked = True) Then
                ' Checking a user with an error is undone at once, so the selected list only ever
                ' gains error-free users here.
                If (isデフォルト選択可能(w行データ) = True) Then
                    'チェックOKなら選択済みに追加する。
                    If (is選択済みリストに存在する(w行データ)) Then
                        '存在するならなにもしない
                    Else
                        m選択済み_利用者リスト.Add(w行データ)
                    End If
                Else
                    MsgBox("" & w行データ.氏名 & " さんは選択できません。")
                    My一覧SelectList1.List(Index).IsChecked = False
                    Exit Sub
                End If
            Else
                '選択解除なら削除する。
                If (is選択済みリストに存在する(w行データ)) Then
                    m選択済み_利用者リスト.Remove(w行データ)
                End If
            End If
        End If

        ' The upload count comes from the selected list, not from the visible checks, so users
        ' hidden by the kana filter still count. For example, 3 selected with 5 rows shown gives
        ' "アップロード対象者 3名 / 全 5名".
        m選択対象件数 = m選択済み_利用者リスト.Count()

        Dim w件数 As String = "アップロード対象者 {0}名 / 全 {1}名"
        '「選択中」件数の表示
        Dim w選択中の件数 As Integer = 0
        For Each w一覧アイテム As c一覧ComboData In Me.My一覧SelectList1.Items
            If (w一覧アイテム.IsChecked = True) Then
                w選択中の件数 += 1
            End If
        Next
        If _IsDebug() Then
            ' Only this debug format uses {2}; String.Format ignores the extra argument in the
            ' normal format.
            w件数 = "アップロード対象者 {0}名 選択中 {2} 名 / 全 {1}名"
        End If
        lbl件数.Text = String.Format(w件数, m選択対象件数, Me.My一覧SelectList1.Items.Count, w選択中の件数)


        'チェックがついたものが1行でもあれば
        Dim wあり As Boolean = False
        ' If any row is checked, the button offers unchecking; otherwise it offers selecting
        ' everyone.
        For Each w一覧アイテム As c一覧ComboData In Me.My一覧SelectList1.List
            If (w一覧アイテム.IsChecked = True) Then
                wあり = True
                Exit For
            End If
        Next

        If (wあり = True) Then
            '「はずす」
            btn全員を選択.Text = "チェックをはずす"
        Else
            '「選択」
            btn全員を選択.Text = "全員を選択"
        End If
    End Sub

    Private Sub dlg請求対象計算対象利用者一覧_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        initProc()
    End Sub

    ''' <summary>
    ''' Prepares the controls, picks the default month and draws the first list.
    ''' </summary>
    Private Sub initProc()
        m請求JOBリスト = New cデータ_請求手順定義() {}

        With Me
            ' Outside debug runs, the filter panel, kana selector and both buttons are hidden.
            If (_IsDebug()) Then
            Else
                .Panel3.Enabled = False
                .Panel3.Visible = False

                .MySelectYomi1.Visible = False

                .btn全員を選択.Visible = False
                .btn最初に戻す.Visible = False
            End If

            Dim w対象YMコンボデータ配列 As cComboData() = makeCmb対象年月()
            ' The default month is the previous month. A month saved by an earlier execute請求計算
            ' wins. Otherwise, if the day number is above 11, the current month is used; for
            ' example on the 15th the current month is chosen, and on the 5th the previous one.
            Dim w初期対象年月_YYYYMM As Integer = d日付関係.西暦YM_Int(d日付関係.翌月または前月(d日付関係.当日(), -1))
            If (Not isNullDate(Selected利用者請求_対象年月日)) Then
                w初期対象年月_YYYYMM = d日付関係.西暦YM_Int(Selected利用者請求_対象年月日)
            Else
                If (d日付関係.日付D_Int(d日付関係.当日()) > 11) Then
                    w初期対象年月_YYYYMM = d日付関係.西暦YM_Int(d日付関係.月初(d日付関係.当日()))
                End If
            End If

            Dim w初期デフォルト年月_combo As cComboData = Nothing
            With .cmb請求対象年月.Items
                .Clear()
                For Each w対象_YMコンボ As cComboData In w対象YMコンボデータ配列
                    .Add(w対象_YMコンボ)
                    If (ToInt(w対象_YMコンボ.内部キー, False) = w初期対象年月_YYYYMM) Then
                        'デフォルト年月発見
                        w初期デフォルト年月_combo = w対象_YMコンボ
                    End If
                Next
            End With
            .cmb請求対象年月.SelectedItem = w初期デフォルト年月_combo	'デフォルト
            ' When the default month is not in the list, the last entry is chosen, which is the
            ' earliest month because makeCmb対象年月 lists newest first.
            If (w初期デフォルト年月_combo Is Nothing) Then
                'デフォルト年月が発見されない、追加日時より遅い年月設定時
                .cmb請求対象年月.SelectedIndex = .cmb請求対象年月.Items.Count - 1	'デフォルト
            End If
            .cmb請求対象年月.DropDownHeight = .cmb請求対象年月.DropDownHeight + 6

            '[ボタン] 最初からやり直し の初期化
            .btn最初に戻す.Visible = False
            .btn全員を選択.Enabled = False

            '[とりあえず よみ選択 は隠す]
            .MySelectYomi1.Enabled = False

            '利用者一覧のセットアップ
            .My一覧SelectList1._Myチェックボックスを非表示にする = True
            .My一覧SelectList1._CheckBox_X = 1
            .My一覧SelectList1._CreateCheckBox()

            ' Handlers are attached only after the combo is filled and selected, so setting the
            ' default month does not trigger a reload; the list is drawn once by the call below.
            AddHandler .cmb請求対象年月.SelectedIndexChanged, AddressOf evCmb対象年月Click
            AddHandler .MySelectYomi1._MySelectYomi, AddressOf evMySelectよみClick
            AddHandler .radio一括.CheckedChanged, AddressOf evRadio一括_個別Click
            AddHandler .radio個別.CheckedChanged, AddressOf evRadio一括_個別Click

            '初期値表示
            s_disp最初から利用者一覧_表示()
        End With
    End Sub

    ''' <summary>
    ''' Builds month entries from newest to oldest, labelled by d日付関係.和暦YM and keyed by the YYYYMM
    ''' integer. At most 100 entries are returned.
    ''' </summary>
    Private Shared Function makeCmb対象年月() As cComboData()
        Dim w対象YMコンボデータ配列(100) As cComboData
        Dim wCnt As Integer = -1

        Dim w先の対象年月 As Date
        ' The list starts this many months after the current month: 3 by default, 6 or an ini
        ' value in debug setups.
        Dim w先の最大数月数 As Integer = 3

        If PropIni.IsDebugVer4請求対象年月6月分 Then
            w先の最大数月数 = 6
        End If
        If (PropIni.IsDebug_各種年月コンボ延長月数 > 0) Then
            w先の最大数月数 = PropIni.IsDebug_各種年月コンボ延長月数
        End If

        ' DateSerial rolls month overflow into the next year; for example month 11 plus 3 becomes
        ' February of the following year.
        w先の対象年月 = DateSerial(d日付関係.西暦Y_Int(d日付関係.当日()), d日付関係.西暦M_Int(d日付関係.当日()) + w先の最大数月数, 1)

        If (m認証.Is認証期限切れ_機能制限中) Then
            ' When 認証 has expired, the newest entry is one month after PropDB.FC_認証期限日付.
            w先の対象年月 = d日付関係.翌月または前月(PropDB.FC_認証期限日付, 1)
        ElseIf (Is体験版モード AndAlso Is期間限定の体験版) Then
        End If

        ' Fixed earliest limit for the list; a debug ini flag swaps in another tick value.
        Dim w前の対象年月 As Date = New DateTime(634688352000000000)
        If (PropIni.IsDebug_平成24年1月から表示) Then
            w前の対象年月 = New DateTime(634294368000000000)
        End If

        wCnt = 0
        Do While (True)
            Dim w対象YM文字 As cComboData = New cComboData(d日付関係.和暦YM(w先の対象年月, False), CStr(d日付関係.西暦YM_Int(w先の対象年月)))
            w対象YMコンボデータ配列(wCnt) = w対象YM文字

            w先の対象年月 = DateSerial(d日付関係.西暦Y_Int(w先の対象年月), d日付関係.西暦M_Int(w先の対象年月) - 1, 1)

            ' The loop stops once the next month would fall before the earliest limit, so the last
            ' entry added is the final month not earlier than that limit.
            If (DateTime.Compare(w前の対象年月, w先の対象年月) > 0) Then
                Exit Do
            End If

            wCnt += 1
            If (wCnt > 99) Then
                Exit Do
            End If
        Loop

        ' Trims the array to the filled slots 0..wCnt. When the cap stops the loop, wCnt is 100
        ' and Math.Min keeps indices 0..99.
        ReDim Preserve w対象YMコンボデータ配列(Math.Min(wCnt, 99))

        Return w対象YMコンボデータ配列
    End Function

    ''' <summary>
    ''' Full reload: it discards all selections, redraws in bulk mode and rebuilds the
    ''' excluded-users message that OK_Button_Click shows.
    ''' </summary>
    Private Sub s_disp最初から利用者一覧_表示()
        make初期_利用者リスト()

        ' Forcing False then True makes CheckedChanged fire with Checked True even if bulk was
        ' already on; evRadio一括_個別Click then redraws the list.
        Me.radio一括.Checked = False
        Me.radio一括.Checked = True

        Dim w請求対象外_利用者SQL As New cSqlString
        For Each wデータ As cデータ_請求手順_利用者別 In Me.m全体_利用者リスト
            If (wデータ.エラー要因 = en.請求_利用者JOB_定義.エラー_なし) Then
                '請求対象
            Else
                ' Every user whose エラー要因 is not エラー_なし is collected by name for the message.
                w請求対象外_利用者SQL.Add(wデータ.氏名, False, "'", ",", "")
            End If
        Next
        m請求対象外_利用者_メッセージ = ""

        If (w請求対象外_利用者SQL.IsEmpty = False) Then
            Dim w表示件数 As Integer = 10
            Dim w対象外利用者一覧 As String = ""
            ' At most 10 names are listed; for example with 13 excluded, 10 names are shown
            ' followed by "以下、3 名".
            For wIndex As Integer = 0 To Math.Min(w表示件数 - 1, w請求対象外_利用者SQL.List.Length - 1)
                Dim i氏名 As String = w請求対象外_利用者SQL.List(wIndex)

                If ("" <> w対象外利用者一覧) Then
                    w対象外利用者一覧 &= vbCr
                End If
                w対象外利用者一覧 &= "　" & i氏名 & " さん"
            Next
            w対象外利用者一覧 = "下記の利用者が請求計算から除外されました。" & vbCr & vbCr & w対象外利用者一覧
            If (w表示件数 < w請求対象外_利用者SQL.List.Length) Then
                w対象外利用者一覧 &= vbCr & vbCr & "　　　・・・以下、" & w請求対象外_利用者SQL.List.Length - w表示件数 & " 名"
            End If

            m請求対象外_利用者_メッセージ = w対象外利用者一覧
        End If
    End Sub

    Private Sub s_disp条件変更による利用者一覧_表示()
        With Me
            '[リストのクリア]
            .lbl件数.Text = ""
            Call s_show一覧_利用者リスト()
        End With
    End Sub

    ''' <summary>
    ''' Changing the month reloads from scratch, so earlier selections are lost.
    ''' </summary>
    Private Sub evCmb対象年月Click(ByVal sender As Object, ByVal e As EventArgs)
        Call s_disp最初から利用者一覧_表示()
    End Sub

    Private Sub evMySelectよみClick(ByVal よみIndex As Integer)
        Call s_disp条件変更による利用者一覧_表示()
    End Sub

    ''' <summary>
    ''' Shared by both radio buttons. The event for the button being unchecked is ignored, so work
    ''' runs once per switch.
    ''' </summary>
    Private Sub evRadio一括_個別Click(ByVal sender As Object, ByVal e As EventArgs)
        If (CType(sender, RadioButton).Checked = False) Then
            Exit Sub
        End If

        If (sender.Equals(Me.radio一括)) Then
            Me.MySelectYomi1.Enabled = False
            Call s_disp条件変更による利用者一覧_表示()
        ElseIf (sender.Equals(Me.radio個別)) Then
            ' Only the first switch to individual mode clears the selection and enables the kana
            ' selector; MySelectYomi1.Enabled serves as the "already initialised" flag.
            If (Me.MySelectYomi1.Enabled = True) Then
                '２回目以降のclickは処理スキップ
            Else
                '初回のみ処理

                '[選択済みの全てをクリア]
                m選択済み_利用者リスト.Clear()
                '[よみ選択]の初期値
                Me.MySelectYomi1.Enabled = True
                Me.MySelectYomi1.SelectYomi(1)
            End If

            'とりあえず現在の見えてるモノを全部解除
            For Each i一覧アイテム As c一覧ComboData In Me.My一覧SelectList1.Items
                i一覧アイテム.IsChecked = False
            Next
            Me.My一覧SelectList1.Refresh()

            Call Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
        End If

        '[ボタン] チェックをはずす / 選択 の表示更新
        Me.btn全員を選択.Enabled = Me.radio個別.Checked
    End Sub

    ''' <summary>
    ''' The button text picks the action. Select-all checks only error-free rows and leaves rows
    ''' with errors unchecked and out of the selected list; uncheck-all clears every visible row.
    ''' Rows are paired with m表示用_利用者リスト by the same index.
    ''' </summary>
    Private Sub evBtn全員を選択Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn全員を選択.Click
        Dim w_button As Button = CType(sender, Button)
        Dim wSelect As Boolean = False

        If (w_button.Text = "全員を選択") Then
            wSelect = True
            w_button.Text = "チェックをはずす"
        Else
            w_button.Text = "全員を選択"
        End If

        For wIndex As Integer = 0 To Me.My一覧SelectList1.Items.Count - 1
            Dim w一覧アイテム As c一覧ComboData = Me.My一覧SelectList1.Items(wIndex)
            Dim w行データ As cデータ_請求手順_利用者別 = Me.m表示用_利用者リスト.Item(wIndex)
            If (wSelect) Then
                If (isデフォルト選択可能(w行データ)) Then
                    w一覧アイテム.IsChecked = wSelect
                    '選択済みとして追加(なければ)
                    If (is選択済みリストに存在する(w行データ)) Then
                        'スルー
                    Else
                        m選択済み_利用者リスト.Add(w行データ)
                    End If
                Else
                    w一覧アイテム.IsChecked = False
                    'Errorは選択済みとして追加しない
                    m選択済み_利用者リスト.Remove(w行データ)
                End If
            Else
                w一覧アイテム.IsChecked = wSelect
                '選択済みから削除
                m選択済み_利用者リスト.Remove(w行データ)
            End If
        Next

        Call Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)

        Me.My一覧SelectList1.Refresh()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Outside debug runs, the user confirms, with the excluded-users list prefixed when there is
    ''' one. Answering No keeps the dialog open.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If (_IsDebug()) Then
            '続ける
        Else
            Dim w確認 As String = Me.m請求対象外_利用者_メッセージ
            If (w確認 = "") Then
                w確認 = "請求計算を行いますか？"
            Else
                w確認 &= vbCr & vbCr & "このまま請求計算を行いますか？"
            End If
            If (MsgBox(w確認, MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No) Then
                Exit Sub
            End If
        End If

        w選択利用者_リスト = New List(Of cデータ_請求手順_利用者別)
        ' Checked rows are matched back to the full list by 内部キー = FK_利用者, taking the first match,
        ' so rows hidden by the kana filter are not included.
        For Each w一覧アイテム As c一覧ComboData In Me.My一覧SelectList1.Items
            If w一覧アイテム.IsChecked Then
                For Each w請求_利用者 As cデータ_請求手順_利用者別 In Me.m全体_利用者リスト
                    If (w一覧アイテム.内部キー = w請求_利用者.FK_利用者) Then
                        w選択利用者_リスト.Add(w請求_利用者)
                        Exit For
                    End If
                Next
            End If
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Run by the caller after OK. Results go to 請求計算結果_利用者リスト, and the chosen month is stored in
    ''' Selected利用者請求_対象年月日 so that initProc uses it as the next default.
    ''' </summary>
    Public Sub execute請求計算()
        請求対象年月YYYYMM_Int = ToInt(CType(Me.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
        cTMS_請求計算.s_Calc請求計算(w選択利用者_リスト, 請求対象年月YYYYMM_Int, 請求計算結果_利用者リスト, False)
        Selected利用者請求_対象年月日 = d日付関係.西暦YM_Int2Date月初(請求対象年月YYYYMM_Int)
    End Sub

End Class
