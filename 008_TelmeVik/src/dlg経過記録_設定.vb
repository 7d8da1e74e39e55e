' A dialog that edits the 経過記録 phrase master, grouped by the 分類 combo. Load reads each category's
' records into lists kept in collection文例List, in the same order as the combo items, and choosing
' a category points selected文例list at one of those lists. The add, edit, delete and move buttons
' change that list in memory and refresh the bound DataTable through set文例, while deleted stored
' records wait in deleted文例list. Nothing reaches the database until SaveData, which logically
' deletes the queued records under a DB lock and rewrites every record of every category. The text
' box can also show a red placeholder, so its input is read through getText.
Imports System.Text
Public Class dlg経過記録_設定

    '分類ごとの経過記録リスト
    Private collection文例List As New ArrayList()
    ''' <summary>
    ''' Points at one of the lists in collection文例List rather than a copy, so edits made through it
    ''' are what SaveData later writes.
    ''' </summary>
    Private selected文例list As New List(Of cデータ_記録設定_経過記録)
    ''' <summary>
    ''' Stored records removed in any category, kept until SaveData logically deletes them.
    ''' </summary>
    Private deleted文例list As New List(Of cデータ_記録設定_経過記録)
    Private dt As DataTable 'バインド用

    'txtBunreiエリアに入力させるためのテキスト
    Private MSG_入力呼びかけ As String
    'デフォルトで編集したい経過記録
    Private selectedUpdateKey As String 'mainフォームの選択から常に実行されるとは限らない
    ''' <summary>
    ''' Matched against the 分類 combo's 内部キー in Load, and only looked at when selectedUpdateKey is
    ''' non-empty.
    ''' </summary>
    Private FkSentaku As String 'mainフォームの選択から常に実行されるとは限らない

    ''' <summary>
    ''' Both arguments default to empty; with an empty update key, Load shows the first category
    ''' with the empty prompt.
    ''' </summary>
    Public Sub New(Optional ByVal pSelectedUpadateKey As String = "", Optional ByVal pFkSentaku As String = "")
        'mainから呼ばれる場合 必ず登録済みのデータを渡す
        'mainからデフォルト表示内容を指示されていない場合または無効なデータの場合は選択項目の先頭データが表示される
        'mainから呼ばれない場合は選択項目の先頭が表示
        InitializeComponent()
        Me.selectedUpdateKey = pSelectedUpadateKey
        Me.FkSentaku = pFkSentaku

    End Sub

    Private Sub dlg経過記録_設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.txtBunrei.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        '分類コンボセットアップ
        Me.cmb分類._Myヒストリ項目名 = "経過記録_分類"
        Me.cmb分類._Myデータ読込み("", False, True)
        ' The blank entry at index 0 has a Nothing key; it pairs with the empty list added below,
        ' and isBunruiEmpty refuses adding or editing while it is selected.
        Me.cmb分類.ComboBox1.Items.Insert(0, New cComboData(Nothing, Nothing))

        '未設定データセットアップ
        Me.collection文例List.Add(New List(Of cデータ_記録設定_経過記録))

        ' Collects content records whose 選択項目 is null or no longer matches a live 経過記録_分類 entry,
        ' so they can still be shown.
        Dim MI選択項目見つからない経過記録List As List(Of cデータ_記録設定_経過記録) = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_経過記録)("M_記録設定_経過記録", _
             String.Format(" ( [選択項目] IS NULL OR NOT EXISTS(SELECT * FROM M_記録設定_選択項目 AS A WHERE A.[選択項目] = [M_記録設定_経過記録].[選択項目] AND A.[項目名] = '経過記録_分類' AND A.[レコード削除情報] IS NULL ) ) " & _
                     " AND [項目名] = '経過記録_内容' "), "登録seq番号 DESC ", "")

        ' The unset entry and its list are added only when such records exist, and they sit at
        ' index 1 in both the combo and collection文例List.
        If MI選択項目見つからない経過記録List.Count > 0 Then
            Me.collection文例List.Add(MI選択項目見つからない経過記録List)
            Me.cmb分類.ComboBox1.Items.Insert(1, New cComboData("未設定(登録はできません)", Nothing))
        End If

        '分類ごとの経過記録を読込む
        '分類コンボ初期化後に読込
        For Each item As cComboData In Me.cmb分類.ComboBox1.Items
            ' Keyless entries (the blank one and the unset one) are skipped because their lists
            ' were already added above, which keeps each list at the same position as its combo
            ' item.
            If (item.内部キー Is Nothing) Then
                Continue For
            End If
            Dim 経過記録List As List(Of cデータ_記録設定_経過記録) = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_経過記録)("M_記録設定_経過記録", _
                 String.Format(" [選択項目] = {0} AND [項目名] = '経過記録_内容' ", item.内部キー), "登録seq番号 DESC", "")
            Me.collection文例List.Add(経過記録List)
        Next

        '場所コンボセットアップ
        Me.cmb場所._Myヒストリ項目名 = "経過記録_場所"
        Me.cmb場所._Myデータ読込み("", False, True)
        Me.cmb場所.ComboBox1.Items.Insert(0, New cComboData(Nothing, Nothing))

        'バインドするデータソースのセットアップ
        dt = New DataTable()
        dt.Columns.Add(New DataColumn("経過記録内容"))
        dt.Columns.Add(New DataColumn("場所"))

        'DataGridVIew 表示設定
        Me.lbBunrei.ColumnHeadersVisible = True
        Me.lbBunrei.RowHeadersVisible = False '左側アイコン非表示
        Me.lbBunrei.AllowUserToAddRows = False '行の追加を無効
        Me.lbBunrei.AllowUserToResizeColumns = False '列サイズ固定
        Me.lbBunrei.AllowUserToResizeRows = False '行サイズ固定
        Me.lbBunrei.SelectionMode = Windows.Forms.DataGridViewSelectionMode.FullRowSelect '行を選択
        Me.lbBunrei.MultiSelect = False '複数選択を無効
        Me.lbBunrei.ReadOnly = True '読込専用（セルを無効化ではないので注意）

        ' The grid columns come from dt, so Columns(0) is 経過記録内容 and Columns(1) is 場所.
        Me.lbBunrei.DataSource = dt
        Me.lbBunrei.Columns(0).Width = 340
        Me.lbBunrei.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.lbBunrei.Columns(1).Width = 150
        Me.lbBunrei.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        '入力欄にあわせてテキストフォント
        Me.lbBunrei.DefaultCellStyle.Font = txtBunrei.Font

        'UIの先頭項目設定
        If (Me.cmb分類.ComboBox1.Items.Count > 0) Then
            ' Selecting the first entry is expected to raise the category-change handler, which
            ' points selected文例list at the matching list before the lookup below reads it.
            Me.cmb分類.ComboBox1.SelectedIndex = 0
        End If
        If (Me.lbBunrei.Rows.Count > 0) Then
            Me.lbBunrei.CurrentCell = Nothing
        End If
        Me.btn保存.Enabled = False

        '入力欄呼びかけテキスト
        MSG_入力呼びかけ = String.Format("ここに{0}を入力してください", "経過記録内容")

        '初期表示処理
        Dim isExistTargetRecord As Boolean = False
        If Not selectedUpdateKey = "" Then
            '選択コンボを設定
            For i As Integer = 1 To Me.cmb分類.ComboBox1.Items.Count - 1
                ' The search starts at 1 so the blank entry is never matched; if FkSentaku matches
                ' nothing, the category stays at index 0.
                If Me.FkSentaku = CType(Me.cmb分類.ComboBox1.Items(i), cComboData).内部キー Then
                    Me.cmb分類.ComboBox1.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        If Not selectedUpdateKey = "" Then
            '経過記録を表示
            For i As Integer = 0 To Me.selected文例list.Count - 1
                Dim keika As cデータ_記録設定_経過記録 = selected文例list(i)
                ' A record's index in selected文例list equals its grid row, because set文例 adds one
                ' row per list item in order.
                If selectedUpdateKey = keika.更新キー Then
                    isExistTargetRecord = True
                    Me.lbBunrei.CurrentCell = Me.lbBunrei(0, i)
                    Me.setDataFromGrid()
                    Me.controlButton()
                    Exit For
                End If
            Next
        End If

        If Not isExistTargetRecord Then
            Me.setText("")
            Me.controlButton()
        End If

    End Sub

    '分類コンボが選択されるタイミング
    '初期化時 / ユーザー操作時
    Private Sub cmb分類__MySelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb分類._MySelectedValueChanged

        ' The typed text and the place index are captured before the grid is rebuilt and restored
        ' afterwards, so switching category keeps the user's input.
        Dim idx As Integer = Me.cmb場所.ComboBox1.SelectedIndex
        Dim con As String = getText()

        dt.Clear()
        Me.selected文例list = collection文例List(Me.cmb分類.ComboBox1.SelectedIndex)
        Me.set文例()
        Me.lbBunrei.CurrentCell = Nothing

        setText(con)
        Me.controlButton()
        Me.cmb場所.ComboBox1.SelectedIndex = idx

    End Sub

    Private Sub lbBunrei_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBunrei.SelectionChanged
        setDataFromGrid()
        controlButton()
    End Sub

    Private Sub setDataFromGrid()
        If Me.lbBunrei.CurrentCell Is Nothing Then
            Exit Sub
        End If
        ' Stored text is decoded for display, and the grid row index is used directly as the list
        ' index.
        setText(fc.s文字関係.DecodeChar(selected文例list(Me.lbBunrei.CurrentCell.RowIndex).文例, True))
        ' The place is reset to the blank first entry before the record's place is applied.
        Me.cmb場所.ComboBox1.SelectedIndex = 0
        Me.cmb場所._Myデータ取得または設定 = selected文例list(Me.lbBunrei.CurrentCell.RowIndex).場所
    End Sub


    Private Sub btn新規_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn新規.Click
        If (getText().Trim() = "") Then
            Exit Sub
        End If

        If (isBunruiEmpty()) Then
            Exit Sub
        End If

        ' -1 matches no index, so every record in the category is compared.
        If (isDuplicate(getText(), -1)) Then
            showDuplicateAlert()
            Exit Sub
        End If

        '新規登録
        Dim rec As New cデータ_記録設定_経過記録()
        rec.文例 = getText()
        If Not Me.cmb場所.ComboBox1.SelectedItem Is Nothing Then
            rec.場所 = CType(Me.cmb場所.ComboBox1.SelectedItem, cComboData).ToString()
        Else
            rec.場所 = Nothing
        End If
        rec.選択項目 = CType(Me.cmb分類.ComboBox1.SelectedItem, cComboData).内部キー
        ' New records go to the top; SaveData gives the top record the highest 登録seq番号, and lists
        ' load by 登録seq番号 DESC, so this order survives a reload. 更新キー is not set here, and
        ' SaveData decides on an insert by comparing it with "".
        Me.selected文例list.Insert(0, rec)
        Me.set文例()
        Me.btn保存.Enabled = True

        setText("")
        Me.controlButton()

    End Sub

    Private Sub btn編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn編集.Click

        '選択項目が空の場合終了
        If (isBunruiEmpty()) Then
            Exit Sub
        End If

        '経過記録が空の場合終了
        If (getText().Trim() = "") Then
            Exit Sub
        End If

        ' Passing the row's own index lets an edit keep its own text while still rejecting text
        ' that another record uses.
        Dim selectedIndex = Me.lbBunrei.CurrentRow.Index

        '経過記録が重複の場合終了
        If (isDuplicate(getText(), selectedIndex)) Then
            showDuplicateAlert()
            Exit Sub
        End If

        If Me.lbBunrei.CurrentRow.Index > -1 Then
            '編集 更新キーに変わりはない
            Me.selected文例list(Me.lbBunrei.CurrentRow.Index).文例 = getText()
            If Not Me.cmb場所.ComboBox1.SelectedItem Is Nothing Then
                Me.selected文例list(Me.lbBunrei.CurrentRow.Index).場所 = CType(Me.cmb場所.ComboBox1.SelectedItem, cComboData).ToString()
            Else
                Me.selected文例list(Me.lbBunrei.CurrentRow.Index).場所 = Nothing
            End If

            Me.set文例()
            Me.lbBunrei.CurrentCell = Me.lbBunrei.Item(0, selectedIndex)

            setDataFromGrid()
            Me.btn保存.Enabled = True
            controlButton()
        End If
        
    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        Dim idx As Integer = Me.lbBunrei.CurrentRow.Index

        If Me.lbBunrei.CurrentRow.Index > -1 Then
            '経過記録 削除
            If Not Me.selected文例list(Me.lbBunrei.CurrentRow.Index).更新キー = "" Then
                Me.deleted文例list.Add(Me.selected文例list(Me.lbBunrei.CurrentRow.Index))
            End If

            Me.selected文例list.RemoveAt(Me.lbBunrei.CurrentRow.Index)
            Me.set文例()
            If Me.lbBunrei.Rows.Count > 0 Then
                ' The selection moves to the previous row, or to the top: deleting row 3 selects
                ' row 2, and deleting row 0 selects the new row 0.
                Me.lbBunrei.CurrentCell = Me.lbBunrei.Item(0, Math.Max(idx - 1, 0))
            End If
            Me.btn保存.Enabled = True

            If Me.lbBunrei.Rows.Count = 0 Then
                setText("")
            End If
            controlButton()
        End If
    End Sub

    Private Sub btn上_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上.Click
        moveRow(-1)
    End Sub

    Private Sub btn下_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下.Click
        moveRow(1)
    End Sub

    ''' <summary>
    ''' distance is -1 for up and 1 for down.
    ''' </summary>
    Private Sub moveRow(ByVal distance As Integer)

        ' Asks first when the box holds text that no record in this category has with the same
        ' place, because setDataFromGrid below overwrites the box.
        If Not isSkipTextBoxText_移動時() Then
            Exit Sub
        End If

        Dim idx As Integer = Me.lbBunrei.CurrentRow.Index

        ' Example: with 4 records, moving row 3 down gives 4, which is not below Count, so nothing
        ' moves, but controlButton still runs.
        If idx + distance > -1 AndAlso idx + distance < selected文例list.Count Then
            Dim obj As cデータ_記録設定_経過記録 = selected文例list(idx)
            selected文例list.RemoveAt(idx)
            selected文例list.Insert(idx + distance, obj)
            Me.set文例()
            Me.lbBunrei.CurrentCell = Me.lbBunrei.Item(0, idx + distance)
            Me.btn保存.Enabled = True

            setDataFromGrid()
        End If
        controlButton()
    End Sub

    ''' <summary>
    ''' Rebuilds dt from selected文例list, one row per record in list order, so grid row i is list
    ''' item i.
    ''' </summary>
    Private Sub set文例()
        Me.dt.Clear()
        For Each i As cデータ_記録設定_経過記録 In Me.selected文例list
            Dim r As DataRow = Me.dt.NewRow()
            r(0) = fc.s文字関係.DecodeChar(i.文例, True)
            ' The place column is filled only when the decoded place equals the text of some 場所
            ' combo item; otherwise the cell stays empty.
            For idx As Integer = 0 To Me.cmb場所.ComboBox1.Items.Count - 1
                If CType(Me.cmb場所.ComboBox1.Items(idx), cComboData).ToString() = fc.s文字関係.DecodeChar(i.場所, True) Then
                    r(1) = fc.s文字関係.DecodeChar(i.場所, True)
                End If
            Next
            Me.dt.Rows.Add(r)

        Next
        ' The selection is cleared; callers that need a selected row set CurrentCell again
        ' afterwards.
        Me.lbBunrei.CurrentCell = Nothing

        controlButton()
    End Sub

    ''' <summary>
    ''' Recomputes each button's enabled state from the text box, the grid selection and the
    ''' category. It is called after every change, because TextChanged ignores text set by code.
    ''' </summary>
    Private Sub controlButton()
        '入力がないのに登録ボタンが有効になるケースを除外
        If (getText().Trim() = "") Then
            Me.btn新規.Enabled = False
        Else
            Me.btn新規.Enabled = True
        End If

        Dim hasSelection As Boolean = Not Me.lbBunrei.CurrentCell Is Nothing

        '未選択は編集ボタンは押せない
        If hasSelection AndAlso Not getText().Trim() = "" Then
            Me.btn編集.Enabled = True
        ElseIf Me.cmb分類.ComboBox1.SelectedIndex = 1 AndAlso CType(Me.cmb分類.ComboBox1.SelectedItem, cComboData).内部キー = "" AndAlso Not getText().Trim() = "" Then
            Me.btn編集.Enabled = True
        Else
            Me.btn編集.Enabled = False
        End If

        Me.btn削除.Enabled = hasSelection

        ' Up needs a row above and down needs a row below; AndAlso keeps RowIndex from being read
        ' when nothing is selected.
        Me.btn上.Enabled = hasSelection AndAlso Me.lbBunrei.CurrentCell.RowIndex > 0
        Me.btn下.Enabled = hasSelection AndAlso Me.lbBunrei.CurrentCell.RowIndex < Me.lbBunrei.Rows.Count - 1


    End Sub

    Private Sub btn保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn保存.Click

        If (Not isContainAuthority()) Then
            showAuthorityError()
            Exit Sub
        End If

        '現在の入力中テキストが登録のみされてない場合
        If Not isSkipTextBoxText_保存時() Then
            Exit Sub
        End If

        SaveData()
        ' SaveData disables 保存 only after a full success, so the dialog closes only then and stays
        ' open after a failure message.
        If Not Me.btn保存.Enabled Then Me.Close()

    End Sub

    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click

        ' The question appears only when unsaved changes exist and the user may save them;
        ' otherwise the dialog closes with Cancel and in-memory changes are dropped.
        If Me.btn保存.Enabled AndAlso isContainAuthority() Then
            Dim msgResult As MsgBoxResult = MsgBox("現在のデータを保存しますか？", MsgBoxStyle.YesNoCancel)
            If msgResult = MsgBoxResult.Yes Then
                If isSkipTextBoxText_保存時() Then
                    SaveData()
                    If Not Me.btn保存.Enabled Then Me.Close()
                Else
                    Exit Sub
                End If
            ElseIf msgResult = MsgBoxResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            Else
                Exit Sub
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Function isContainAuthority() As Boolean
        ' Rights come from the login id "admin" or from a staff record with the master-management
        ' flag.
        Dim ret As Boolean = LCase("admin") = PropRes.LoginUserId OrElse _
                             mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_マスタ管理
        Return ret
    End Function

    Private Sub showAuthorityError()
        MsgBox("選択項目・テンプレートを管理する権限がありません。")
    End Sub

    Private Function isSkipTextBoxText_保存時() As Boolean
        ' Text that already matches a record (case and width ignored) counts as registered, so
        ' only new text raises the question, and No stops the save.
        If Not getText().Trim() = "" AndAlso Not isDuplicate(getText(), -1) Then
            Dim ret As MsgBoxResult = MsgBox("最後の入力内容が未登録です。" & System.Environment.NewLine & _
                         "このまま保存しますか？", MsgBoxStyle.YesNo)

            If ret = MsgBoxResult.Yes Then
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If
        
    End Function
    Private Function isSkipTextBoxText_移動時() As Boolean
        ' Unlike the save check, this also compares the place, so the same text under a different
        ' place still prompts.
        If Not getText().Trim() = "" AndAlso Not isDuplicateWithLocation(getText(), Me.cmb場所.ComboBox1.Text, -1) Then
            Dim ret As MsgBoxResult = MsgBox("最後の入力内容が未登録です。" & System.Environment.NewLine & _
                         "このまま上下へ移動しますか？", MsgBoxStyle.YesNo)

            If ret = MsgBoxResult.Yes Then
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If

    End Function

    Private Sub SaveData()

        Dim isSuccess As Boolean = False
        Dim cAdo_Lock As cAdo = Nothing

        Try
            ' The deletions use this lock connection; Finally unlocks after success and cancels
            ' the lock after any exception.
            cAdo_Lock = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

            For Each x As cデータ_記録設定_経過記録 In deleted文例list
                If Not x.更新キー = "" Then
                    cAdo_Lock.GetRs_Update("M_記録設定_経過記録", String.Format(" [更新キー] = '{0}' ", x.更新キー))
                    x.DeleteData_Ado(cAdo_Lock) '論理削除
                End If
            Next

            ' Every list is rewritten, not only changed ones, including the empty list at index 0
            ' and the unset list.
            For i As Integer = 0 To collection文例List.Count - 1
                Dim lst As List(Of cデータ_記録設定_経過記録) = collection文例List(i)
                Dim cnt As Integer = lst.Count
                For Each x As cデータ_記録設定_経過記録 In lst
                    ' A record with an empty 更新キー is inserted; any other record is updated.
                    Dim isInsert As Boolean = x.更新キー = ""

                    ' Text is wrapped into lines of at most 26 characters before saving.
                    x.文例 = getLine(x.文例)
                    x.項目名 = "経過記録_内容"
                    ' Sequence numbers count down from the list size: a list of 3 is saved as 3,
                    ' 2, 1, so a reload by 登録seq番号 DESC restores the on-screen order.
                    x.登録seq番号 = cnt '日付降順のため登録件数の逆順としてmax数値を設定
                    ' The category is reassigned from the keyed combo item at the same index, relying on
                    ' the alignment set up in Load.
                    If CType(cmb分類.ComboBox1.Items(i), cComboData).内部キー IsNot Nothing Then
                        x.選択項目 = CType(cmb分類.ComboBox1.Items(i), cComboData).内部キー
                    End If
                    x.SaveData(isInsert, "M_記録設定_経過記録", "")
                    cnt = cnt - 1
                Next
            Next

            isSuccess = True
            ' A disabled 保存 tells both callers that the save worked, and they then close the
            ' dialog.
            Me.btn保存.Enabled = False
        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            If isSuccess Then
                mLock.UnLockDB(cAdo_Lock, "", Nothing)
            Else
                mLock.CancelLockDB(cAdo_Lock)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Decodes the text, splits it on NewLine and breaks each line longer than 26 characters into
    ''' 26-character pieces joined by NewLine; for example, a 60-character line becomes 26, 26 and
    ''' 8. A line of exactly 26 characters is kept whole.
    ''' </summary>
    Private Function getLine(ByVal _str As String) As String
        Dim bunreiList As String() = Split(fc.s文字関係.DecodeChar(_str, True), System.Environment.NewLine)
        Dim bunrei_出力用 As StringBuilder = New StringBuilder()
        Dim isFirstLine As Boolean = True

        For Each str As String In bunreiList

            If (Not isFirstLine) Then
                bunrei_出力用.Append(System.Environment.NewLine)
            Else
                isFirstLine = False
            End If

            If (str.Length > 26) Then
                Dim isLineHead As Boolean = True
                Dim tmpStr As String = str
                While tmpStr.Length > 0
                    Dim currentLineLength As Integer = Math.Min(26, tmpStr.Length)
                    If (Not isLineHead) Then
                        bunrei_出力用.Append(System.Environment.NewLine)
                    Else
                        isLineHead = False
                    End If
                    bunrei_出力用.Append(tmpStr.Substring(0, currentLineLength))
                    ' When the remainder fits on one line, the loop ends here instead of taking an
                    ' empty Substring.
                    If (currentLineLength < tmpStr.Length) Then
                        tmpStr = tmpStr.Substring(currentLineLength, tmpStr.Length - currentLineLength)
                    Else
                        Exit While
                    End If
                End While
            Else
                bunrei_出力用.Append(str)
            End If
        Next

        Return bunrei_出力用.ToString()
    End Function

    Private Sub txtBunrei_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBunrei.TextChanged
        'ユーザーによる入力でなく呼びかけ設定で変更された値のときは処理を抜ける
        If Not txtBunrei.Focused Then
            Exit Sub
        End If

        controlButton()
        
    End Sub

    Private Sub btnクリア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setText("")
        controlButton()
    End Sub

    '重複チェック 新規時・編集時（自身を除外してチェック）
    Private Function isDuplicate(ByVal str As String, ByVal index As Integer) As Boolean
        ' Both sides are lowercased and converted to narrow width, so full-width "ＡＢＣ" equals
        ' "abc"; index names the row to ignore, and -1 ignores none.
        str = StrConv(LCase(str), VbStrConv.Narrow, 0)
        For i As Integer = 0 To selected文例list.Count - 1
            Dim tmp As cデータ_記録設定_経過記録 = selected文例list.Item(i)
            Dim targetStr As String = fc.s文字関係.DecodeChar(StrConv(LCase(tmp.文例), VbStrConv.Narrow, 0), True)

            If str = targetStr AndAlso Not i = index Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Function isDuplicateWithLocation(ByVal bunreiStr As String, ByVal locationStr As String, ByVal index As Integer) As Boolean
        bunreiStr = StrConv(LCase(bunreiStr), VbStrConv.Narrow, 0)
        locationStr = StrConv(LCase(locationStr), VbStrConv.Narrow, 0)
        For i As Integer = 0 To selected文例list.Count - 1
            Dim tmp As cデータ_記録設定_経過記録 = selected文例list.Item(i)
            Dim targetbunreiStr As String = fc.s文字関係.DecodeChar(StrConv(LCase(tmp.文例), VbStrConv.Narrow, 0), True)
            Dim targetLocationStr As String = fc.s文字関係.DecodeChar(StrConv(LCase(tmp.場所), VbStrConv.Narrow, 0), True)
            If bunreiStr = targetbunreiStr AndAlso locationStr = targetLocationStr AndAlso Not i = index Then
                Return True
            End If
        Next
        Return False

    End Function

    Private Sub showDuplicateAlert()
        MsgBox("登録済みの文例です。")
    End Sub

    Private Function isBunruiEmpty() As Boolean
        ' A Nothing key marks the blank and unset entries; the alert is shown here, so callers
        ' only need to exit.
        If CType(Me.cmb分類.ComboBox1.SelectedItem, cComboData).内部キー Is Nothing Then
            showBunruiEmptyAlert()
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub showBunruiEmptyAlert()
        MsgBox("分類を選択してください。")
    End Sub

    Private Sub txtBunrei_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBunrei.Enter

        ' Red text means the placeholder is showing; it is cleared on entry, and because the box
        ' now has focus, setText does not put the prompt back.
        If txtBunrei.ForeColor = Color.Red Then
            txtBunrei.Focus()
            setText("")
        End If

    End Sub

    Private Sub txtBunrei_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBunrei.Leave

        set入力呼びかけ()

    End Sub

    Private Sub set入力呼びかけ()
        ' The red colour is what getText checks, so the placeholder is never read as input.
        If txtBunrei.Text.Trim() = "" Then
            txtBunrei.Text = MSG_入力呼びかけ
            txtBunrei.ForeColor = Color.Red
        End If
    End Sub

    Private Sub setText(ByVal str As String)
        txtBunrei.Text = str
        txtBunrei.ForeColor = Color.Black

        ' The prompt appears only when the box is not focused, so clearing it while the user types
        ' leaves it empty.
        If str = "" And Not txtBunrei.Focused Then
            set入力呼びかけ()
        End If
    End Sub

    Private Function getText() As String
        ' Any colour other than black means the placeholder, which reads as empty.
        If txtBunrei.ForeColor = Color.Black Then
            Return txtBunrei.Text
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Refills the text box when a cell is entered, in addition to the SelectionChanged handler.
    ''' </summary>
    Private Sub lbBunrei_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lbBunrei.CellEnter

        setDataFromGrid()
        controlButton()

    End Sub

    ''' <summary>
    ''' Clearing empties the box, or shows the prompt when the box is unfocused, and controlButton
    ''' then disables 新規 and 編集.
    ''' </summary>
    Private Sub btnクリア_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnクリア.Click
        setText("")
        controlButton()
    End Sub
End Class
