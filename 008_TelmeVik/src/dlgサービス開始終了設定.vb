''' <summary>
''' Records service start, absence or end for day-service users on one target date, after the caller
''' sets 対象年月日, Is本日の始まり and 表示利用者_リスト before showing the dialog. On load it builds a checkable list
''' with one row per user, pre-checks the rows that is選択可能データ allows, and remembers them for the
''' reset button. Every checkbox change goes through My一覧SelectList1_MyCheckBoxClick, which recounts
''' into m選択対象件数 and the count label. OK validates, asks for confirmation, then runs db出欠席記録_追加
''' inside a locked DB update. That method writes one record per checked user and passes a summary
''' to the progress-record and mail procedure.
''' </summary>
Public Class dlgサービス開始終了設定

    '呼び出し元にセットする項目

    ''' <summary>表示対象年月日</summary>
    Public 対象年月日 As DateTime

    ''' <summary>チェック項目</summary>
    Public Is本日の始まり As Boolean

    ''' <summary>表示用データセット</summary>
    Public 表示利用者_リスト As List(Of c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)


    ''' <summary>↑データセット数</summary>
    Private m選択対象件数 As Integer

    ''' <summary>初期表示で選択可能だったリスト</summary>
    Private m初期表示チェック済み利用者リスト As List(Of c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)


    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String

    ''' <summary>
    ''' The dialog closes with OK only after the locked update succeeds, so after a failure the user
    ''' keeps their selections on the open form.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If isDataOK() = False Then
            Return
        End If
        If MsgBox("出欠席の記録をとりますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        ' db出欠席記録_追加 is passed as a delegate, so it runs with the cAdo that LockありのDB更新 supplies.
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf db出欠席記録_追加) = False Then
            MsgBox("データの更新に失敗しました。", MsgBoxStyle.Critical)
            Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, each with its own message. Content text
    ''' and a mail group are required only when mail notification is checked, and combo index 0 is
    ''' rejected as no group.
    ''' </summary>
    Private Function isDataOK() As Boolean
        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください")
            Return False
        End If


        If chk連絡メールで通知.Checked Then

            If "" = txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Return False
            End If

            If chk連絡メールで通知.Checked Then
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Return False
                End If
            End If
        End If


        ' m選択対象件数 is not recomputed here; it holds whatever the checkbox handler last counted.
        If 0 = m選択対象件数 Then
            MsgBox("一名以上選択してください。", MsgBoxStyle.Exclamation)
            Return False
        End If


        ' The empty Then branch means a non-null date passes.
        If isNullDate(date記録日時._My日付) = False Then
        Else
            MsgBox("日付を設定してください。", MsgBoxStyle.Exclamation)
            Return False
        End If
        If IsDate(time記録日時.Text) = True Then
        Else
            MsgBox("時間を設定してください。", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True

    End Function

   
    ''' <summary>
    ''' Each list row is matched to its data set by user key, and each checked row yields one
    ''' record. The service kind comes from the actual schedule, else the planned one, else the
    ''' weekly one, and stays unset if all three are Nothing. In start mode the kind is 開始 when 実績
    ''' starts with "○", otherwise 欠席; in end mode it is always 終了.
    ''' </summary>
    Private Function db出欠席記録_追加(ByVal adoObj As cAdo) As Boolean

        ' Joins the Western-format date with the time text, for example the date plus "09:30", and
        ' converts the result to DateTime. Every record and the progress-record call share this
        ' one time.
        Dim w記録日時 As DateTime = fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text

        Dim w登録文字列 As String = ""
        For Each item As c一覧ComboData In My一覧SelectList1.Items
            For Each data As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet In 表示利用者_リスト
                If item.内部キー = data.利用者キャッシュ.PK_Key Then
                    If item.IsChecked Then
                        Dim c As New cデータ_サービス開始終了記録
                        With c
                            .更新キー = Guid.NewGuid.ToString
                            If data.実績スケジュール IsNot Nothing Then
                                .サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(data.実績スケジュール)
                            ElseIf data.予定スケジュール IsNot Nothing Then
                                .サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(data.予定スケジュール)
                            ElseIf data.週間スケジュール IsNot Nothing Then
                                .サービス種類 = c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(data.週間スケジュール)
                            End If

                            ._p設定画面ID = en.設定画面ID.デイ日別設定
                            .FK_利用者 = item.内部キー
                            .氏名 = data.利用者キャッシュ.simei
                            .対象年月日 = Me.対象年月日
                            If radio開始.Checked Then
                                If "○" = Mid(data.実績, 1, 1) Then
                                    ._p記録区分 = en.サービス開始終了記録.開始
                                Else
                                    ._p記録区分 = en.サービス開始終了記録.欠席

                                End If


                            Else
                                ._p記録区分 = en.サービス開始終了記録.終了
                            End If

                            ' Separates users with CRLF, so two users give "氏名さん 《開始》" and "氏名さん
                            ' 《欠席》" on separate lines.
                            If "" <> w登録文字列 Then
                                w登録文字列 &= vbCrLf
                            End If

                            w登録文字列 &= .氏名 & "さん " & _
                                                "《" & ._p記録区分.ToString & "》"

                            .記録日時 = w記録日時
                            .メモ = fc.s文字関係.EncodeChar(txtメモ.Text, True)
                            .職員コード = MyCombo職員情報1._Selected職員Key
                            .職員名 = mCashManager.Get職員情報(.職員コード).氏名
                        End With

                        'このソースは廃止予定！（Save_追加Ado関数を使用しなくしていく）
                        Dim tmp_adoObj As cAdo

                        ' The record is saved once through each cAdo that SelectAppend yields for
                        ' the table, starting from adoObj.
                        For Each tmp_adoObj In New SelectAppend(cデータ_サービス開始終了記録._TBL名, adoObj)
                            c.SaveData_Ado(tmp_adoObj, True)
                        Next
                    End If
                    ' Leaves the inner loop at the first matching key, checked or not, so a row is
                    ' matched to at most one data set.
                    Exit For
                End If
            Next
        Next

        '連絡メール及び経過記録へ反映
        DB経過記録や注意事項への保存Proc(False, False, chk連絡メールで通知.Checked, "", w記録日時, w記録日時, "ｻｰﾋﾞｽ開始・終了記録", MyCombo職員情報1._Selected職員Key, txt内容.Text & vbCrLf & w登録文字列, 連絡メール_グループ_リスト, CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー, fc.d日付関係.当日, adoObj, "", True, Me.対象年月日)

        Return True
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()


    End Sub

    ''' <summary>
    ''' All setup is done in initControls, which fills the list last.
    ''' </summary>
    Private Sub dlgサービス開始終了設定_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        initControls()

    End Sub

    ''' <summary>
    ''' 画面の項目を初期化
    ''' </summary>
    Private Sub initControls()

        With Me
            .lbl対象年月日.Text = fc.d日付関係.和暦YMD(Me.対象年月日, False)

            MyCombo職員情報1._InitCombo()
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
            ' The reporter defaults to the login user and can be changed only when the login id is
            ' exactly "admin".
            MyCombo職員情報1.Enabled = PropRes.LoginUserId = "admin"

            '送信先１
            Dim lst As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "")
            cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, lst, "", True)
           
            連絡メール_グループ_リスト = lst


            '記録区分
            .txtメモ.MaxLength = 30


            Me.txt内容.Text = ""

            ' Radios only show the mode from Is本日の始まり and are disabled, so the mode cannot change
            ' in the dialog.
            If Me.Is本日の始まり Then
                .radio開始.Checked = True
            Else
                .radio終了.Checked = True
            End If
            .radio開始.Enabled = False
            .radio終了.Enabled = False

            '記録日時
            .date記録日時._My日付 = fc.d日付関係.当日
            .time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日, False)
            ' The checkbox column must exist before loadData adds rows.
            .My一覧SelectList1._CheckBox_X = 1
            .My一覧SelectList1._CreateCheckBox()
            .lbl件数.Text = ""
        End With

        loadData()

    End Sub

    ''' <summary>
    ''' Rows are added in the order of 表示利用者_リスト, and the index lookup in the checkbox handler
    ''' depends on that order. Selectable users start checked and are also stored in
    ''' m初期表示チェック済み利用者リスト.
    ''' </summary>
    Private Sub loadData()
        '入所者一覧
        m初期表示チェック済み利用者リスト = New List(Of c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)

        With Me.My一覧SelectList1
            .Isチェックされたら選択行とみなす = True
            Dim str文字色 As System.Drawing.Color = Color.Black

            .BeginUpdate()
            For Each u As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet In Me.表示利用者_リスト
                Dim intLeft As Integer

                intLeft = 20
                Dim isAdded As Boolean = False
                Dim Ischecked As Boolean = False
                isAdded = is選択可能データ(u)
                If isAdded Then
                    Me.m初期表示チェック済み利用者リスト.Add(u)
                End If
                Dim item As New c一覧ComboData(isAdded, "", "", u.利用者キャッシュ.PK_Key)

                Dim w表示文字列 As String = ""
                Dim str色 As System.Drawing.Color = str文字色

                If Ischecked Then
                    If Not is選択可能データ(u) Then
                        w表示文字列 = ""
                    End If
                Else
                    w表示文字列 = ""
                    str色 = str文字色
                End If

                item._MyAddItem(w表示文字列, True, str色, intLeft)

                intLeft = Me.lbl氏名.Left
                '画面上の氏名の長さは12文字
                item._MyAddItem(fc.s文字関係.Mid_半角文字数指定(u.利用者キャッシュ.simei, 13, True), False, str文字色, intLeft)

                intLeft = Me.lbl開始終了時間.Left
                w表示文字列 = String.Format("{0}", u.開始終了時間)

                item._MyAddItem(w表示文字列, False, str文字色, intLeft)

                ' This text lands in the last column, and the checkbox handler counts attendance
                ' by searching that column, so changing these strings changes the counts.
                w表示文字列 = ""
                If isAdded Then
                    ' For a selectable row in start mode, 実績 beginning with "○" shows 出席 and
                    ' anything else shows 欠席.
                    If Is本日の始まり Then
                        If "○" = Mid(u.実績, 1, 1) Then
                            w表示文字列 = "出席"
                        Else
                            w表示文字列 = "欠席"
                        End If
                    Else
                        ' Otherwise the column shows 出欠席 up to its first CR.
                        w表示文字列 = fc.s文字関係.Mid_指定文字直前まで(u.出欠席, vbCr)
                    End If

                Else
                    w表示文字列 = fc.s文字関係.Mid_指定文字直前まで(u.出欠席, vbCr)
                End If

                intLeft = Me.lbl出欠席.Left
                item._MyAddItem(w表示文字列, False, str文字色, intLeft)

                .Items.Add(item)

            Next
            .EndUpdate()
            ' An index of -1 skips the selectability check and only recounts.
            Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
        End With
    End Sub


    ''' <summary>
    ''' An index of 0 or more means a row was just clicked. A newly checked row whose user is not
    ''' selectable is unchecked again with a message, and the handler returns before recounting,
    ''' which leaves the count as it was before the click.
    ''' </summary>
    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        '-----------------------------------------------------------------------
        'チェック数チェック
        'チェックはずし者撤回処理
        '選択者ラベル更新
        Dim i選択中数 As Integer
        Dim i出欠席済み数 As Integer
        Dim i出席数 As Integer
        Dim i欠席数 As Integer
        Dim i未選択数 As Integer

        If 0 <= Index Then
            If Me.My一覧SelectList1.List(Index).IsChecked Then
                Dim u As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet

                u = Me.表示利用者_リスト(Index)
                If is選択可能データ(u) Then

                Else
                    MsgBox("「" & fc.s文字関係.Mid_指定文字直前まで(u.出欠席, vbCr) & "」の" & u.利用者キャッシュ.simei & "さんは選択できません。")
                    Me.My一覧SelectList1.List(Index).IsChecked = False
                    Return
                End If

            End If

        End If

        m選択対象件数 = 0

        i選択中数 = 0
        i出欠席済み数 = 0
        i出席数 = 0
        i欠席数 = 0

        i未選択数 = 0

        Dim t As c一覧ComboData

        For Each t In Me.My一覧SelectList1.Items
            If t.IsChecked Then
                If Is本日の始まり Then
                    ' In start mode a checked row counts only if its last column contains 出席 or
                    ' 欠席. For example, 3 rows with two checked, one 出席 and one 欠席, give "2名
                    ' (出席：1名・欠席：1名) / 全 3名".
                    If InStr(t.表示テキスト情報(t.表示テキスト情報.Count - 1).表示テキスト, "出席") > 0 Then
                        i出席数 += 1

                    ElseIf InStr(t.表示テキスト情報(t.表示テキスト情報.Count - 1).表示テキスト, "欠席") > 0 Then
                        i欠席数 += 1
                    End If
                Else
                    ' In end mode every checked row counts.
                    m選択対象件数 += 1
                End If

            Else
                i未選択数 += 1
            End If
        Next
        If Is本日の始まり Then
            m選択対象件数 = i出席数 + i欠席数
            Me.lbl件数.Text = String.Format("{0}名 (出席：{1}名・欠席：{2}名) / 全 {3}名", m選択対象件数, i出席数, i欠席数, Me.My一覧SelectList1.Items.Count)
        Else
            Me.lbl件数.Text = String.Format("{0}名 / 全 {1}名", m選択対象件数, Me.My一覧SelectList1.Items.Count)
        End If
    End Sub

    Private Sub btn全員を選択Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn全員を選択.Click
        ' Button text containing "はずす" clears every row; otherwise only selectable users are
        ' checked, and the button text is not changed here.
        Dim isAllDel As Boolean = InStr(btn全員を選択.Text, "はずす") > 0

        For Each t As c一覧ComboData In Me.My一覧SelectList1.Items
            Dim Ischecked As Boolean = False
            For Each c As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet In Me.表示利用者_リスト
                If t.内部キー = c.利用者キャッシュ.PK_Key Then

                    Ischecked = Not isAllDel AndAlso is選択可能データ(c)
                    Exit For
                End If
            Next

            t.IsChecked = Ischecked

        Next

        Me.My一覧SelectList1.Refresh()
        ' Passing -1 only recounts, since only selectable users were set checked.
        Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)

    End Sub

    ''' <summary>
    ''' Restores exactly the set of users captured in loadData.
    ''' </summary>
    Private Sub btn最初に戻すClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn最初に戻す.Click
        If MsgBox("最初の選択状態に戻しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If
        For Each t As c一覧ComboData In Me.My一覧SelectList1.Items
            Dim Ischecked As Boolean = False
            For Each c As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet In Me.m初期表示チェック済み利用者リスト
                If t.内部キー = c.利用者キャッシュ.PK_Key Then
                    Ischecked = True
                    Exit For
                End If
            Next
            t.IsChecked = Ischecked
        Next

        Me.My一覧SelectList1.Refresh()
        Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)

    End Sub

    ''' <summary>
    ''' In start mode a user is selectable only when f_Find出欠席記録リスト with a Nothing filter returns no
    ''' records. In end mode it needs at least one record of the listed kinds, and the first entry
    ''' must be 開始.
    ''' </summary>
    Private Function is選択可能データ(ByVal item As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet) As Boolean

        If Is本日の始まり Then
            '「記録」なしの場合のみ選択可
            Dim w As Integer = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, Nothing).Count

            If w = 0 Then
                Return True
            Else
                Return False
            End If

        Else

            Dim List As List(Of cデータ_サービス開始終了記録) = _
                    c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() _
                    {en.サービス開始終了記録.開始, _
                    en.サービス開始終了記録.中止, _
                    en.サービス開始終了記録.キャンセル, _
                    en.サービス開始終了記録.欠席, _
                    en.サービス開始終了記録.終了, _
                    en.サービス開始終了記録.〆})

            If List.Count < 1 Then
                Return False
            End If

            '一番最後が「開始」？
            If List(0)._p記録区分 = en.サービス開始終了記録.開始 Then
            Else
                Return False
            End If



            Return True
        End If

    End Function

    Private Sub btnサービス開始終了入力内容複写_Click(sender As System.Object, e As System.EventArgs) Handles btnサービス開始終了入力内容複写.Click
        ' Builds a Japanese-era date string plus the time text and checks with IsDate before
        ' copying.
        If IsDate(fc.d日付関係.和暦YMD(Me.date記録日時._My日付, False) & " " & Me.time記録日時.Text) Then

            dlgサービス開始終了設定.サービス開始終了記録入力内容複写(Me.Panel1, fc.d日付関係.和暦YMD(Me.date記録日時._My日付, False) & " " & Me.time記録日時.Text, Me.対象年月日, Me.txtメモ, Me.txt内容)
        Else
            MsgBox("記録時間を入力してください。")
        End If

    End Sub

    ''' <summary>
    ''' Under the admin login, checking the box shows the message and unchecks it. Unchecking raises
    ''' this handler again, and the message is skipped because Checked is then False.
    ''' </summary>
    Private Sub chk連絡メールで通知_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk連絡メールで通知.CheckedChanged
        If LCase("admin") = LCase(PropRes.LoginUserId) Then
            If Me.chk連絡メールで通知.Checked Then
                MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            End If
            Me.chk連絡メールで通知.Checked = False
        End If

        ' The group combo is enabled only while notification is on.
        Me.cmb連絡メール_グループ.Enabled = Me.chk連絡メールで通知.Checked

        chk反映_CheckChanged()

    End Sub

    Private Sub chk反映_CheckChanged()

    End Sub

    ''' <summary>
    ''' Overwrites txt内容 with a line built from the text of the first checked radio button in the
    ''' panel, then a blank line, a メモ heading, a divider and the memo text. If no radio in the
    ''' panel is checked, only the memo part is written.
    ''' </summary>
    Public Shared Sub サービス開始終了記録入力内容複写(ByVal i区分_パネル As Control, _
                                           ByVal i記録日時 As DateTime, _
                                            ByVal i対象年月日 As DateTime, ByVal txtコメント As TextBox, ByVal txt内容 As TextBox)
        Dim str記録内容 As String = ""
        For Each c As Control In i区分_パネル.Controls
            If TypeOf c Is RadioButton Then
                If CType(c, RadioButton).Checked Then

                    str記録内容 &= "【一括設定】サービス" & CType(c, RadioButton).Text & "しました。"

                    Exit For
                End If
            End If
        Next

        str記録内容 &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
        str記録内容 &= " -------------------------------------------------------" & vbCrLf
        str記録内容 &= txtコメント.Text

        txt内容.Text = str記録内容
    End Sub

End Class
