''' <summary>
''' Lets the user choose which day-service users, from the list the caller places in 表示利用者_リスト, go
''' into a printed notebook for 対象年月日, along with the title, layout and achievement-level print
''' options. On load, initControls restores the options from PropIni, and loadData fills
''' My一覧SelectList1 with one row per list entry in the same order, pre-checking some rows. Every
''' checkbox change and bulk action ends in My一覧SelectList1_MyCheckBoxClick, which refreshes m選択対象件数
''' and the count label. On OK, isDataOK validates the input and writes the options back to PropIni,
''' then 表示利用者_リスト is replaced by only the checked entries, which depends on row order matching list
''' order.
''' </summary>
Public Class dlgおたより帳印刷

    Public 対象年月日 As DateTime
    Public 表示利用者_リスト As New List(Of c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)

    Private m選択対象件数 As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If isDataOK() = False Then Return
        Dim lst As New List(Of c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)
        ' Rows were added in the same order as 表示利用者_リスト, so the row index exposed by forItems
        ' picks the matching entry; reordering the rows would select the wrong users.
        Dim forItems As New cFor(Of c一覧ComboData)(Me.My一覧SelectList1.Items, cFor(Of c一覧ComboData).en処理順.先頭から)
        For Each co As c一覧ComboData In forItems
            If co.IsChecked Then
                lst.Add(Me.表示利用者_リスト(forItems._pInt処理中Index))
            End If
        Next
        ' The caller reads the filtered list after DialogResult OK; on Cancel the original list is
        ' left as it was.
        Me.表示利用者_リスト = lst

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Besides validating, this saves the title and both print options to PropIni, so they are
    ''' stored only when both checks pass; Cancel leaves stored options untouched.
    ''' </summary>
    Private Function isDataOK() As Boolean

        ' m選択対象件数 is kept current by My一覧SelectList1_MyCheckBoxClick; the title check rejects only
        ' an empty string, so whitespace passes.
        If 0 = Me.m選択対象件数 Then
            MsgBox("一名以上選択してください。", MsgBoxStyle.Exclamation)
            Return False
        End If
        If "" = Me.TextBox1.Text Then
            MsgBox("タイトルを入力してください。", MsgBoxStyle.Exclamation)
            Return False
        End If
        PropIni.PrintOption通所日付別_お便りノート_タイトル = Me.TextBox1.Text
        ' RadioButton2 stands for printing the notebook on the right side, matching how
        ' initControls restores it.
        If Me.RadioButton2.Checked Then
            PropIni.Is印刷_通所日付別_右側にお便りノートを印刷 = True
        Else
            PropIni.Is印刷_通所日付別_右側にお便りノートを印刷 = False
        End If
        PropIni.Is印刷_通所日付別_機能訓練記録の達成度を印刷 = Me.chk機能訓練記録の達成度を印刷.Checked

        Return True
    End Function


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgサービス開始終了設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initControls()
    End Sub

    Private Sub initControls()
        With Me
            .lbl対象年月日.Text = fc.d日付関係.和暦YMD(対象年月日, False)

            Me.My一覧SelectList1._CheckBox_X = 1
            Me.My一覧SelectList1._CreateCheckBox()

            .lbl件数.Text = ""

            Me.TextBox1.Text = PropIni.PrintOption通所日付別_お便りノート_タイトル
            If PropIni.Is印刷_通所日付別_右側にお便りノートを印刷 Then
                Me.RadioButton2.Checked = True
            Else
                Me.RadioButton1.Checked = True
            End If
            ' The option can be hidden, yet its stored value is still loaded here and written back
            ' by isDataOK.
            Me.chk機能訓練記録の達成度を印刷.Visible = mCashManager.m初期値情報.通所日付別設定_表示有無_機能訓練記録

            Me.chk機能訓練記録の達成度を印刷.Checked = PropIni.Is印刷_通所日付別_機能訓練記録の達成度を印刷

        End With

        Call loadData()
    End Sub

    Private m初期表示チェック済み利用者リスト As New List(Of c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)
    Private Sub loadData()
        ' Recreated on each load so the reset button restores exactly the checks made by this
        ' load.
        m初期表示チェック済み利用者リスト = New List(Of c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet)
        With Me.My一覧SelectList1
            .Isチェックされたら選択行とみなす = True
            Dim Color_Normal As Color = Color.Black
            .BeginUpdate()
            For Each item In Me.表示利用者_リスト
                Dim my行頭Index As Integer = 20

                Dim isチェック済み As Boolean = False
                Dim isバックグラウンド色 As Boolean = False

                ' Without Shift held, isデフォルト選択可能データ implies is選択可能データ, so a row starts checked
                ' when the user has a 開始 or 終了 record.
                If (is選択可能データ(item) AndAlso isデフォルト選択可能データ(item)) Then
                    isチェック済み = True
                End If
                If isチェック済み Then '初期表示をチェック済みに
                    m初期表示チェック済み利用者リスト.Add(item)
                End If

                ' The row key is the user's PK_Key, which the bulk select and reset handlers use
                ' to match rows back to list entries.
                Dim v As New c一覧ComboData(isチェック済み, "", "", item.利用者キャッシュ.PK_Key)

                Dim strあま As String = ""
                Dim Color As Color = Color_Normal
                v._MyAddItem(strあま, True, Color, my行頭Index)

                my行頭Index = Me.lbl氏名.Left
                ' The name is shortened by Mid_半角文字数指定 with 13 so it fits its column; each
                ' column's x position comes from its header label's Left.
                v._MyAddItem(fc.s文字関係.Mid_半角文字数指定(item.利用者キャッシュ.simei, 13, True), False, Color_Normal, my行頭Index)

                my行頭Index = Me.lbl出欠席.Left
                ' Only the text before the first vbCr is shown, so a multi-line attendance value
                ' shows just its first line.
                Dim str出欠 As String = fc.s文字関係.Mid_指定文字直前まで(item.出欠席, vbCr)
                v._MyAddItem(str出欠, False, Color_Normal, my行頭Index)

                'お便りノート
                Dim str利用者別お便り As String
                str利用者別お便り = item.お便り
                str利用者別お便り = str利用者別お便り & "　" & item.ツールチップ_お便り
                ' Line breaks become spaces so the combined note and tooltip text fits on one row.
                str利用者別お便り = Replace(str利用者別お便り, vbCrLf, " ")
                my行頭Index = Me.lbl個別おたより.Left
                v._MyAddItem(str利用者別お便り, False, Color_Normal, my行頭Index)
                .Items.Add(v)
            Next
            .EndUpdate()
            ' Index -1 skips the per-row check and only recounts, setting the label for the
            ' initial checks.
            Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
        End With
    End Sub

    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        ' Checking a row whose user fails is選択可能データ shows a warning and unchecks it again,
        ' returning before the recount.
        If 0 <= Index Then
            If Me.My一覧SelectList1.List(Index).IsChecked Then
                Dim d日常業務_通所日付別_設定 = Me.表示利用者_リスト(Index)
                If is選択可能データ(d日常業務_通所日付別_設定) Then
                Else
                    MsgBox("「" & fc.s文字関係.Mid_指定文字直前まで(d日常業務_通所日付別_設定.出欠席, vbCr) & "」の" & d日常業務_通所日付別_設定.利用者キャッシュ.simei & "さんは選択できません。")
                    Me.My一覧SelectList1.List(Index).IsChecked = False
                    Return
                End If
            End If
        End If
        Me.m選択対象件数 = 0
        Dim 外数 As Integer = 0
        Dim 自費数 As Integer = 0
        Dim 内数 As Integer = 0
        Dim d外数 As Integer = 0

        For Each item In Me.My一覧SelectList1.Items
            If item.IsChecked Then
                Me.m選択対象件数 += 1
            Else
                外数 += 1
            End If
        Next
        ' For example, 3 checked rows out of 10 give "3名 / 全 10名".
        Me.lbl件数.Text = String.Format("{0}名 / 全 {1}名", Me.m選択対象件数, Me.My一覧SelectList1.Items.Count)
    End Sub

    Private Sub btn全員を選択Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn全員を選択.Click
        ' One button both selects and clears: if its caption contains はずす every row is cleared,
        ' otherwise each row whose user passes is選択可能データ is checked and the rest are cleared.
        Dim is外すProcess As Boolean = 0 < InStr(btn全員を選択.Text, "はずす")

        For Each co As c一覧ComboData In Me.My一覧SelectList1.Items
            Dim [is] = False
            For Each item In Me.表示利用者_リスト
                ' The first list entry with the row's key decides; a row with no matching entry
                ' ends up unchecked.
                If (co.内部キー = item.利用者キャッシュ.PK_Key) Then
                    If is外すProcess = False AndAlso is選択可能データ(item) Then
                        [is] = True
                    End If
                    Exit For
                End If
            Next
            co.IsChecked = [is]
        Next

        ' IsChecked is set directly on the items, so the list is redrawn and then recounted.
        Me.My一覧SelectList1.Refresh()
        Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
    End Sub

    Private Sub btn最初に戻すClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn最初に戻す.Click
        ' Answering No leaves the current checks untouched.
        If MsgBox("最初の選択状態に戻しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If
        For Each co As c一覧ComboData In Me.My一覧SelectList1.Items
            Dim [is] = False
            ' A row is checked only if its key belongs to a user pre-checked by loadData.
            For Each item In Me.m初期表示チェック済み利用者リスト
                If (co.内部キー = item.利用者キャッシュ.PK_Key) Then
                    [is] = True
                    Exit For
                End If
            Next
            co.IsChecked = [is]
        Next

        Me.My一覧SelectList1.Refresh()
        Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
    End Sub

    Private Function is選択可能データ(ByVal item As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet) As Boolean
        ' Holding Shift while this runs makes any user selectable, overriding the record checks
        ' below.
        If My.Computer.Keyboard.ShiftKeyDown Then
            Return True
        End If
        ' A user is selectable when a record of kind 中止, キャンセル, 欠席 or 終了, or failing that 開始, is
        ' found for their key; with none of these they cannot be selected.
        Dim cnt As Integer = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() {en.サービス開始終了記録.中止, en.サービス開始終了記録.キャンセル, en.サービス開始終了記録.欠席, en.サービス開始終了記録.終了}).Count
        If 0 < cnt Then
            Return True
        Else
            Dim cnt開始 As Integer = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() {en.サービス開始終了記録.開始}).Count
            If 0 < cnt開始 Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Function isデフォルト選択可能データ(ByVal item As c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet) As Boolean

        ' A default check needs a 終了 or 開始 record; 中止, キャンセル or 欠席 alone leave the row selectable
        ' but unchecked.
        Dim utyu As Integer = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() {en.サービス開始終了記録.終了}).Count
        If utyu > 0 Then
            Return True
        End If
        Dim cnt開始 As Integer = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Find出欠席記録リスト(item.利用者キャッシュ.PK_Key, New en.サービス開始終了記録() {en.サービス開始終了記録.開始}).Count
        If 0 < cnt開始 Then
            Return True
        End If
        Return False
    End Function

End Class
