''' <summary>
''' Edits the list of choice values stored in table M_記録設定_選択項目 for one item name. On load the
''' item's rows are read, newest sequence first, into array分類list, which is the working copy; after
''' every add, edit, delete or move, set分類 rebuilds the DataTable bound to the grid lbBunrui from
''' it. Removed rows that already exist in the database wait in deleted分類list until saving. SaveData
''' deletes those rows first and then writes every remaining entry with a descending sequence number
''' under a database lock. The dialog closes after saving only once a successful save has disabled
''' btn保存, so that button's Enabled state serves as the unsaved-changes flag.
''' </summary>
Public Class dlg初期値情報_選択肢_設定

    ''' <summary>
    ''' Entries in display order; grid row i always matches item i because set分類 adds rows in list
    ''' order.
    ''' </summary>
    Private array分類list As New List(Of cデータ_記録設定_選択項目)
    ''' <summary>
    ''' Holds only removed entries with a non-empty 更新キー; unsaved new entries that are removed are
    ''' simply dropped.
    ''' </summary>
    Private deleted分類list As New List(Of cデータ_記録設定_選択項目)

    ''' <summary>
    ''' Used both as the filter when loading and as the 項目名 written onto every saved row.
    ''' </summary>
    Private 取得項目名 As String
    Private 表示項目名 As String

    Private dt As DataTable

    '入力呼びかけの文言
    Private MSG_入力呼びかけ As String
    ''' <summary>
    ''' When non-empty, the row whose 更新キー equals this value is selected on load.
    ''' </summary>
    Dim selectedUpdateKey As String
    ''' <summary>
    ''' Becomes the text box limit and selects one of three layouts: above 20, 11 to 20, or 10 and
    ''' under.
    ''' </summary>
    Dim maxLength As Integer
    ''' <summary>
    ''' Shows or hides the 履歴 column and makes the grid 60 pixels wider when it is shown.
    ''' </summary>
    Dim isHistoryContain As Boolean


    Public Sub New(ByVal p項目名 As String, ByVal p表示項目名 As String, Optional ByVal pSelectedUpadateKey As String = "", Optional ByVal pMaxLength As Integer = 10, Optional ByVal pIsHistoryContain As Boolean = True)
        Call MyBase.new()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        取得項目名 = p項目名
        表示項目名 = p表示項目名
        selectedUpdateKey = pSelectedUpadateKey
        maxLength = pMaxLength
        isHistoryContain = pIsHistoryContain

    End Sub

    Private Sub dlg初期値情報_選択肢_設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = 表示項目名

        ' Save starts disabled; every edit enables it and only a successful SaveData disables it
        ' again.
        btn保存.Enabled = False
        txtBunrui.MaxLength = maxLength
        txtBunrui.ImeMode = Windows.Forms.ImeMode.Hiragana

        'データソースをDataTableに設定
        dt = New DataTable()
        ' Column 0 holds decoded display text and column 1 the history marker; the layout code
        ' below addresses them by position.
        dt.Columns.Add(New DataColumn("取得項目名"))
        dt.Columns.Add(New DataColumn("履歴"))

        lbBunrui.ColumnHeadersVisible = False
        lbBunrui.RowHeadersVisible = False

        lbBunrui.AllowUserToAddRows = False
        lbBunrui.AllowUserToResizeColumns = False
        lbBunrui.AllowUserToResizeRows = False
        lbBunrui.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        lbBunrui.MultiSelect = False
        lbBunrui.ReadOnly = True

        lbBunrui.DataSource = dt

        '最大文字数に応じて画面デザインの変更
        If maxLength > 20 Then
            txtBunrui.Width = 310
            ' For example, with history shown the width is 390 = 310 text column + 60 history
            ' column + 20 margin, and 330 without it.
            lbBunrui.Size = New Size(IIf(isHistoryContain, 390, 330), 260)
            lbBunrui.Columns(0).Width = 310
            lbBunrui.Columns(1).Width = 60
            pnl画面.Width = 600

            btn新規.Location = New Point(460, 30)
            btn編集.Location = New Point(460, 60)
            btn上.Location = New Point(460, 110)
            btn下.Location = New Point(460, 140)
            btn削除.Location = New Point(460, 330)
            btn保存.Location = New Point(420, 420)
            btnキャンセル.Location = New Point(520, 420)
            Me.Size = New Size(640, 500)
        ElseIf maxLength > 10 Then
            txtBunrui.Width = 260
            lbBunrui.Size = New Size(IIf(isHistoryContain, 340, 280), 260)
            lbBunrui.Columns(0).Width = 260
            lbBunrui.Columns(1).Width = 60
            pnl画面.Width = 600

            btn新規.Location = New Point(430, 30)
            btn編集.Location = New Point(430, 60)
            btn上.Location = New Point(430, 110)
            btn下.Location = New Point(430, 140)
            btn削除.Location = New Point(430, 330)
            btn保存.Location = New Point(390, 420)
            btnキャンセル.Location = New Point(490, 420)
            Me.Size = New Size(640, 500)
        Else
            txtBunrui.Width = 200
            lbBunrui.Size = New Size(IIf(isHistoryContain, 280, 220), 260)
            lbBunrui.Columns(0).Width = 200
            lbBunrui.Columns(1).Width = 60
            pnl画面.Width = 520

            btn新規.Location = New Point(350, 30)
            btn編集.Location = New Point(350, 60)
            btn上.Location = New Point(350, 110)
            btn下.Location = New Point(350, 140)
            btn削除.Location = New Point(350, 330)
            btn保存.Location = New Point(310, 420)
            btnキャンセル.Location = New Point(410, 420)
            Me.Size = New Size(550, 500)
        End If

        '入力履歴を表示または非表示にする処理
        lbBunrui.Columns(1).Visible = isHistoryContain

        ' Quotes in the item name are doubled before being embedded in the filter. The descending
        ' order matches SaveData, which gives the first entry the highest number, so the saved
        ' order reappears on reopen.
        array分類list = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_選択項目)( _
            "M_記録設定_選択項目", _
            String.Format(" [項目名] = '{0}' ", Replace(取得項目名, "'", "''")), "登録seq番号 DESC", "")

        'メモリ上のarrayにデータが存在すれば
        set分類()

        ' Starts with no current row unless selectedUpdateKey matches one below.
        lbBunrui.CurrentCell = Nothing

        ' Must be set before setText("") below, which may display it as the placeholder.
        MSG_入力呼びかけ = String.Format("ここに{0}を入力してください", 表示項目名)

        Dim isonceSelected As Boolean = False

        'selectedUpdateKeyが存在する場合、
        'selectedUpdateKeyに基づいたレコードが初期選択
        If selectedUpdateKey <> "" Then
            For i As Integer = 0 To array分類list.Count - 1
                Dim wk_cデータ As cデータ_記録設定_選択項目 = array分類list.Item(i)
                If selectedUpdateKey = wk_cデータ.更新キー Then
                    isonceSelected = True
                    ' List index i is used directly as the grid row index.
                    Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, i)
                    setDataFromGrid()
                    controlButton()
                    Exit For
                End If
            Next

        End If

        ' With no match the box is emptied and focus goes to cancel, so the prompt shows until the
        ' user enters the box.
        If Not isonceSelected Then
            setText("")
            controlButton()

            Me.btnキャンセル.Select()
        End If
    End Sub

    Private Sub lbBunrei_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbBunrui.SelectionChanged
        setDataFromGrid()
        controlButton()
    End Sub

    Private Sub setDataFromGrid()
        If Me.lbBunrui.CurrentCell Is Nothing Then
            Return
        End If
        ' Reads grid column 0, i.e. the decoded text, not the stored 値.
        setText(Me.lbBunrui.Item(0, Me.lbBunrui.CurrentCell.RowIndex).Value.ToString)
    End Sub

    Private Sub btn新規_Click(sender As Object, e As EventArgs) Handles btn新規.Click
        ' getText returns "" while the prompt is shown, so the prompt itself can never be added.
        If getText.Trim = "" Then
            Return
        End If
        '重複の場合は、アラートを表示
        If isDuplicate(getText(), -1) Then
            '重複の場合は、アラートを表示して処理を中止
            showAlert()
            Return
        End If
        Dim wk分類 As New cデータ_記録設定_選択項目
        ' 値 is kept in encoded form; set分類 decodes it for display and isDuplicate decodes it for
        ' comparison.
        wk分類.値 = fc.s文字関係.EncodeChar(getText(), True)

        ' New entries go to the top and have no 更新キー, so SaveData inserts them as new rows.
        array分類list.Insert(0, wk分類)
        set分類()

        btn保存.Enabled = True

        lbBunrui.CurrentCell = Nothing
        txtBunrui.Focus()
        setText("")
        controlButton()
        ' Moving focus away raises txtBunrui.Leave, which puts the prompt back into the now-empty
        ' box.
        btnキャンセル.Focus()
    End Sub

    Private Sub btn編集_Click(sender As Object, e As EventArgs) Handles btn編集.Click
        If getText.Trim = "" Then
            Return
        End If

        Dim 行 As Integer = Me.lbBunrui.CurrentCell.RowIndex

        '重複の場合は、アラートを表示して処理を中止
        If isDuplicate(getText(), 行) Then
            showAlert()
            Return
        End If

        If Me.lbBunrui.CurrentCell.RowIndex > -1 Then

            ' Only 値 changes; the existing 更新キー is kept, so saving updates the stored row.
            array分類list.Item(Me.lbBunrui.CurrentCell.RowIndex).値 = fc.s文字関係.EncodeChar(getText(), True)
            set分類()
            ' Rebuilding the DataTable loses the current cell, so the same row is selected again.
            lbBunrui.CurrentCell = lbBunrui.Item(0, 行)
            btn保存.Enabled = True

            setDataFromGrid()
            controlButton()
        End If
    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click

        Dim 行 As Integer = Me.lbBunrui.CurrentCell.RowIndex

        If Me.lbBunrui.CurrentCell.RowIndex > -1 Then

            ' Only rows already in the database need a delete at save time.
            If array分類list.Item(Me.lbBunrui.CurrentCell.RowIndex).更新キー <> "" Then
                deleted分類list.Add(array分類list.Item(Me.lbBunrui.CurrentCell.RowIndex))
            End If

            array分類list.RemoveAt(Me.lbBunrui.CurrentCell.RowIndex)
            set分類()
            If lbBunrui.Rows.Count > 0 Then
                ' The previous row becomes selected; for example, deleting row 3 selects row 2 and
                ' deleting row 0 selects the new row 0.
                Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, Math.Max(行 - 1, 0))
            End If
            btn保存.Enabled = True

            If lbBunrui.Rows.Count = 0 Then
                setText("")
            End If
            controlButton()
        End If

    End Sub

    Private Sub btn上_Click(sender As Object, e As EventArgs) Handles btn上.Click

        ' The up button is enabled only when the row index is above 0, so 行 - 1 stays in range.
        Dim 行 As Integer = Me.lbBunrui.CurrentCell.RowIndex
        Dim 選択中分類 As cデータ_記録設定_選択項目 = array分類list.Item(行)

        ' Moving reloads the text box from the grid, which would overwrite typed text that has not
        ' been added yet.
        If Not isSkipTextBoxText_移動時() Then
            Return
        End If

        array分類list.RemoveAt(行)
        array分類list.Insert(行 - 1, 選択中分類)
        set分類()
        Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, 行 - 1)
        btn保存.Enabled = True
        setDataFromGrid()
        controlButton()
    End Sub

    Private Sub btn下_Click(sender As Object, e As EventArgs) Handles btn下.Click

        ' The down button is enabled only below the last row, so 行 + 1 stays in range.
        Dim 行 As Integer = Me.lbBunrui.CurrentCell.RowIndex
        Dim 選択中分類 As cデータ_記録設定_選択項目 = array分類list.Item(行)

        If Not isSkipTextBoxText_移動時() Then
            Return
        End If

        array分類list.RemoveAt(行)
        array分類list.Insert(行 + 1, 選択中分類)
        set分類()
        Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, 行 + 1)
        btn保存.Enabled = True
        setDataFromGrid()
        controlButton()

    End Sub

    Private Sub set分類()
        dt.Clear()
        For Each 分類 As cデータ_記録設定_選択項目 In array分類list
            Dim wkRow As DataRow = dt.NewRow()
            wkRow(0) = fc.s文字関係.DecodeChar(分類.値, True)
            ' 履歴情報 0 shows a blank cell; any other value shows the 入力履歴 marker.
            If 分類.履歴情報 = 0 Then
                wkRow(1) = ""
            Else
                wkRow(1) = "入力履歴"
            End If
            dt.Rows.Add(wkRow)
        Next
        controlButton()
    End Sub

    ''' <summary>
    ''' For example, with 3 rows and row 2 selected, up is enabled and down is disabled; add and
    ''' edit also require non-prompt text.
    ''' </summary>
    Private Sub controlButton()
        btn新規.Enabled = getText().Trim() <> ""
        Dim is操作対象行が選択されている = (Me.lbBunrui.CurrentCell IsNot Nothing)
        btn編集.Enabled = (is操作対象行が選択されている AndAlso getText().Trim() <> "")
        btn削除.Enabled = is操作対象行が選択されている
        btn上.Enabled = (is操作対象行が選択されている AndAlso Me.lbBunrui.CurrentCell.RowIndex > 0)
        btn下.Enabled = (is操作対象行が選択されている AndAlso Me.lbBunrui.CurrentCell.RowIndex < Me.lbBunrui.Rows.Count - 1)
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click

        ' The authority check comes before the unsaved-text prompt.
        If Not isContainAuthority() Then
            showAuthorityError()
            Return
        End If

        If Not isSkipTextBoxText_保存時() Then
            Return
        End If

        SaveData()
        ' A failed save leaves btn保存 enabled, so the dialog stays open.
        If Not btn保存.Enabled Then
            Close()
        End If

    End Sub

    Private Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click

        '保存されていない場合、確認メッセージを表示する
        If btn保存.Enabled AndAlso isContainAuthority() Then
            Dim dlgRet As MsgBoxResult = MsgBox("現在のデータを保存しますか？", MsgBoxStyle.YesNoCancel)
            If dlgRet = MsgBoxResult.Yes Then
                If isSkipTextBoxText_保存時() Then
                    SaveData()
                    If Not btn保存.Enabled Then
                        Me.Close()
                    End If
                End If
            ElseIf dlgRet = MsgBoxResult.No Then
                'DialogResultをキャンセルにする
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        Else
            'DialogResultをキャンセルにする
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Function isContainAuthority() As Boolean
        ' Grants access to the user id "admin" or to staff whose record has the master-management
        ' permission.
        Return LCase("admin") = PropRes.LoginUserId OrElse mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_マスタ管理
    End Function

    Private Sub showAuthorityError()
        Dim strMsg As String = "選択項目・テンプレートを管理する権限がありません。"
        MsgBox(strMsg)
    End Sub

    Private Function isSkipTextBoxText_保存時() As Boolean
        ' Warns when the box holds text that is not already in the list; a duplicate counts as
        ' already registered.
        If getText.Trim <> "" AndAlso Not isDuplicate(getText, -1) Then
            If MsgBox("最後の入力内容が未登録です。" & Environment.NewLine & "このまま保存しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Function isSkipTextBoxText_移動時() As Boolean
        If getText.Trim <> "" AndAlso Not isDuplicate(getText, -1) Then
            If MsgBox("最後の入力内容が未登録です。" & Environment.NewLine & "このまま上下へ移動しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub SaveData()
        Dim isDataSaved As Boolean = False
        Dim db As cAdo = Nothing
        Dim 登録seq番号Max As Integer

        Try

            'DBに接続
            db = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

            '= 削除対象リストより最初にデータを除却する =========================================================================================

            For Each 削除対象分類 As cデータ_記録設定_選択項目 In deleted分類list
                If 削除対象分類.更新キー <> "" Then
                    ' Locates the row to delete by its 更新キー, with quotes doubled.
                    db.GetRs_Update("M_記録設定_選択項目", _
                                    String.Format(" [更新キー] = '{0}' ", _
                                                  Replace(削除対象分類.更新キー, "'", "''")))

                    削除対象分類.DeleteData_Ado(db)
                End If
            Next

            登録seq番号Max = array分類list.Count

            ' Sequence numbers count down from Count to 1; for example, 3 entries get 3, 2, 1, so
            ' the top row sorts first under the load's DESC order.
            For i As Integer = 0 To array分類list.Count - 1

                Dim is新規登録 As Boolean

                Dim wk分類 As cデータ_記録設定_選択項目 = array分類list.Item(i)

                ' An empty 更新キー marks an entry that has never been saved.
                is新規登録 = (wk分類.更新キー = "")

                wk分類.項目名 = 取得項目名
                wk分類.登録seq番号 = 登録seq番号Max
                ' 値 is already encoded when it is put in the list.

                If is新規登録 Then

                    Dim 採番 As Integer = 0

                    ' The new 選択項目 is the table-wide maximum plus one (0 + 1 on an empty table,
                    ' through ISNULL), queried again for each new entry.
                    db.GetRs(String.Format("Select ISNULL(Max([{0}]),0) As [最大番号]  From [{1}] ", _
                                           "選択項目", _
                                           "M_記録設定_選択項目"))

                    If Not db.EOF Then
                        採番 = db.GetInt("最大番号")
                        wk分類.選択項目 = 採番 + 1
                    Else
                        ' Leaving here keeps btn保存 enabled, and Finally cancels the lock.
                        isDataSaved = False
                        Return
                    End If

                End If

                wk分類.SaveData(is新規登録, "M_記録設定_選択項目", "")

                登録seq番号Max = 登録seq番号Max - 1

            Next

            isDataSaved = True
            ' Marks everything as stored; the callers check this to decide whether to close.
            btn保存.Enabled = False

        Catch ex As Exception
            ' After the message btn保存 stays enabled and Finally cancels the lock.
            MsgBox("更新に失敗しました - " & ex.Message)
            Return
        Finally

            If isDataSaved = True Then
                Call mLock.UnLockDB(db, "", DateTime.MinValue)
            Else
                Call mLock.CancelLockDB(db)
            End If
        End Try

    End Sub

    Private Sub txtBunrui_TextChanged(sender As Object, e As EventArgs) Handles txtBunrui.TextChanged

        controlButton()

    End Sub

    ''' <summary>
    ''' No Handles clause is attached here.
    ''' </summary>
    Private Sub btnクリア_Click(sender As Object, e As EventArgs)
        setText("")
        controlButton()
    End Sub

    Private Function isDuplicate(ByVal str As String, ByVal index As Integer) As Boolean
        ' The comparison ignores case and full/half width; for example, "ＡＢＣ" matches a stored
        ' "abc". The stored value is lowercased, narrowed and then decoded.
        Dim newStr As String = StrConv(LCase(str), VbStrConv.Narrow)

        '重複チェックを行う
        For i As Integer = 0 To array分類list.Count - 1
            Dim 選択項目 As cデータ_記録設定_選択項目 = array分類list.Item(i)
            Dim buf As String = StrConv(LCase(選択項目.値), VbStrConv.Narrow)
            If newStr = fc.s文字関係.DecodeChar(buf, True) Then
                ' Skips only the row at index, so -1 checks every row.
                If index <> i Then
                    '重複の場合は、Trueを返す
                    Return True
                End If
            End If
        Next
        'Falseを返す
        Return False
    End Function

    Private Sub showAlert()
        Dim strMsg As String = String.Format("登録済みの{0}です。", 表示項目名)
        MsgBox(strMsg)
    End Sub

    Private Sub txtBunrei_Enter(sender As Object, e As EventArgs) Handles txtBunrui.Enter
        ' Red text means the prompt is showing; entering the box clears it to an empty black
        ' entry.
        If txtBunrui.ForeColor = Color.Red Then
            txtBunrui.Focus()
            setText("")
        End If
    End Sub

    Private Sub txtBunrei_Leave(sender As Object, e As EventArgs) Handles txtBunrui.Leave
        set入力呼びかけ()
    End Sub

    Private Sub set入力呼びかけ()
        ' Only blank text is replaced by the prompt.
        If txtBunrui.Text.Trim() = "" Then
            txtBunrui.Text = MSG_入力呼びかけ
            txtBunrui.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Text set here is always real input (black); an empty value gets the prompt only while the
    ''' box lacks focus, since Leave adds it later otherwise.
    ''' </summary>
    Private Sub setText(ByVal str As String)
        txtBunrui.Text = str
        txtBunrui.ForeColor = Color.Black

        If str = "" AndAlso Not txtBunrui.Focused Then
            set入力呼びかけ()
        End If
    End Sub

    Private Function getText() As String
        ' The text colour marks whether the box holds the prompt or real input.
        If txtBunrui.ForeColor = Color.Black Then
            Return txtBunrui.Text
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Entering a cell syncs the text box and buttons the same way a selection change does.
    ''' </summary>
    Private Sub lbBunrui_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles lbBunrui.CellEnter
        setDataFromGrid()
        controlButton()
    End Sub

End Class
