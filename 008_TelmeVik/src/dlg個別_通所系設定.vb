''' <summary>
''' Dialog for one care user on one target date: it lists that day's service start/end records, lets
''' the user add, edit or delete one, and edits the day's おたより帳 text. On load the records are read
''' in time order into m記録データ_リスト and, in the same loop, into MySelectList1, so one index
''' (m選択行Index, -1 for a new record) addresses both. Control events run through evValueChanged,
''' which sets isUpdate; that flag enables the two save buttons and makes a list click ask before
''' discarding input. Saving runs isDataOK, then db記録更新 inside LockありのDB更新, which appends or updates
''' the record, passes txt内容 on to 経過記録, 注意事項 or mail, and then writes or deletes the おたより帳 row.
''' Many checks in isDataOK let the user go on anyway by holding Shift.
''' </summary>
Public Class dlg個別_通所系設定
    Public 対象年月日 As Date
    ''' <summary>
    ''' Must be set by the caller before the form loads, because initControls and both loaders read
    ''' its schedules and 利用者キャッシュ without a null check.
    ''' </summary>
    Public 利用者データ As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報

    ''' <summary>
    ''' Filled in initControls and later handed unchanged to DB経過記録や注意事項への保存Proc when a record is
    ''' saved.
    ''' </summary>
    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String

    ''' <summary>
    ''' The setter keeps OK_Button and btn続けて課金を登録 enabled exactly when the form is dirty. Any
    ''' assignment of False, including the ones in s_clearコントロール and evListClick, disables saving
    ''' until the next value change.
    ''' </summary>
    Private Property isUpdate() As Boolean
        Get
            Return mIsUpdate
        End Get
        Set(ByVal Value As Boolean)
            mIsUpdate = Value
            OK_Button.Enabled = Value
            btn続けて課金を登録.Enabled = Value
        End Set
    End Property
    Private mIsUpdate As Boolean
    ''' <summary>
    ''' -1 means no row is selected and a save appends a new record. Otherwise it indexes both
    ''' m記録データ_リスト and the rows of MySelectList1, which are kept aligned.
    ''' </summary>
    Private m選択行Index As Integer
    ''' <summary>
    ''' Records for the target date and user, ordered by 記録日時 and then レコード作成情報. isDataOK and
    ''' is記録_〆が存在する read this list rather than the database, so it must mirror the list rows.
    ''' </summary>
    Private m記録データ_リスト As New List(Of cデータ_サービス開始終了記録)
    ''' <summary>
    ''' The last おたより帳 row read for the date, or Nothing when there is none. It is used to refill
    ''' txtおたより after a clear or a row click.
    ''' </summary>
    Private mおたより帳データ As cデータ_おたより帳
    ''' <summary>
    ''' Set once a row has been deleted. Deletion is committed immediately, so Cancel_Button_Click
    ''' then returns OK instead of Cancel.
    ''' </summary>
    Private mIs削除あり As Boolean
    ''' <summary>
    ''' Service type after Get予防To居宅_サービス種類. Types 15, 16, 72 and 74 of this value select the
    ''' time-interval rules in evValueChanged and isDataOK.
    ''' </summary>
    Private mInt居宅固定_サービス種類 As Integer
    ''' <summary>
    ''' Written into each saved record and おたより帳 row, and passed to the charge screen as text.
    ''' </summary>
    Private mInt記録用_サービス種類 As Integer
    Private mサービス事業所 As cCashJigyosyo
    Private mIs予防通所 As Boolean ' 機能集約では使用しない

    ''' * 補助チェック情報「日常生活上の世話」のデフォルト値
    Private mIs日常生活上の世話デフォルト値 As Boolean
    ''' * 時間延長の警告メッセージ抑止制御
    Private mIsShow時間延長_警告メッセージ抑止 As Boolean
    ''' * 補助チェック情報「日常生活上の世話」デフォルト表示制御関連キャッシュ
    Private mIs事業所体制_時間延長 As Boolean
    ''' * コントロール「タイムボックス」への値代入で発生するイベントへの対応
    Private m時間変更_開始時間 As Date
    ''' <summary>
    ''' Together with the start time, holds the times loaded from the selected record.
    ''' evValueChanged resets the checkbox only when a time box differs from these. s_clearコントロール
    ''' sets the end value to the year 2099, so a typed time of day never matches it.
    ''' </summary>
    Private m時間変更_終了時間 As Date
    ''' * 保存される開始終了記録データ
    Private m保存される開始終了記録データ As cデータ_サービス開始終了記録

    Private mおたより帳_最大行数 As Integer                          ' * 複数行テキストボックス_おたより帳の行数
    Private mKeyDownイベント発生時の範囲選択の文字列 As String       ' * テキストボックス_最大行数 の文字制限に使用
    Private Shared mIs文字削除中 As Boolean                          ' * テキストボックス_最大行数 の文字制限に使用

#Region " 画面initControls "
    ''' <summary>
    ''' Order matters. Controls are initialised and both data sets loaded before the value-change
    ''' handlers are attached, so filling the text boxes during load does not call evValueChanged
    ''' and mark the form dirty.
    ''' </summary>
    Private Sub dlg個別_通所系設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------
        ' 画面initControls
        '------------------------------
        initControls()

        ' 記録データ_リスト作成
        s_make開始終了記録データ_リスト()
        ' Runs after initControls, whose programmatic clear found mおたより帳データ still Nothing and left
        ' txtおたより blank. This call then fills it from the database.
        s_makeおたより帳データ()

        ' The list handlers split a click into two steps: evListClicking can cancel the change of
        ' row, and evListClick then loads the chosen record into the controls.
        AddHandler MySelectList1._MyListClicking, AddressOf evListClicking
        AddHandler MySelectList1._MyListClick, AddressOf evListClick
        AddHandler btnクリア.Click, AddressOf evBtnクリアClick
        AddHandler btn削除.Click, AddressOf evBtn削除Click
        AddHandler radio開始.CheckedChanged, AddressOf evValueChanged
        AddHandler radio終了.CheckedChanged, AddressOf evValueChanged
        AddHandler radio終了_時間指定.CheckedChanged, AddressOf evValueChanged
        AddHandler radioキャンセル.CheckedChanged, AddressOf evValueChanged
        AddHandler radio欠席.CheckedChanged, AddressOf evValueChanged
        AddHandler radio中止.CheckedChanged, AddressOf evValueChanged
        AddHandler date記録日時._MyTextChanged, AddressOf evValueChanged
        AddHandler time記録日時._MyChange, AddressOf evValueChanged
        AddHandler time時間変更_開始時間._MyChange, AddressOf evValueChanged
        AddHandler time時間変更_終了時間._MyChange, AddressOf evValueChanged
        AddHandler txtメモ.TextChanged, AddressOf evValueChanged
        AddHandler txtおたより.TextChanged, AddressOf evValueChanged
        AddHandler chk日常生活上の世話.CheckedChanged, AddressOf evValueChanged
    End Sub

    ''' <summary> 画面initControls
    ''' </summary>
    Private Sub initControls()
        ' * ボタン「btn続けて課金を登録」のテキスト設定
        btn続けて課金を登録.Text = xConst.Get課金記録_ケア記録でのボタン名称()

        ' 対象年月日
        lbl対象年月日.Text = fc.d日付関係.和暦YMD(対象年月日)

        ' 連絡メール_グループ_リスト の作成
        Dim intサービス種類 As Integer = 0
        ' The service type comes from the first schedule present, checked in this order: actual,
        ' planned, weekly. If all three are Nothing, intサービス種類 stays 0 and mInt記録用_サービス種類 keeps
        ' its default.
        If Me.利用者データ.実績スケジュール IsNot Nothing Then
            intサービス種類 = Me.利用者データ.実績スケジュール.Intサービス種類
            Me.mInt記録用_サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(Me.利用者データ.実績スケジュール)
        ElseIf Me.利用者データ.予定スケジュール IsNot Nothing Then
            intサービス種類 = Me.利用者データ.予定スケジュール.Intサービス種類
            Me.mInt記録用_サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(Me.利用者データ.予定スケジュール)
        ElseIf Me.利用者データ.週間スケジュール IsNot Nothing Then
            intサービス種類 = Me.利用者データ.週間スケジュール.Intサービス種類
            Me.mInt記録用_サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(Me.利用者データ.週間スケジュール)
        End If
        ' The converted type drives the interval rules, while intサービス種類 itself is used for the
        ' 予防通所 flag and the office lookup.
        Me.mInt居宅固定_サービス種類 = c請求_基本.Get予防To居宅_サービス種類(intサービス種類)

        ' Types 65 and 66 set mIs予防通所. The statement after this one caches mIs事業所体制_時間延長, which is
        ' True only when the office setting for this service type and the target year-month
        ' converts to 2.
        Me.mIs予防通所 = (65 = intサービス種類 OrElse _
                          66 = intサービス種類)


        ' * モジュールレベルのキャッシュ項目作成
        mIs事業所体制_時間延長 = (2 = fc.ToInt(mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(intサービス種類)).f_Get事象優先_事業所体制_通所系_時間延長体制(intサービス種類, fc.d日付関係.西暦YM_Int(Me.対象年月日))))

        '区分名を取得
        Me.radio〆.Text = en.サービス開始終了記録.〆.ToString & " (表示のみ)"
        ' 〆 can be displayed for an existing record but never chosen; nothing in this form sets
        ' this radio's Enabled to True.
        Me.radio〆.Enabled = False
        Me.radioキャンセル.Text = en.サービス開始終了記録.キャンセル.ToString
        Me.radio開始.Text = en.サービス開始終了記録.開始.ToString
        Me.radio欠席.Text = en.サービス開始終了記録.欠席.ToString
        Me.radio終了.Text = en.サービス開始終了記録.終了.ToString
        ' Both end radios carry the same caption. isDataOK and s_Scree2Data tell them apart by
        ' which control is checked, not by text.
        Me.radio終了_時間指定.Text = en.サービス開始終了記録.終了.ToString
        Me.radio中止.Text = en.サービス開始終了記録.中止.ToString

        ' コンボ職員情報初期化
        Me.MyCombo職員情報1._InitCombo()
        ' Defaults the reporter to the logged-in user. Only the login id "admin" may pick someone
        ' else, and isDataOK rejects an empty key.
        Me.MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
        Me.MyCombo職員情報1.Enabled = (PropRes.LoginUserId = "admin")

        ' メール送信機能準備
        Dim l連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = _
                cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "")
        ' isDataOK treats SelectedIndex 0 of this combo as no group chosen.
        Call cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, l連絡メール_グループ_リスト, "", True)
        連絡メール_グループ_リスト = l連絡メール_グループ_リスト

        ' * 反映する内容初期値なし
        txt内容.Text = ""


        ' * コントロールクリア
        Call s_clearコントロール()

        ' * 記録日時の初期条件 = 対象年月日
        date記録日時._My日付 = 対象年月日
        time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日())

        ' * 画面上部利用者情報
        lbl氏名.Text = Me.利用者データ.利用者キャッシュ.simei
        ' Shows the attendance text only up to its first carriage return.
        lbl出欠席.Text = fc.s文字関係.Mid_指定文字直前まで(Me.利用者データ.出欠席, vbCr)
        Dim 記録区分 As en.サービス開始終了記録 = Me.利用者データ.f_Get記録区分(Nothing, Nothing, Nothing)
        ' The label uses one color when the user's current category is 開始 or 終了 and a red one
        ' otherwise.
        If en.サービス開始終了記録.開始 = 記録区分 OrElse _
           en.サービス開始終了記録.終了 = 記録区分 Then
            lbl出欠席.ForeColor = Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(226, Byte), Integer))
        Else
            lbl出欠席.ForeColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        End If


        ' * 入力文字数制限
        txtメモ.MaxLength = 30
        txtおたより.MaxLength = 128


        ' With the index at -1, the programmatic clear (sender Nothing) skips its confirmation and
        ' leaves no row selected.
        m選択行Index = -1
        evBtnクリアClick(Nothing, Nothing)
        isUpdate = False

        mおたより帳_最大行数 = 4
        ' Must run before the handlers below are attached. The TextChanged and KeyDown handlers
        ' share mIs文字削除中 and the saved selection string to enforce the 4-line limit.
        Call c画面_基本.s_Init複数行テキストボックス_データ初期設定(txtおたより, mおたより帳_最大行数, txtおたより.Text)
        AddHandler txtおたより.TextChanged, AddressOf evTextBox_値変更                    ' * テキストボックス_複数行_値変更時の処理追加
        AddHandler txtおたより.KeyDown, AddressOf evTextBox_KeyDown_最大行数              ' * テキストボックス_おたより - リアルタイム制御


        ' For type 16 a full-width digit in Label5's caption changes. This matches evValueChanged,
        ' which lowers its extension threshold from 540 to 480 minutes for type 16.
        If 16 = intサービス種類 Then
            Label5.Text = Replace(Label5.Text, "９", "８", , , CompareMethod.Binary)
        End If


    End Sub

    ''' <summary>
    ''' Hands the shared deletion flag and the selection string captured on KeyDown to the common
    ''' line-limit routine, so both handlers work on the same state.
    ''' </summary>
    Private Sub evTextBox_値変更(ByVal sender As Object, ByVal e As System.EventArgs)
        c画面_基本.f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, mKeyDownイベント発生時の範囲選択の文字列, mおたより帳_最大行数)
    End Sub
    ''' <summary>
    ''' Works with evTextBox_値変更: the KeyDown side enforces the line count as keys are pressed.
    ''' </summary>
    Private Sub evTextBox_KeyDown_最大行数(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        c画面_基本.f_KeyDown_テキストボックス_最大行数(sender, e, mおたより帳_最大行数)
    End Sub

    ''' <summary> 記録
    ''' </summary>
    Private Sub s_make開始終了記録データ_リスト()
        ' A sequential read connection is used only for loading; writes go through fc.AdoObj_Upd
        ' or the adoObj passed by the lock wrapper.
        Dim Ado_Seq As cAdo = fc.AdoObj_Seq

        Dim ado As cAdo

        ' * リスト作成
        MySelectList1.ListClear()

        Dim cd As cComboData
        Dim Color As Color
        Dim 表示行 As String
        ' Filters on the target date's day and the user key, ordered by 記録日時 then レコード作成情報. Each
        ' row is added to m記録データ_リスト and to MySelectList1 in the same pass, which keeps their
        ' indexes equal. m記録データ_リスト is not cleared here, so this routine is only safe to run once
        ' per form.
        For Each ado In New SelectAll(cデータ_サービス開始終了記録._TBL名, _
                                                    String.Format("{0} And [FK_利用者] = '{1}'", _
                                                                  mV4_Ado.SQL_検索_日時を年月日で絞込み("対象年月日", 対象年月日), _
                                                                  利用者データ.利用者キャッシュ.PK_Key), _
                                                    "[記録日時],[レコード作成情報]", _
                                                    Ado_Seq)
            Dim dt記録データ = New cデータ_サービス開始終了記録()
            dt記録データ.LoadData_Ado(ado)
            m記録データ_リスト.Add(dt記録データ)
            cd = Nothing
            ' * 表描画用定義
            cd = New cComboData("", dt記録データ.更新キー)
            Color = System.Drawing.Color.Black
            表示行 = dt記録データ._p記録区分.ToString
            ' An end record carrying a parseable changed start time is shown as "終了(変)".
            If dt記録データ._p記録区分 = en.サービス開始終了記録.終了 _
            AndAlso IsDate(dt記録データ.時間変更_開始時間) Then
                表示行 = 表示行 & "(変)"
            End If
            cd._MyAddItem(表示行, True, Color, lbl区分.Left)
            cd._MyAddItem(fc.d日付関係.__和暦HYYdotMMdotDD_内部用(dt記録データ.記録日時) & " " & fc.d日付関係.時間HM(dt記録データ.記録日時), True, Color, lbl記録日時.Left)
            ' The staff name is passed through Mid_半角文字数指定 with 9, and its column sits 10 pixels
            ' left of the reporter label.
            cd._MyAddItem(fc.s文字関係.Mid_半角文字数指定(mCashManager.Get職員情報(dt記録データ.職員コード).氏名, 9), True, Color, lbl報告者.Left - 10)
            cd._MyAddItem(dt記録データ.メモ, True, Color, lblメモ.Left)
            MySelectList1.ListAdd(cd)
        Next

        lbl件数.Text = CStr(MySelectList1.List.Count) & "件"
        MySelectList1.Refresh()

    End Sub

    Private Sub s_makeおたより帳データ()
        Dim Ado_Seq As cAdo = fc.AdoObj_Seq
        Dim ado As cAdo

        txtおたより.Text = ""
        ' If several rows match, the last one read wins for both mおたより帳データ and the text box. With
        ' none, the field stays Nothing and the box stays blank.
        For Each ado In New SelectAll(cデータ_おたより帳._TBL名, _
                                      "[対象年月日] = '" & fc.d日付関係.西暦YMD(対象年月日) & "' And " & _
                                      "[FK_利用者] = '" & Me.利用者データ.利用者キャッシュ.PK_Key & "'", _
                                      "", Ado_Seq)
            mおたより帳データ = New cデータ_おたより帳()
            mおたより帳データ.LoadData_Ado(ado)
            ' Stored content is decoded for display. db記録更新 encodes it again with EncodeChar
            ' before saving.
            txtおたより.Text = fc.s文字関係.DecodeChar(mおたより帳データ.内容)
        Next
    End Sub

    ''' <summary>
    ''' Loads the clicked record into the controls. Setting the controls fires evValueChanged, so
    ''' isUpdate is reset to False at the end.
    ''' </summary>
    Private Sub evListClick(ByVal Index As Integer, ByRef obj As cComboData)
        m選択行Index = Index

        ' 選択された行のデータユニット取得
        Dim dt記録データ As cデータ_サービス開始終了記録
        ' Index is valid here because the list rows and m記録データ_リスト were filled and trimmed in
        ' step.
        dt記録データ = m記録データ_リスト.Item(Index)

        ' * コントロールクリア
        Call s_clearコントロール()

        '/* 区分設定
        mIs日常生活上の世話デフォルト値 = dt記録データ.時間変更_日常生活上の世話
        ' The reporter combo shows the record's author, not the current user.
        Me.MyCombo職員情報1._Selected職員Key = dt記録データ.職員コード

        If dt記録データ._p記録区分 = en.サービス開始終了記録.キャンセル Then
            radioキャンセル.Checked = True
        ElseIf dt記録データ._p記録区分 = en.サービス開始終了記録.開始 Then
            radio開始.Checked = True
        ElseIf dt記録データ._p記録区分 = en.サービス開始終了記録.欠席 Then
            radio欠席.Checked = True
        ElseIf dt記録データ._p記録区分 = en.サービス開始終了記録.終了 Then
            ' The time-specified radio is restored only when both changed times parse. An end
            ' record with just one of them is shown as a plain 終了.
            If IsDate(dt記録データ.時間変更_開始時間) AndAlso IsDate(dt記録データ.時間変更_終了時間) Then
                ' 時間指定ありの場合
                If IsDate(dt記録データ.時間変更_開始時間) Then Me.m時間変更_開始時間 = CDate(dt記録データ.時間変更_開始時間)
                If IsDate(dt記録データ.時間変更_終了時間) Then Me.m時間変更_終了時間 = CDate(dt記録データ.時間変更_終了時間)

                ' Checking the radio fires evValueChanged while the time boxes are still empty, so
                ' nothing is recalculated. When the boxes are then filled, their values equal the
                ' snapshot taken above, so the stored checkbox value is not overwritten by the
                ' default.
                radio終了_時間指定.Checked = True
                time時間変更_開始時間.Text = dt記録データ.時間変更_開始時間
                time時間変更_終了時間.Text = dt記録データ.時間変更_終了時間

                ' Suppresses the "対応不可" warning and the forced uncheck while the stored checkbox
                ' value is restored.
                Me.mIsShow時間延長_警告メッセージ抑止 = True
                chk日常生活上の世話.Checked = dt記録データ.時間変更_日常生活上の世話
                Me.mIsShow時間延長_警告メッセージ抑止 = False
            Else
                ' 時間指定なしの場合
                radio終了.Checked = True
            End If
        ElseIf dt記録データ._p記録区分 = en.サービス開始終了記録.中止 Then
            radio中止.Checked = True
        ElseIf dt記録データ._p記録区分 = en.サービス開始終了記録.〆 Then
            radio〆.Checked = True
        End If


        ' * 操作可能コントロール制御
        Dim is_enabled_flg As Boolean = (My.Computer.Keyboard.ShiftKeyDown OrElse Not radio〆.Checked)
        ' For any non-〆 record, the mere presence of a 〆 in the list locks the category radios,
        ' whether or not Shift is held.
        If Not radio〆.Checked Then
            ' Shiftキーを押しながらの〆記録は、「削除可能」なので、
            ' 〆記録以外が選択された時は、必要に応じて制限（操作不可）していく
            If is記録_〆が存在する() Then is_enabled_flg = False
        End If

        ' Re-disabled because checking it above may have happened while it was disabled; it stays
        ' display-only.
        radio〆.Enabled = False
        radioキャンセル.Enabled = is_enabled_flg
        radio開始.Enabled = is_enabled_flg
        radio欠席.Enabled = is_enabled_flg
        radio終了.Enabled = is_enabled_flg
        radio終了_時間指定.Enabled = is_enabled_flg
        radio中止.Enabled = is_enabled_flg

        ' 記録日時
        date記録日時._My日付 = dt記録データ.記録日時
        ' Record time is shown as hours and minutes only, so seconds in the stored time are
        ' dropped on the next save.
        time記録日時.Text = fc.d日付関係.時間HM(dt記録データ.記録日時)

        ' 時間指定遅延
        Me.Label2.Enabled = (is_enabled_flg AndAlso Me.radio終了_時間指定.Checked)
        Me.Label5.Enabled = (is_enabled_flg AndAlso Me.radio終了_時間指定.Checked)
        Me.time時間変更_開始時間.Enabled = (is_enabled_flg AndAlso Me.radio終了_時間指定.Checked)
        Me.time時間変更_終了時間.Enabled = (is_enabled_flg AndAlso Me.radio終了_時間指定.Checked)
        Me.chk日常生活上の世話.Enabled = (is_enabled_flg AndAlso Me.radio終了_時間指定.Checked)

        ' メモ
        txtメモ.Text = fc.s文字関係.DecodeChar(dt記録データ.メモ)
        ' The memo stays editable for a 〆 record even when the radios are locked.
        txtメモ.Enabled = (is_enabled_flg OrElse (Me.radio〆.Checked))

        ' s_clearコントロール blanked txtおたより, so the day's note is restored from the cached row.
        If mおたより帳データ Is Nothing Then
            txtおたより.Text = ""
        Else
            txtおたより.Text = fc.s文字関係.DecodeChar(mおたより帳データ.内容)
        End If

        dt記録データ = Nothing
        Panel1.Enabled = True
        ' Filling the controls above marked the form dirty through evValueChanged; this undoes
        ' that so a fresh selection is not treated as unsaved input.
        isUpdate = False

        ' The record's own checkbox value served as the default only while the controls were being
        ' filled. After that, the office setting is the default again.
        mIs日常生活上の世話デフォルト値 = mIs事業所体制_時間延長

    End Sub

    ''' <summary>
    ''' Runs before the selection moves. Setting isCancel keeps the current row when the user
    ''' chooses not to discard dirty input.
    ''' </summary>
    Private Sub evListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, _
                                ByRef クリック直前のObj As cComboData, _
                                ByRef クリックされようとしているObj As cComboData)
        If isUpdate Then
            If MsgBoxResult.No = MsgBox("入力中です。取消しますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) Then
                isCancel = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' A Nothing sender marks a programmatic call, which skips the confirmation.
    ''' </summary>
    Private Sub evBtnクリアClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' * ボタンイベント以外はクリア通知なし
        If sender IsNot Nothing Then
            If MsgBoxResult.No = MsgBox("クリアしますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) Then
                Exit Sub
            End If
        End If

        ' When leaving a selected row, txtおたより stays blank after the clear. Only when nothing was
        ' selected is it refilled from mおたより帳データ.
        If 0 <= m選択行Index Then
            s_clearコントロール()

            m選択行Index = -1
            MySelectList1.ListIndex = m選択行Index
        Else
            s_clearコントロール()

            If mおたより帳データ Is Nothing Then
                txtおたより.Text = ""
            Else
                txtおたより.Text = fc.s文字関係.DecodeChar(mおたより帳データ.内容)
            End If

        End If

        ' Re-enables the panel and clears the dirty flag that the control resets above may have
        ' set.
        Panel1.Enabled = True
        isUpdate = False

    End Sub


    ''' <summary>
    ''' Deletes the selected record at once, outside the OK save path. The deletion therefore stands
    ''' even if the dialog is later cancelled.
    ''' </summary>
    Private Sub evBtn削除Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If 0 <= m選択行Index Then
            ' Deletion is allowed for a shown 〆 record, or when the checked category radio is
            ' enabled. Radios locked by an existing 〆 are disabled, so such records fall through
            ' to the message, as does a row with no radio checked.
            If radio〆.Checked _
            OrElse (radio開始.Enabled AndAlso radio開始.Checked) _
            OrElse (radio終了.Enabled AndAlso radio終了.Checked) _
            OrElse (radio終了_時間指定.Enabled AndAlso radio終了_時間指定.Checked) _
            OrElse (radioキャンセル.Enabled AndAlso radioキャンセル.Checked) _
            OrElse (radio中止.Enabled AndAlso radio中止.Checked) _
            OrElse (radio欠席.Enabled AndAlso radio欠席.Checked) Then
            Else
                MsgBox("記録「〆」があるため削除できません。")
                Exit Sub
            End If

            If MsgBoxResult.No = MsgBox("選択中の行を削除しますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) Then
                Exit Sub
            End If

            ' Every row matching the selected record's 更新キー is deleted through the update
            ' connection.
            For Each ado As cAdo In New SelectUpdate(cデータ_サービス開始終了記録._TBL名, _
                                          "[更新キー] = '" & m記録データ_リスト.Item(m選択行Index).更新キー & "'", _
                                          fc.AdoObj_Upd)
                ado.Delete()
                ado.Update()
            Next

            MsgBox("削除しました。", MsgBoxStyle.Information)

            ' Removes the same index from both lists so they stay aligned for later clicks and
            ' checks.
            MySelectList1.ListDel(m選択行Index)
            m記録データ_リスト.RemoveAt(m選択行Index)

            m選択行Index = -1
            MySelectList1.ListIndex = m選択行Index
            MySelectList1.Refresh()

            ' Resets the controls without a prompt; the index is already -1, so the clear takes
            ' the path that refills txtおたより.
            evBtnクリアClick(Nothing, Nothing)

            mIs削除あり = True

        Else
            MsgBox("行を選択してください。", MsgBoxStyle.Exclamation)
        End If

    End Sub


    ''' <summary>
    ''' Shared handler for all input controls. It enforces the office rule on the checkbox, marks
    ''' the form dirty, syncs the time-specified controls, and recalculates the checkbox default
    ''' when the end-time setting changes.
    ''' </summary>
    Private Sub evValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Unless suppressed, checking the box while the office extension flag is False shows a
        ' warning and unchecks it, unless Shift is held. The uncheck re-enters this handler with
        ' Checked False, so no second message appears.
        If chk日常生活上の世話.Equals(sender) Then
            If mIsShow時間延長_警告メッセージ抑止 Then
            Else
                If mIs事業所体制_時間延長 Then
                Else
                    If chk日常生活上の世話.Checked Then
                        MsgBox("事業所体制の時間延長が「1.対応不可」なのでチェックできません。", MsgBoxStyle.Exclamation)
                        If My.Computer.Keyboard.ShiftKeyDown Then
                        Else
                            chk日常生活上の世話.Checked = False
                        End If
                    End If
                End If
            End If
        End If


        isUpdate = True

        ' 時間指定 制御項目
        Me.time時間変更_開始時間.Enabled = Me.radio終了_時間指定.Checked
        Me.time時間変更_終了時間.Enabled = Me.radio終了_時間指定.Checked
        Me.Label2.Enabled = Me.radio終了_時間指定.Checked
        Me.Label5.Enabled = Me.radio終了_時間指定.Checked
        ' The checkbox also requires a non-予防通所 type, and Label5 then follows the checkbox instead
        ' of the radio.
        Me.chk日常生活上の世話.Enabled = (Me.radio終了_時間指定.Checked AndAlso (Not Me.mIs予防通所))
        Me.Label5.Enabled = Me.chk日常生活上の世話.Enabled

        ' Recalculation runs only for the time-specified radio or for a child control of either
        ' time box, found through its parent, so other inputs leave the checkbox alone.
        If sender.Equals(Me.radio終了_時間指定) _
       OrElse (TryCast(sender, Control).Parent).Equals(Me.time時間変更_開始時間) _
       OrElse (TryCast(sender, Control).Parent).Equals(Me.time時間変更_終了時間) _
        Then
            If Me.radio終了_時間指定.Checked Then


                If IsDate(time時間変更_開始時間.Text) _
                AndAlso IsDate(time時間変更_終了時間.Text) Then
                    ' Whole minutes from start to end, for example 10:00 to 19:00 gives 540.
                    Dim l間隔分 As Long = DateDiff(DateInterval.Minute, CType(time時間変更_開始時間.Text, DateTime), CType(time時間変更_終了時間.Text, DateTime))

                    ' When the time-division setting for the type's group is 2 the interval is
                    ' kept; otherwise one minute is subtracted. With 10:00 to 19:00 the value is
                    ' then 539 and falls below the 540 threshold; with setting 2 it stays 540 and
                    ' passes.
                    If (15 = Me.mInt居宅固定_サービス種類 AndAlso 2 = fc.ToInt(mCashManager.m初期値情報.時間区切り_15_未満_以上)) _
                    OrElse (16 = Me.mInt居宅固定_サービス種類 AndAlso 2 = fc.ToInt(mCashManager.m初期値情報.時間区切り_16_未満_以上)) _
                    OrElse ((72 = Me.mInt居宅固定_サービス種類 OrElse 74 = Me.mInt居宅固定_サービス種類) AndAlso 2 = fc.ToInt(mCashManager.m初期値情報.時間区切り_72_未満_以上)) _
                    Then
                    Else
                        l間隔分 -= 1
                    End If

                    ' The default is applied only when the boxes differ from the loaded snapshot,
                    ' that is, when the user changed the times, not while a stored record is being
                    ' shown.
                    If CType(time時間変更_開始時間.Text, DateTime) <> Me.m時間変更_開始時間 _
                    OrElse CType(time時間変更_終了時間.Text, DateTime) <> Me.m時間変更_終了時間 Then
                        chk日常生活上の世話.Checked = Me.mIs日常生活上の世話デフォルト値
                        ' The box is forced off when the interval is under 480 minutes for type
                        ' 16, under 540 for other types, or when the type is 予防通所.
                        If (16 = Me.mInt居宅固定_サービス種類 AndAlso 480 > l間隔分) _
                        OrElse (16 <> Me.mInt居宅固定_サービス種類 AndAlso 540 > l間隔分) _
                        OrElse Me.mIs予防通所 Then
                            chk日常生活上の世話.Checked = False
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns every input to its blank state and re-enables all category radios except 〆. It does
    ''' not touch m選択行Index; callers reset that themselves.
    ''' </summary>
    Private Sub s_clearコントロール()
        ' * 操作可能コントロール制御
        radio〆.Checked = False
        radio〆.Enabled = False
        radioキャンセル.Checked = False
        radioキャンセル.Enabled = True
        radio開始.Checked = False
        radio開始.Enabled = True
        radio欠席.Checked = False
        radio欠席.Enabled = True
        radio終了.Checked = False
        radio終了.Enabled = True
        radio終了_時間指定.Checked = False
        radio終了_時間指定.Enabled = True

        ' 時間指定遅延
        Label2.Enabled = False
        Label5.Enabled = False
        chk日常生活上の世話.Checked = False
        chk日常生活上の世話.Enabled = False

        radio中止.Checked = False
        radio中止.Enabled = True

        ' 記録日時
        date記録日時._My日付 = fc.d日付関係.当日()
        ' The date box is reset to today here. Callers that need another date set it afterwards.
        time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日())

        ' 時間指定遅延
        time時間変更_開始時間.Text = ""
        time時間変更_開始時間.Enabled = False
        time時間変更_終了時間.Text = ""
        time時間変更_終了時間.Enabled = False

        txtメモ.Text = ""
        txtおたより.Text = ""

        ' Assigned after all resets because the Checked and Text changes above fire evValueChanged
        ' once its handlers are attached.
        isUpdate = False

        ' The start snapshot becomes the default Date and the end snapshot the year 2099, so
        ' evValueChanged treats typed times on a new record as changed.
        mIs日常生活上の世話デフォルト値 = mIs事業所体制_時間延長
        Me.m時間変更_開始時間 = Nothing
        Me.m時間変更_終了時間 = #12/31/2099#


    End Sub

    ''' <summary>
    ''' Fills txt内容 from the current category, the time settings and the memo, for mail or 注意事項.
    ''' </summary>
    Private Sub btnサービス開始終了入力内容複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnサービス開始終了入力内容複写.Click
        サービス開始終了記録入力内容複写(Panel1, txtメモ, txt内容, _
                                 Me.radio終了_時間指定, Me.time時間変更_開始時間, Me.time時間変更_終了時間, Me.chk日常生活上の世話)
    End Sub

    Private Sub chk連絡メールで通知_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk連絡メールで通知.CheckedChanged
        ' The admin login cannot send mail. The box is unchecked whatever the user did, matched
        ' without regard to case.
        If LCase("admin") = LCase(PropRes.LoginUserId) Then
            If chk連絡メールで通知.Checked Then
                MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            End If
            chk連絡メールで通知.Checked = False
        End If
        ' The group combo and the copy controls follow the final checked state.
        cmb連絡メール_グループ.Enabled = chk連絡メールで通知.Checked
        chk反映_CheckChanged()
    End Sub

    Private Sub chk注意事項にも反映_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk注意事項にも反映.CheckedChanged
        chk反映_CheckChanged()
    End Sub

    ''' <summary>
    ''' The content box and its copy button are usable only when at least one forwarding option is
    ''' on.
    ''' </summary>
    Private Sub chk反映_CheckChanged()
        btnサービス開始終了入力内容複写.Enabled = ((chk連絡メールで通知.Checked OrElse chk注意事項にも反映.Checked))
        txt内容.Enabled = ((chk連絡メールで通知.Checked OrElse chk注意事項にも反映.Checked))
    End Sub

    ''' <summary>
    ''' Builds the forwarding text. Only direct children of the panel are scanned, and the first
    ''' checked RadioButton in collection order gives the category. The time part is added only when
    ''' radio時間指定 is passed and checked, and then the time boxes and the checkbox must also be
    ''' passed. Example: "【区分】終了《時間指定あり》 10:00-19:00 (延長加算)", a blank line, "メモ：", a dashed line,
    ''' then the memo.
    ''' </summary>
    Public Shared Sub サービス開始終了記録入力内容複写(ByVal i区分_パネル As Control, ByVal txtコメント As System.Windows.Forms.TextBox, ByVal txt内容 As System.Windows.Forms.TextBox, _
                                                        Optional ByVal radio時間指定 As System.Windows.Forms.RadioButton = Nothing, _
                                                        Optional ByVal time時間指定_開始 As MyTime = Nothing, _
                                                        Optional ByVal time時間指定_終了 As MyTime = Nothing, _
                                                        Optional ByVal chk日常生活上の世話 As System.Windows.Forms.CheckBox = Nothing)
        Dim str1 As String = ""

        For Each ctl As Control In i区分_パネル.Controls
            If TypeOf (ctl) Is RadioButton Then
                If CType(ctl, RadioButton).Checked Then
                    str1 &= "【区分】" & CType(ctl, RadioButton).Text
                    Exit For
                End If
            End If
        Next
        ' -------------------------------------------------------------------
        If radio時間指定 IsNot Nothing AndAlso radio時間指定.Checked Then
            Dim 時間指定 As String = ""
            時間指定 &= "《時間指定あり》"

            '#654 '延長情報の表示(ケア記録用インターフェース)
            時間指定 &= " " & time時間指定_開始.Text & "-" & time時間指定_終了.Text
            時間指定 &= " " & CStr(IIf(chk日常生活上の世話.Checked, "(延長加算)", ""))

            str1 &= 時間指定
        End If
        str1 &= vbNewLine & vbNewLine & "メモ：" & vbNewLine
        str1 &= " -------------------------------------------------------" & vbNewLine
        str1 &= txtコメント.Text

        txt内容.Text = str1

    End Sub

    ''' <summary>
    ''' Validation, an optional confirmation controlled by PropIni, then the save inside the lock
    ''' wrapper. On failure the dialog stays open with input intact.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If isDataOK() = False Then Exit Sub

        If PropIni.Is保存確認メッセージなし Then
        Else
            If MsgBoxResult.No = MsgBox("記録しますか？", MsgBoxStyle.YesNo) Then
                Exit Sub
            End If
        End If

        If Not fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf db記録更新)) Then
            MsgBox("データの更新に失敗しました。", MsgBoxStyle.Critical)
        Else
            ' A cancellation for a future date prompts the user to run today's 〆 processing next.
            If fc.d日付関係.当日() < Me.対象年月日 AndAlso radioキャンセル.Checked Then
                MsgBox("続けて本日の〆処理を行い、キャンセルを確定してください。", MsgBoxStyle.Information)
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same save sequence as OK_Button_Click, then passes the date, time and service type to
    ''' dケア記録_課金記録 so the charge screen can open next.
    ''' </summary>
    Private Sub btn続けて課金を登録_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn続けて課金を登録.Click
        If isDataOK() = False Then Exit Sub

        If PropIni.Is保存確認メッセージなし Then
        Else
            If MsgBoxResult.No = MsgBox("記録しますか？", MsgBoxStyle.YesNo) Then
                Exit Sub
            End If
        End If

        If Not fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf db記録更新)) Then
            MsgBox("データの更新に失敗しました。", MsgBoxStyle.Critical)
        Else
            If fc.d日付関係.当日() < Me.対象年月日 AndAlso radioキャンセル.Checked Then
                MsgBox("続けて本日の〆処理を行い、キャンセルを確定してください。", MsgBoxStyle.Information)
            End If
            dケア記録_課金記録.Is続けて課金を登録 = True
            dケア記録_課金記録.課金画面用記録日時 = Me.対象年月日
            ' m保存される開始終了記録データ is set only when db記録更新 saved a record. An おたより-only save falls back
            ' to parsing the time box.
            If Me.m保存される開始終了記録データ Is Nothing Then
                dケア記録_課金記録.課金画面用記録時刻 = CType(Me.time記録日時.Text, DateTime)
            Else
                dケア記録_課金記録.課金画面用記録時刻 = Me.m保存される開始終了記録データ.記録日時
            End If
            dケア記録_課金記録.課金画面用サービス種類 = CStr(Me.mInt記録用_サービス種類)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs every input and consistency check before a save. Most rule violations show a message
    ''' and return False, but holding Shift while the message is closed accepts the violation. With
    ''' Shift, the loop checks also stop at the first accepted error.
    ''' </summary>
    Private Function isDataOK() As Boolean
        ' Any 〆 in the loaded list blocks saving unless the 〆 radio is checked, which happens only
        ' when an existing 〆 record is selected. Shift does not override this.
        If is記録_〆が存在する() Then
            If radio〆.Checked Then
            Else
                MsgBox("「〆」の記録があるので登録できません。")
                Return False
            End If
        End If

        If MyCombo職員情報1._Selected職員Key = "" Then
            MsgBox("報告者を選択してください")
            Return False
        End If


        ' メール送信指定時の追加チェック
        If Me.chk連絡メールで通知.Checked Then
            If Me.txt内容.Text = "" Then
                MsgBox("反映する内容が未入力です。")
                Return False
            End If

            If Me.chk連絡メールで通知.Checked Then
                ' Index 0 is the combo's first entry and counts as no group chosen.
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Return False
                End If
            End If
        End If


        If IsDate(time記録日時.Text) = False Then
            MsgBox("記録時間を設定してください。", MsgBoxStyle.Exclamation)
            Return False
        End If

        If radio終了_時間指定.Checked Then
            If "" = time時間変更_開始時間.Text OrElse False = IsDate(time時間変更_開始時間.Text) Then
                MsgBox("開始時間を設定して下さい。")
                time時間変更_開始時間.Focus()
                Return False
            End If
            If "" = time時間変更_終了時間.Text OrElse False = IsDate(time時間変更_終了時間.Text) Then
                MsgBox("終了時間を設定して下さい。")
                time時間変更_終了時間.Focus()
                Return False
            End If

            Dim l間隔分 As Long = DateDiff(DateInterval.Minute, CType(time時間変更_開始時間.Text, DateTime), CType(time時間変更_終了時間.Text, DateTime))

            ' * 時間区分制御
            If (15 = Me.mInt居宅固定_サービス種類 AndAlso 2 = fc.ToInt(mCashManager.m初期値情報.時間区切り_15_未満_以上)) _
            OrElse (16 = Me.mInt居宅固定_サービス種類 AndAlso 2 = fc.ToInt(mCashManager.m初期値情報.時間区切り_16_未満_以上)) _
            OrElse ((72 = Me.mInt居宅固定_サービス種類 OrElse 74 = Me.mInt居宅固定_サービス種類) AndAlso 2 = fc.ToInt(mCashManager.m初期値情報.時間区切り_72_未満_以上)) _
            Then
            Else
                l間隔分 -= 1
            End If
            ' Applies only to types 15, 16, 72 and 74. The minimum is 60 minutes for 16 and 120
            ' for the others, after the one-minute adjustment above. Example: type 15, 10:00 to
            ' 12:00, setting not 2, gives 119, which is rejected. For 予防通所 only a positive
            ' interval is required.
            If (15 = Me.mInt居宅固定_サービス種類 OrElse 16 = Me.mInt居宅固定_サービス種類 OrElse 72 = Me.mInt居宅固定_サービス種類 OrElse 74 = Me.mInt居宅固定_サービス種類) _
            AndAlso (16 = Me.mInt居宅固定_サービス種類 AndAlso 60 > l間隔分 OrElse _
                            16 <> Me.mInt居宅固定_サービス種類 AndAlso 120 > l間隔分) Then
                If Me.mIs予防通所 Then
                    If 0 >= l間隔分 Then
                        MsgBox("終了時間が不正です。")
                        time時間変更_終了時間.Focus()
                        Return False
                    End If
                Else
                    MsgBox("終了時間は最低" & CType(IIf(16 = Me.mInt居宅固定_サービス種類, "1", "2"), String) & "時間以上を指定して下さい。")
                    time時間変更_終了時間.Focus()
                    Return False
                End If
            End If
        End If

        Dim dt As Date = Nothing
        Dim cap区分 As String = ""

        ' A selected row above index 0 keeps that record's date; otherwise the target date is
        ' used. The time always comes from the time box.
        If 0 < m選択行Index Then
            dt = CType(fc.d日付関係.西暦YMD(m記録データ_リスト(m選択行Index).記録日時) & " " & time記録日時.Text, DateTime)
        Else
            dt = CType(fc.d日付関係.西暦YMD(Me.対象年月日) & " " & time記録日時.Text, DateTime)
        End If

        ' The category name is taken from the radio captions. The time-specified radio gives the
        ' literal "終了", equal to radio終了's caption, so both end forms compare as the same category
        ' below.
        If radioキャンセル.Checked Then
            cap区分 = Me.radioキャンセル.Text
        ElseIf radio開始.Checked Then
            cap区分 = radio開始.Text
        ElseIf radio欠席.Checked Then
            cap区分 = Me.radio欠席.Text
        ElseIf radio終了.Checked Then
            cap区分 = radio終了.Text
        ElseIf radio終了_時間指定.Checked Then
            cap区分 = "終了"
        ElseIf Me.radio中止.Checked Then
            cap区分 = Me.radio中止.Text
        ElseIf Me.radio〆.Checked Then
            cap区分 = en.サービス開始終了記録.〆.ToString
        End If

        Dim is確認なしでおたよりのみの指定の場合 As Boolean = False

        ' With no category chosen, saving goes on only when おたより has text and the user confirms an
        ' おたより-only save; that path skips every record rule.
        If cap区分 = "" Then
            ' ※おたより登録時、ケア記録_開始停止の区分が未入力でも可
            If txtおたより.Text <> "" Then
                If MsgBoxResult.Yes = MsgBox("「お便り」のみ設定しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then
                    is確認なしでおたよりのみの指定の場合 = True
                End If
            End If

            If is確認なしでおたよりのみの指定の場合 = False Then
                MsgBox("区分を選択してください。", MsgBoxStyle.Exclamation)
                Return False
            End If

        End If


        If is確認なしでおたよりのみの指定の場合 = False Then


            ' With no records yet, 〆, 終了 and 中止 are rejected because no 開始 can precede them.
            If m記録データ_リスト.Count = 0 Then
                If cap区分 = en.サービス開始終了記録.〆.ToString _
                OrElse cap区分 = Me.radio終了.Text _
                OrElse cap区分 = Me.radio終了_時間指定.Text _
                OrElse cap区分 = Me.radio中止.Text Then
                    MsgBox(String.Format("区分「{0}」の前に「{1}」記録が見つかりません。", cap区分, en.サービス開始終了記録.開始.ToString), MsgBoxStyle.Exclamation)
                    ' SHIFTチェック
                    If My.Computer.Keyboard.ShiftKeyDown Then
                    Else
                        Return False
                    End If
                End If
            End If


            Dim 開始よりも未来の記録があるか As Boolean = False
            ' 記録間チェック
            Dim cFor As New cFor(Of cデータ_サービス開始終了記録)(m記録データ_リスト, TelmeVik.cFor(Of cデータ_サービス開始終了記録).en処理順.先頭から)
            Dim as〆 As cデータ_サービス開始終了記録 = Nothing
            Dim as開始 As cデータ_サービス開始終了記録 = Nothing
            For Each as記録 As cデータ_サービス開始終了記録 In cFor
                '# 選択中の編集行はスキップ
                If Me.m選択行Index = cFor._pInt処理中Index Then Continue For

                ' Once a 開始 exists, キャンセル and 欠席 are rejected.
                If as記録._p記録区分 = en.サービス開始終了記録.開始 Then
                    as開始 = as記録
                    If cap区分 = Me.radioキャンセル.Text OrElse _
                       cap区分 = Me.radio欠席.Text Then
                        MsgBox(String.Format("すでに「{0}」記録があります。", en.サービス開始終了記録.開始.ToString), MsgBoxStyle.Exclamation)
                        If My.Computer.Keyboard.ShiftKeyDown Then
                        Else
                            Return False
                        End If
                        Exit For
                    End If
                End If

                If as記録._p記録区分 = en.サービス開始終了記録.〆 Then
                    as〆 = as記録
                End If

                ' The same category twice on one day is rejected, using the category name as text.
                If cap区分 = as記録._p記録区分.ToString Then
                    MsgBox(String.Format("同一の記録「{0}」が見つかりました。 - {1}", cap区分, fc.d日付関係.時間HM(as記録.記録日時)), MsgBoxStyle.Exclamation)
                    If My.Computer.Keyboard.ShiftKeyDown Then
                    Else
                        Return False
                    End If
                    Exit For
                End If

                ' Checks that apply only to records later than the new time. 〆 must be last; 終了 or
                ' 中止 needs a 開始 already passed; キャンセル or 欠席 may not follow a 開始.
                If dt < as記録.記録日時 Then
                    開始よりも未来の記録があるか = True
                    If cap区分 = en.サービス開始終了記録.〆.ToString Then
                        MsgBox(String.Format("区分「{0}」より未来の記録があります。 - {1} {2}", cap区分, fc.d日付関係.時間HM(as記録.記録日時), as記録._p記録区分.ToString), MsgBoxStyle.Exclamation)
                        If My.Computer.Keyboard.ShiftKeyDown Then
                        Else
                            Return False
                        End If
                        Exit For
                    End If

                    '# "終了"か"中止"に対して、他の記録との矛盾をチェックする
                    If cap区分 = "終了" OrElse cap区分 = Me.radio中止.Text Then
                        ' "終了"や"中止"を登録する場合、"開始"が必須
                        If as開始 Is Nothing Then
                            MsgBox(String.Format("記録「{0}」の前に「{1}」記録が見つかりません。", cap区分, en.サービス開始終了記録.開始.ToString), MsgBoxStyle.Exclamation)
                            If My.Computer.Keyboard.ShiftKeyDown Then
                            Else
                                Return False
                            End If
                            Exit For
                        End If

                    ElseIf cap区分 = Me.radioキャンセル.Text OrElse _
                           cap区分 = Me.radio欠席.Text Then
                        ' キャンセル or 欠席なら、記録「開始」の前に記録された「キャンセル」or「欠席」はないはずなので、存在するかつ「開始より後」ならＮＧ
                        If as開始 IsNot Nothing Then
                            MsgBox(String.Format("すでに「{0}」記録があります。", en.サービス開始終了記録.開始.ToString), MsgBoxStyle.Exclamation)
                            If My.Computer.Keyboard.ShiftKeyDown Then
                            Else
                                Return False
                            End If
                            Exit For
                        End If
                    End If
                End If

            Next
            ' Catches 終了 or 中止 when no 開始 was met in the loop at all, including the case where
            ' every record is earlier than the new time.
            If as開始 Is Nothing Then
                '# eachの中で、as開始が更新されない場合のための、終了チェック
                '   eachの中での「開始」以降にチェックするロジックは、一部効かない
                If cap区分 = "終了" OrElse cap区分 = Me.radio中止.Text Then
                    ' "終了"や"中止"を登録する場合、"開始"が必須
                    If as開始 Is Nothing Then
                        MsgBox(String.Format("記録「{0}」の前に「{1}」記録が見つかりません。", cap区分, en.サービス開始終了記録.開始.ToString), MsgBoxStyle.Exclamation)
                        If My.Computer.Keyboard.ShiftKeyDown Then
                        Else
                            Return False
                        End If
                    End If
                End If
            End If
            ' If a 〆 exists and nothing is later than the new time, only another 〆 may be
            ' recorded.
            If as〆 IsNot Nothing Then
                If Not 開始よりも未来の記録があるか Then
                    If cap区分 <> en.サービス開始終了記録.〆.ToString Then
                        MsgBox(String.Format("記録「{0}」の後に「{1}」を記録できません。", en.サービス開始終了記録.〆.ToString, cap区分), MsgBoxStyle.Exclamation)
                        If My.Computer.Keyboard.ShiftKeyDown Then
                        Else
                            Return False
                        End If
                    End If
                End If
            End If


        Else
            If txtおたより.Text = "" Then
                If MsgBoxResult.No = MsgBox("「お便り」が未入力です。削除しますか？", vbQuestion Or vbCritical Or vbYesNo) Then
                    Return False
                End If
            End If
        End If

        If Not is確認なしでおたよりのみの指定の場合 Then
            ' Only 欠席 and 〆 may be saved without an actual schedule. Other categories need
            ' 利用者データ.実績スケジュール.
            If radio欠席.Checked = True OrElse Me.radio〆.Checked = True Then
                '記録「キャンセル」or「欠席」なら実績有りでもなし（削除された）でも可
            Else
                '以外なら実績あり or なし(nothing) でないとＮＧ
                If Not Me.利用者データ.実績スケジュール Is Nothing Then
                Else
                    MsgBox("実績が無いので、" & Replace(Me.Label6.Text, "：", "") & "「" & cap区分 & "」は、設定できません。", MsgBoxStyle.Exclamation)
                    If My.Computer.Keyboard.ShiftKeyDown Then
                    Else
                        Return False
                    End If
                End If
            End If

            '終了区分かつおたより分なしは、続行するかを問う,取り消せる
            If radio終了.Checked _
            AndAlso txtおたより.Text = "" Then
                ' Only the plain 終了 radio asks about an empty おたより; the time-specified end does
                ' not.
                If MsgBoxResult.No = MsgBox("「お便り」が未入力です。続行しますか？", MsgBoxStyle.YesNo Or vbInformation) Then
                    Return False
                End If
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Copies the controls into a record. It also serves updates, where the record was first loaded
    ''' from the row, so fields not set here keep their stored values.
    ''' </summary>
    Private Sub s_Scree2Data(ByVal i記録データ As cデータ_サービス開始終了記録)

        With i記録データ
            ' * 記録情報
            If Run.MinorNo = en.タブシート_番号.日常業務_提供_通所介護日付別設定 Then
                .設定画面ID = en.enumToString(en.設定画面ID.デイ日別設定)
            ElseIf Run.MinorNo = en.タブシート_番号.日常業務_ケア記録 Then
                .設定画面ID = en.enumToString(en.設定画面ID.ケア記録)
            End If
            .サービス種類 = CStr(mInt記録用_サービス種類)
            .FK_利用者 = 利用者データ.利用者キャッシュ.PK_Key
            .氏名 = 利用者データ.利用者キャッシュ.simei
            .対象年月日 = 対象年月日
            ' Both changed times are blanked first, so editing a time-specified end into any other
            ' category clears them. Only the time-specified branch refills them. The checkbox
            ' field is not reset, so it keeps its previous value for other categories.
            .時間変更_開始時間 = ""
            .時間変更_終了時間 = ""


            If radioキャンセル.Checked Then
                ._p記録区分 = en.サービス開始終了記録.キャンセル
            ElseIf radio開始.Checked Then
                ._p記録区分 = en.サービス開始終了記録.開始
            ElseIf radio欠席.Checked Then
                ._p記録区分 = en.サービス開始終了記録.欠席
            ElseIf radio終了.Checked Then
                ._p記録区分 = en.サービス開始終了記録.終了
            ElseIf radio中止.Checked Then
                ._p記録区分 = en.サービス開始終了記録.中止
            ElseIf Me.radio終了_時間指定.Checked Then
                ._p記録区分 = en.サービス開始終了記録.終了
                .時間変更_開始時間 = time時間変更_開始時間.Text
                .時間変更_終了時間 = time時間変更_終了時間.Text
                .時間変更_日常生活上の世話 = chk日常生活上の世話.Checked
            End If
            ' The saved date comes from the date box and the time from the time box. isDataOK
            ' builds its comparison time differently.
            .記録日時 = CType(fc.d日付関係.西暦YMD(Me.date記録日時._My日付) & " " & Me.time記録日時.Text, DateTime)
            ' Encoded here and decoded with DecodeChar when shown in evListClick.
            .メモ = fc.s文字関係.EncodeChar(txtメモ.Text, True)
            .職員コード = MyCombo職員情報1._Selected職員Key
            .職員名 = mCashManager.Get職員情報(.職員コード).氏名
        End With

    End Sub

    ''' <summary>
    ''' Runs inside LockありのDB更新 with its connection. The record part runs only when a category radio
    ''' is checked, so an おたより-only save skips it. The おたより帳 part always runs.
    ''' </summary>
    Private Function db記録更新(ByVal adoObj As cAdo) As Boolean
        Select Case True
            Case radioキャンセル.Checked _
            OrElse radio開始.Checked _
            OrElse radio欠席.Checked _
            OrElse radio終了.Checked _
            OrElse Me.radio終了_時間指定.Checked _
            OrElse Me.radio中止.Checked _
            OrElse Me.radio〆.Checked
            ' * 記録保存
            Dim dt記録データ As New cデータ_サービス開始終了記録()

            ' -1 appends one new record. Otherwise the row with the selected 更新キー is loaded first,
            ' so unchanged fields survive, and then overwritten.
            If -1 = m選択行Index Then
                ' * 新規Append
                For Each ado As cAdo In New SelectAppend(cデータ_サービス開始終了記録._TBL名, adoObj)
                    s_Scree2Data(dt記録データ)
                    dt記録データ.SaveData_Ado(ado, True)
                Next
            Else
                ' * 既存更新
                For Each ado As cAdo In New SelectUpdate(cデータ_サービス開始終了記録._TBL名, _
                                                        "[更新キー] = '" & m記録データ_リスト.Item(m選択行Index).更新キー & "'", _
                                                        adoObj)
                    dt記録データ.LoadData_Ado(ado)
                    s_Scree2Data(dt記録データ)
                    dt記録データ.SaveData_Ado(ado, False)
                Next
            End If
            ' 経過記録や注意事項への保存（サービス開始終了記録専用）
            With dt記録データ
                ' Forwards txt内容 and the selected mail group key, using the saved record's user,
                ' time and reporter, to the shared 経過記録 and 注意事項 save.
                mBrivariaModule.DB経過記録や注意事項への保存Proc(False, chk注意事項にも反映.Checked, chk連絡メールで通知.Checked, _
                                .FK_利用者, .記録日時, .記録日時, _
                                "ｻｰﾋﾞｽ開始・終了記録", .職員コード, Me.txt内容.Text, Me.連絡メール_グループ_リスト, _
                                DirectCast(Me.cmb連絡メール_グループ.SelectedItem, cComboData).内部キー, fc.d日付関係.当日, _
                                adoObj, "", True, Me.対象年月日)
            End With
            ' Kept so btn続けて課金を登録_Click can pass the saved time to the charge screen.
            Me.m保存される開始終了記録データ = dt記録データ


        End Select

        ' おたより帳への保存
        If "" = txtおたより.Text Then
            ' 対応データ削除
            For Each ado As cAdo In New SelectUpdate(cデータ_おたより帳._TBL名, _
                                                  "[対象年月日] = '" & fc.d日付関係.西暦YMD(Me.対象年月日) & "' And " & _
                                                  "[FK_利用者] = '" & Me.利用者データ.利用者キャッシュ.PK_Key & "'", _
                                                  adoObj)
                ado.Delete()
                ado.Update()
            Next
        Else
            Dim ado As cAdo
            Dim おたより帳 As cデータ_おたより帳 = Nothing
            ' データ有り
            For Each ado In New SelectUpdate(cデータ_おたより帳._TBL名, _
                                             "[対象年月日] = '" & fc.d日付関係.西暦YMD(Me.対象年月日) & "' And " & _
                                             "[FK_利用者] = '" & Me.利用者データ.利用者キャッシュ.PK_Key & "'", _
                                             adoObj)

                おたより帳 = New cデータ_おたより帳()
                おたより帳.LoadData_Ado(ado)
                おたより帳.内容 = fc.s文字関係.EncodeChar(txtおたより.Text, True)
                おたより帳.SaveData_Ado(ado, False)
            Next
            ' 対応データ無ければ新規作成
            If おたより帳 Is Nothing Then
                Dim おたより帳_Ado As cAdo
                For Each おたより帳_Ado In New SelectAppend(cデータ_おたより帳._TBL名, adoObj)
                    おたより帳 = New cデータ_おたより帳()
                    With おたより帳
                        ' A new おたより帳 row is always tagged with the デイ日別設定 screen ID, regardless
                        ' of the tab that s_Scree2Data checks.
                        .設定画面ID = en.enumToString(en.設定画面ID.デイ日別設定)
                        .サービス種類 = CStr(mInt記録用_サービス種類)
                        .FK_利用者 = 利用者データ.利用者キャッシュ.PK_Key
                        .氏名 = 利用者データ.利用者キャッシュ.simei
                        .対象年月日 = fc.d日付関係.西暦YMD_Date(Me.対象年月日)
                        .内容 = fc.s文字関係.EncodeChar(txtおたより.Text, True)
                        .職員コード = MyCombo職員情報1._Selected職員Key
                        .職員名 = mCashManager.Get職員情報(.職員コード).氏名
                        .SaveData_Ado(おたより帳_Ado, True)
                    End With
                Next
            End If
        End If

        ' Always returns True when it reaches the end; there is no path that returns False.
        Return True
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Deletions are already committed, so the caller still gets OK after any deletion even
        ' when the user cancels.
        If mIs削除あり Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#End Region

    ''' <summary>
    ''' Scans the loaded list, which holds the rows read at load time minus any deleted here. A 〆
    ''' written elsewhere after load is not seen.
    ''' </summary>
    Private Function is記録_〆が存在する() As Boolean
        Dim as記録 As cデータ_サービス開始終了記録

        For Each as記録 In m記録データ_リスト
            If as記録._p記録区分 = en.サービス開始終了記録.〆 Then
                Return True
            End If
        Next

        Return False
    End Function

End Class
