''' <summary>
''' Edits the excretion-record icon sets of M_記録設定_排泄アイコン. The inputs feed add, edit, move and
''' delete operations on the in-memory array排泄アイコンlist; set排泄アイコン then rebuilds the grid so grid row
''' i shows list entry i, and SelectionChanged reloads the inputs from the current row. isDuplicate
''' rejects care data or icons already used by another set and picks the set number, reusing one
''' from a matching deleted record. Nothing is written until SaveData, which under a DB lock deletes
''' removed records, stores list order as 登録seq番号 and writes each entry. btn保存.Enabled marks unsaved
''' changes until a save succeeds.
''' </summary>
Public Class dlg初期値情報_排泄記録アイコン_設定
    ''' <summary>
    ''' Working list in display order. Grid rows are built from it in the same order, so handlers
    ''' use the grid row index directly as a list index.
    ''' </summary>
    Private array排泄アイコンlist As New System.Collections.Generic.List(Of cデータ_記録設定_排泄アイコン)
    ''' <summary>
    ''' Records whose レコード削除情報 is set, read once at load. Only isDuplicate consults them, to reuse a
    ''' deleted set's セットNo.
    ''' </summary>
    Private array削除済み排泄アイコンlist As New System.Collections.Generic.List(Of cデータ_記録設定_排泄アイコン)
    ''' <summary>
    ''' Records with an 更新キー that were removed from the list in this session. SaveData deletes them
    ''' from the table.
    ''' </summary>
    Private deleted排泄アイコンlist As New System.Collections.Generic.List(Of cデータ_記録設定_排泄アイコン)
    ''' <summary>
    ''' 更新キー of the set to select when the dialog opens; empty selects none.
    ''' </summary>
    Private selectedUpdateKey As String
    Private dt As DataTable
    Private newNumberFlag As Boolean
    Private setIconSetNumber As Integer
    ''' <summary>
    ''' True for the admin login or for staff with master-management rights; only then can the user
    ''' save.
    ''' </summary>
    Private isマスタ管理権限 As Boolean

    ''' <summary>
    ''' Equipment of the set being edited, in stored form with items joined by tabs. lbl排泄用具 shows
    ''' the same items decoded and joined by commas.
    ''' </summary>
    Public 編集中_排泄用具 As String = ""
    ''' <summary>
    ''' Used only at load, to take the default equipment for new input.
    ''' </summary>
    Private mdata As cデータ_排泄管理

#Region "カスタムプロパティー mToolTip"
    ''' <summary>ToolTip</summary>
    ''' <remarks></remarks>
    Private mToolTip As ToolTip
#End Region

    ''' <summary>
    ''' pSelectedUpadateKey is kept for Load, which selects the set with that 更新キー.
    ''' </summary>
    Public Sub New(Optional ByVal pSelectedUpadateKey As String = "")
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        selectedUpdateKey = pSelectedUpadateKey
    End Sub

    Private Sub dlg初期値情報_排泄記録アイコン_設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Save starts disabled. Every list change enables it, and only a successful SaveData
        ' disables it again.
        btn保存.Enabled = False

        dt = New DataTable
        dt.Columns.Add(New DataColumn("アイコン"))
        dt.Columns.Add(New DataColumn("セット名"))
        lbIcon.ColumnHeadersVisible = True

        lbIcon.RowHeadersVisible = False
        lbIcon.AllowUserToAddRows = False
        lbIcon.AllowUserToResizeColumns = False
        lbIcon.AllowUserToResizeRows = False
        lbIcon.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        lbIcon.MultiSelect = False
        lbIcon.ReadOnly = True
        lbIcon.DataSource = dt

        ' Columns are generated from the DataTable on binding, so widths and sort modes can only
        ' be set after DataSource.
        lbIcon.Columns(0).Width = 100
        lbIcon.Columns(1).Width = 70

        lbIcon.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        lbIcon.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        lbIcon.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        'コンボのデフォルト値追加
        Me.cbHainyouryou._Myデータ読込み("", True, True)
        Me.cbHainyouryou._Myヒストリデータの追加(New String() {""}, True)
        Me.cbHainyoukeitai._Myデータ読込み("", True, True)
        Me.cbHainyoukeitai._Myヒストリデータの追加(New String() {""}, True)
        Me.cbHaibenryou._Myデータ読込み("", True, True)
        Me.cbHaibenryou._Myヒストリデータの追加(New String() {""}, True)
        Me.cbHaibenkeitai._Myデータ読込み("", True, True)
        Me.cbHaibenkeitai._Myヒストリデータの追加(New String() {""}, True)

        mdata = New cデータ_排泄管理
        Me.編集中_排泄用具 = mdata.排泄用具

        Me.txtMemo.MaxLength = 400

        newNumberFlag = False
        setIconSetNumber = 0
        'データの取得
        array排泄アイコンlist = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_排泄アイコン)("M_記録設定_排泄アイコン", "", "登録seq番号", "")

        '削除済み項目を履歴用に取得
        Dim cAdoObj As cAdo = fc.AdoObj_Seq
        If cAdo.Isロック中 Then cAdoObj = fc.AdoObj_Upd
        Try
            ' Rows with レコード削除情報 set are not in the working list. They are kept so that a new or
            ' edited set with the same care data gets their old セットNo back.
            cAdoObj.GetRs(String.Format("Select * From [{0}] Where レコード削除情報 IS NOT NULL", "M_記録設定_排泄アイコン"))
            Do Until cAdoObj.EOF
                Dim deletedIcon As New cデータ_記録設定_排泄アイコン()
                deletedIcon.LoadData_Ado(cAdoObj)
                deletedIcon.SetData(cAdoObj)
                Me.array削除済み排泄アイコンlist.Add(deletedIcon)
                cAdoObj.MoveNext()
            Loop
        Catch ex As Exception
            ' A failure is only reported. The dialog still opens, with whatever deleted records
            ' were read before the error.
            MsgBox("データベース関連のエラーです。cデータ_基本.MakeリストOf基本データ() - " & ex.Message & vbCr & vbCr & ex.StackTrace, , Nothing)
            If fc._IsDebug Then Stop
        End Try

        Dim selectSet As Boolean = False

        set排泄アイコン()

        If selectedUpdateKey <> "" Then
            Dim intNum As Integer
            For intNum = 0 To Me.array排泄アイコンlist.Count - 1
                If selectedUpdateKey = array排泄アイコンlist(intNum).更新キー Then
                    selectSet = True
                    lbIcon.CurrentCell = lbIcon(0, intNum)
                    setDataFromGrid()
                    controlButton()
                End If
            Next
        End If

        ' With no preselection the inputs are cleared and the name prompt is shown. Focus goes to
        ' Cancel so the name box gets no Enter event, which would erase the prompt.
        If selectSet = False Then
            lbIcon.CurrentCell = Nothing
            setText(-1)
            set入力呼びかけ()
            controlButton()
            btnキャンセル.Select()
        End If

        'ユーザーがマスタ管理権限ある場合/ない場合の制御(個別制御)
        Me.isマスタ管理権限 = (LCase("admin") = PropRes.LoginUserId OrElse mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_マスタ管理)

        'IME制御を初期化する
        Me.txtIcon1.ImeMode = ImeMode.Hiragana
        Me.txtIcon2.ImeMode = ImeMode.Hiragana
        Me.txtIcon3.ImeMode = ImeMode.Hiragana
        Me.txtIcon4.ImeMode = ImeMode.Hiragana
        Me.txtIcon5.ImeMode = ImeMode.Hiragana
        Me.txtIcon6.ImeMode = ImeMode.Hiragana
    End Sub

    ''' <summary>
    ''' Adds the inputs as a new set at the top of the list; the database is untouched until save.
    ''' </summary>
    Private Sub btn新規_Click(sender As Object, e As EventArgs) Handles btn新規.Click
        Dim d As cデータ_記録設定_排泄アイコン
        'テキストボックスからデータの取得
        Dim returnInt As Integer = Me.isDuplicate(Me.getText(), -1)
        'テキストボックスのデータをチェック
        If Me.getText().Trim() = "" Then
            ' getText returns "" while the red prompt is shown, so the prompt is never taken as a
            ' set name.
            Exit Sub
        ElseIf returnInt < 0 Then
            Exit Sub
        ElseIf Me.checkCellNull = True Then
            'すべての項目が未入力の場合
            Me.showAlert(2)
        Else
            d = New cデータ_記録設定_排泄アイコン
            ' 0 means no number yet, and SaveData assigns one. A positive value is a deleted set's
            ' number being reused.
            d.セットNo = returnInt
            d.セット名 = s文字関係.EncodeChar(Me.getText, True)
            d.排尿量 = s文字関係.EncodeChar(Me.cbHainyouryou.ComboBox1.Text, True)
            d.排尿形態 = s文字関係.EncodeChar(Me.cbHainyoukeitai.ComboBox1.Text, True)
            d.排便量 = s文字関係.EncodeChar(Me.cbHaibenryou.ComboBox1.Text, True)
            d.排便形態 = s文字関係.EncodeChar(Me.cbHaibenkeitai.ComboBox1.Text, True)
            d.排泄用具 = 編集中_排泄用具
            If Me.chSikkin.Checked Then
                d.失禁 = "1"
            End If
            d.コメント = s文字関係.EncodeChar(Me.txtMemo.Text, True)
            d.フィールド1 = s文字関係.EncodeChar(Me.txtIcon1.Text, True)
            d.フィールド2 = s文字関係.EncodeChar(Me.txtIcon2.Text, True)
            d.フィールド3 = s文字関係.EncodeChar(Me.txtIcon3.Text, True)
            d.フィールド4 = s文字関係.EncodeChar(Me.txtIcon4.Text, True)
            d.フィールド5 = s文字関係.EncodeChar(Me.txtIcon5.Text, True)
            d.フィールド6 = s文字関係.EncodeChar(Me.txtIcon6.Text, True)
            ' Insert at 0 puts the new set first, and SaveData will give it 登録seq番号 1.
            array排泄アイコンlist.Insert(0, d)
            '画面表示
            set排泄アイコン()
            '保存ボタンを有効にしておく
            btn保存.Enabled = True
            ' Clearing the selection empties the inputs and shows the prompt, ready for the next
            ' set.
            lbIcon.CurrentCell = Nothing
            setText(-1)
            set入力呼びかけ()
            controlButton()

        End If
    End Sub

    Private Sub btn編集_Click(sender As Object, e As EventArgs) Handles btn編集.Click
        'テキストボックスからデータの取得
        Dim returnInt As Integer
        ' Taken before set排泄アイコン rebuilds the bound table, because the rebuild can move the
        ' current cell and reload the inputs. It is used afterwards to reselect the edited row.
        Dim celectedRowIndex As Integer = lbIcon.CurrentCell.RowIndex
        returnInt = Me.isDuplicate(Me.getText(), celectedRowIndex)
        'テキストボックスのデータをチェック
        If Me.getText().Trim() = "" Then
            Exit Sub
        ElseIf returnInt < 0 Then
            Exit Sub
        ElseIf Me.checkCellNull = True Then
            'すべての項目が未入力の場合
            Me.showAlert(2)
        Else
            '画面表示を更新
            If lbIcon.CurrentCell.RowIndex > -1 Then
                ' returnInt keeps the row's own number when the inputs still match that row's care
                ' data; otherwise it is a reused deleted number or 0. Example: row 2 with number 5
                ' gets a new urine amount that matches nothing, so its number becomes 0 and
                ' SaveData gives it the table maximum plus one.
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).セットNo = returnInt
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).セット名 = s文字関係.EncodeChar(Me.txtSetName.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).排尿量 = s文字関係.EncodeChar(Me.cbHainyouryou.ComboBox1.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).排尿形態 = s文字関係.EncodeChar(Me.cbHainyoukeitai.ComboBox1.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).排便量 = s文字関係.EncodeChar(Me.cbHaibenryou.ComboBox1.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).排便形態 = s文字関係.EncodeChar(Me.cbHaibenkeitai.ComboBox1.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).排泄用具 = 編集中_排泄用具
                If Me.chSikkin.Checked Then
                    array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).失禁 = "1"
                Else
                    array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).失禁 = ""
                End If
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).コメント = s文字関係.EncodeChar(Me.txtMemo.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).フィールド1 = s文字関係.EncodeChar(Me.txtIcon1.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).フィールド2 = s文字関係.EncodeChar(Me.txtIcon2.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).フィールド3 = s文字関係.EncodeChar(Me.txtIcon3.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).フィールド4 = s文字関係.EncodeChar(Me.txtIcon4.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).フィールド5 = s文字関係.EncodeChar(Me.txtIcon5.Text, True)
                array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).フィールド6 = s文字関係.EncodeChar(Me.txtIcon6.Text, True)
                set排泄アイコン()
                lbIcon.CurrentCell = lbIcon(0, celectedRowIndex)
                '保存ボタンを有効にしておく
                btn保存.Enabled = True
                setDataFromGrid()
                controlButton()
            End If
        End If
    End Sub

    Private Sub btn上_Click(sender As Object, e As EventArgs) Handles btn上.Click
        ' CheckInputData(2) asks before moving if the inputs differ from the selected row. No
        ' cancels the move and keeps the inputs.
        If CheckInputData(2) = False Then
            Exit Sub
        End If
        Dim rowIndex As Integer = lbIcon.CurrentCell.RowIndex
        Dim fukushiyouguNum As cデータ_記録設定_排泄アイコン = array排泄アイコンlist(rowIndex)
        array排泄アイコンlist.RemoveAt(rowIndex)
        ' Removing the entry and inserting it one place higher swaps it with the row above.
        ' Example: A,B,C with C selected (index 2) becomes A,B, then A,C,B, and row 1 is
        ' reselected. btn上 is enabled only when the row index is above 0, so rowIndex - 1 is
        ' valid.
        array排泄アイコンlist.Insert(rowIndex - 1, fukushiyouguNum)
        set排泄アイコン()

        lbIcon.CurrentCell = lbIcon(0, rowIndex - 1)
        btn保存.Enabled = True
        setDataFromGrid()
        controlButton()
    End Sub

    Private Sub btn下_Click(sender As Object, e As EventArgs) Handles btn下.Click
        If CheckInputData(2) = False Then
            Exit Sub
        End If
        Dim rowIndex As Integer = lbIcon.CurrentCell.RowIndex
        Dim fukushiyouguNum As cデータ_記録設定_排泄アイコン = array排泄アイコンlist(rowIndex)
        array排泄アイコンlist.RemoveAt(rowIndex)
        ' Mirror of btn上. Example: A,B,C with A selected (index 0) becomes B,C, then B,A,C. btn下
        ' is disabled on the last row, so rowIndex + 1 stays within the list.
        array排泄アイコンlist.Insert(rowIndex + 1, fukushiyouguNum)
        set排泄アイコン()

        lbIcon.CurrentCell = lbIcon(0, rowIndex + 1)
        btn保存.Enabled = True
        setDataFromGrid()
        controlButton()
    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        Dim rowIndex As Integer = lbIcon.CurrentCell.RowIndex
        If lbIcon.CurrentCell.RowIndex > -1 Then
            ' Only sets already in the table (those with an 更新キー) need a delete at save. Sets
            ' added in this session simply drop from the list.
            If array排泄アイコンlist(lbIcon.CurrentCell.RowIndex).更新キー <> "" Then
                Me.deleted排泄アイコンlist.Add(array排泄アイコンlist(lbIcon.CurrentCell.RowIndex))
            End If
            array排泄アイコンlist.RemoveAt(lbIcon.CurrentCell.RowIndex)
            set排泄アイコン()
            If lbIcon.Rows.Count > 0 Then
                ' Selects the row above the removed one, or row 0; deleting row 0 of A,B,C selects
                ' B. With an empty list no cell is set, and the inputs are cleared.
                lbIcon.CurrentCell = lbIcon(0, Math.Max(rowIndex - 1, 0))
            End If
            btn保存.Enabled = True
            setDataFromGrid()
            controlButton()
        End If
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        ' Without master rights nothing is saved and the dialog stays open.
        If Me.isマスタ管理権限 = False Then
            Me.showMasterControlErrorMessage()
        Else
            If CheckInputData(1) Then
                SaveData()
                ' SaveData disables save only on success, so a failed save keeps the dialog open.
                If Not btn保存.Enabled Then Me.Close()
            End If
        End If
    End Sub

    Private Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click
        If (btn保存.Enabled) Then
            ' Without master rights, pending changes are discarded without asking.
            If Me.isマスタ管理権限 = False Then
            Else
                Dim ans As MsgBoxResult = MsgBox("現在のデータを保存しますか？", MsgBoxStyle.YesNoCancel)
                If (ans = MsgBoxResult.Yes) Then
                    SaveData()
                    ' Yes with a failed save keeps the dialog open. No closes without saving, and
                    ' Cancel stays.
                    If btn保存.Enabled Then Exit Sub
                ElseIf ans = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            End If
        End If
        Me.Close()
    End Sub

    Private Sub SaveData()
        Dim bLock As Boolean = False
        Dim cAdoObj As cAdo = Nothing
        Try
            cAdoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
            ' This mdata is the loop variable and hides the form's cデータ_排泄管理 field inside the
            ' loop.
            For Each mdata As cデータ_記録設定_排泄アイコン In deleted排泄アイコンlist
                If mdata.更新キー <> "" Then
                    ' Single quotes in the key are doubled for the SQL literal.
                    cAdoObj.GetRs_Update("M_記録設定_排泄アイコン", String.Format(" [更新キー] = '{0}' ", mdata.更新キー.Replace("'", "''")))
                    mdata.DeleteData_Ado(cAdoObj)
                End If
            Next
            ' Counter for list position, so the stored 登録seq番号 is the display order, with 1 for
            ' the top row.
            Dim intSeq As Integer = 1
            For intNum As Integer = 0 To Me.array排泄アイコンlist.Count - 1
                Dim mdata As cデータ_記録設定_排泄アイコン = array排泄アイコンlist(intNum)
                ' No 更新キー means the set was never stored, so it is inserted rather than updated.
                Dim blnAdd As Boolean = mdata.更新キー = ""
                mdata.登録seq番号 = intSeq
                If mdata.セットNo <= 0 Then
                    Dim liNewNum As Integer = 0
                    ' The new number is the largest セットNo in the whole table plus one, deleted
                    ' rows included since the query has no filter. ISNULL makes an empty table
                    ' give 0, so the first set gets 1. Example: a maximum of 7 gives 8.
                    cAdoObj.GetRs(String.Format("Select ISNULL(Max([{0}]),0) As [最大番号]  From [{1}] ", "セットNo", "M_記録設定_排泄アイコン"))
                    If cAdoObj.EOF = False Then
                        liNewNum = cAdoObj.GetInt("最大番号")
                        mdata.セットNo = liNewNum + 1
                    Else
                        bLock = False
                        ' Exit Sub inside Try still runs Finally. With bLock False the lock is
                        ' cancelled and save stays enabled.
                        Exit Sub
                    End If
                End If

                mdata.SaveData(blnAdd, "M_記録設定_排泄アイコン", "")

                intSeq += 1
            Next
            bLock = True
            ' Disabling save marks a successful save; the save and cancel handlers test it to
            ' decide whether to close.
            btn保存.Enabled = False
        Catch ex As Exception
            ' Errors are only reported. bLock stays False, so Finally cancels the lock.
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            If bLock Then
                mLock.UnLockDB(cAdoObj, "", DateTime.MinValue)
            Else
                mLock.CancelLockDB(cAdoObj)
            End If
        End Try
    End Sub

    Private Sub lbBunrei_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbIcon.SelectionChanged
        setDataFromGrid()
        controlButton()
    End Sub

    Private Sub setDataFromGrid()
        If lbIcon.CurrentCell Is Nothing Then
            setText(-1)
        Else
            setText(lbIcon.CurrentCell.RowIndex)
        End If
    End Sub

    Private Sub controlButton()
        btn新規.Enabled = (Me.getText().Trim() <> "")
        ' Parsed as (CurrentCell Is Nothing) = False, which is True when a cell is selected.
        Dim b As Boolean = lbIcon.CurrentCell Is Nothing = False
        btn編集.Enabled = (b = True AndAlso Me.getText().Trim() <> "")
        btn削除.Enabled = (b = True)

        ' AndAlso skips RowIndex when no cell is selected. Up needs a row above and down needs a
        ' row below: with 3 rows, index 2 gives 2 < 2, which is False.
        btn上.Enabled = (b = True AndAlso lbIcon.CurrentCell.RowIndex > 0)
        btn下.Enabled = (b = True AndAlso lbIcon.CurrentCell.RowIndex < lbIcon.Rows.Count - 1)
    End Sub

    ''' <summary>
    ''' Returns -1 after showing an alert when the inputs clash with another set. Returns the row's
    ''' own セットNo when index is that row and the inputs match its care data, and a deleted set's
    ''' セットNo when the care data matches one. Otherwise it returns 0, and a new number is given at
    ''' save. An index of -1 (add) matches no row.
    ''' </summary>
    Private Function isDuplicate(ByVal str As String, ByVal index As Integer) As Integer
        str = StrConv(LCase(str), VbStrConv.Narrow)
        setIconSetNumber = 0
        newNumberFlag = False
        For i As Integer = 0 To Me.array排泄アイコンlist.Count - 1
            '排泄項目が重複していた場合
            If Me.checkDuplicatedCareData(array排泄アイコンlist(i), i) Then
                ' For an edit, the edited row matching its own care data is no clash, so the
                ' function returns at once with that row's number.
                If index = i Then
                    '修正対象の行と同じデータだった場合にはそのセット番号を設定
                    Return array排泄アイコンlist(i).セットNo
                Else
                    Me.showAlert(1)
                    Return -1
                End If
            End If
            ' Identical icons count as a clash only with another row; the edited row may keep its
            ' own icons.
            If Me.checkDuplicatedIconData(array排泄アイコンlist(i), i) AndAlso index <> i Then
                Me.showAlert(3)
                Return -1
            End If
        Next
        ' Only care data is compared with deleted sets; the icons of deleted sets do not block
        ' anything.
        For iChk As Integer = 0 To array削除済み排泄アイコンlist.Count - 1
            If Me.checkDuplicatedCareData(array削除済み排泄アイコンlist(iChk), iChk) Then
                setIconSetNumber = array削除済み排泄アイコンlist(iChk).セットNo
                newNumberFlag = False
                Return array削除済み排泄アイコンlist(iChk).セットNo
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' True only when all six icon boxes equal the set's six fields, compared as typed against the
    ''' stored values.
    ''' </summary>
    Private Function checkDuplicatedIconData(ByVal obj As cデータ_記録設定_排泄アイコン, ByVal i As Integer) As Boolean
        Dim aObject As cデータ_記録設定_排泄アイコン = obj
        If Me.txtIcon1.Text = aObject.フィールド1 AndAlso txtIcon2.Text = aObject.フィールド2 AndAlso txtIcon3.Text = aObject.フィールド3 AndAlso txtIcon4.Text = aObject.フィールド4 AndAlso txtIcon5.Text = aObject.フィールド5 AndAlso txtIcon6.Text = aObject.フィールド6 Then
            '登録されているアイコンと設定しようとするアイコンが一致すればTrue
            Return True
        Else
            Return False
        End If
    End Function

    Private Function checkDuplicatedCareData(ByVal obj As cデータ_記録設定_排泄アイコン, ByVal i As Integer) As Boolean
        '編集対象が排泄項目の場合
        Dim aObject As cデータ_記録設定_排泄アイコン = obj
        ' The label joins equipment with commas. Replacing them with tabs gives the separator used
        ' in 排泄用具.
        Dim strYoguSet As String = Me.lbl排泄用具.Text.Replace(",", vbTab)
        Dim sikkin As String
        If chSikkin.Checked Then
            sikkin = "1"
        Else
            ' VB string = treats Nothing like "", so an unchecked box matches a set whose 失禁 is
            ' empty or Nothing.
            sikkin = Nothing
        End If
        If Me.cbHainyouryou.ComboBox1.Text = aObject.排尿量 _
            AndAlso Me.cbHainyoukeitai.ComboBox1.Text = aObject.排尿形態 _
            AndAlso Me.cbHaibenryou.ComboBox1.Text = aObject.排便量 _
            AndAlso Me.cbHaibenkeitai.ComboBox1.Text = aObject.排便形態 _
            AndAlso strYoguSet = aObject.排泄用具 _
            AndAlso sikkin = aObject.失禁 _
            AndAlso Me.txtMemo.Text = aObject.コメント Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' 1 means same care data and 2 means nothing entered; 3 and any other value mean same icon.
    ''' </summary>
    Private Sub showAlert(ByVal alertTag As Integer)
        If alertTag = 1 Then
            MsgBox(String.Format("同一の排泄項目が存在します。"))
        ElseIf alertTag = 2 Then
            MsgBox(String.Format("すべての項目が未入力です。"))
        ElseIf alertTag = 3 Then
            MsgBox(String.Format("同一のアイコンが存在します。"))
        Else
            MsgBox(String.Format("同一のアイコンが存在します。"))
        End If
    End Sub

    Private Sub txtSetName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetName.Enter
        ' Red text marks the prompt placeholder. Entering the box removes it so typing starts
        ' empty.
        If txtSetName.ForeColor = Color.Red Then
            txtSetName.Text = ""
            txtSetName.ForeColor = Color.Black
            btn新規.Enabled = False
        End If
    End Sub
    Private Sub txtSetName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetName.Leave
        set入力呼びかけ()
    End Sub
    ''' <summary>
    ''' Puts the red prompt into an empty name box. getText and CheckInputData treat red text as no
    ''' name.
    ''' </summary>
    Private Sub set入力呼びかけ()
        If txtSetName.Text.Trim() = "" Then
            txtSetName.Text = "ここにセット名を入力してください"
            txtSetName.ForeColor = Color.Red
            btn新規.Enabled = False
        Else
            btn新規.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds every grid row from the list in list order and refreshes the buttons. Clearing the
    ''' bound table can reset the current cell.
    ''' </summary>
    Private Sub set排泄アイコン()
        dt.Clear()
        For Each cデータ_記録設定_排泄アイコンObj As cデータ_記録設定_排泄アイコン In array排泄アイコンlist
            Dim newRow As DataRow = dt.NewRow

            Dim field1 As String
            Dim field2 As String
            Dim field3 As String
            Dim field4 As String
            Dim field5 As String
            Dim field6 As String

            If cデータ_記録設定_排泄アイコンObj.フィールド1 <> "" Then
                field1 = cデータ_記録設定_排泄アイコンObj.フィールド1
            Else
                ' A full-width space takes the place of an empty field so each icon line keeps
                ' three character positions.
                field1 = "　"
            End If
            If cデータ_記録設定_排泄アイコンObj.フィールド2 <> "" Then
                field2 = cデータ_記録設定_排泄アイコンObj.フィールド2
            Else
                field2 = "　"
            End If
            If cデータ_記録設定_排泄アイコンObj.フィールド3 <> "" Then
                field3 = cデータ_記録設定_排泄アイコンObj.フィールド3
            Else
                field3 = "　"
            End If
            If cデータ_記録設定_排泄アイコンObj.フィールド4 <> "" Then
                field4 = cデータ_記録設定_排泄アイコンObj.フィールド4
            Else
                field4 = "　"
            End If
            If cデータ_記録設定_排泄アイコンObj.フィールド5 <> "" Then
                field5 = cデータ_記録設定_排泄アイコンObj.フィールド5
            Else
                field5 = "　"
            End If
            If cデータ_記録設定_排泄アイコンObj.フィールド6 <> "" Then
                field6 = cデータ_記録設定_排泄アイコンObj.フィールド6
            Else
                field6 = "　"
            End If
            newRow(0) = s文字関係.DecodeChar(String.Format("{0}{1}{2}" & vbCrLf & "――――――" & vbCrLf & "{3}{4}{5}", field1, field2, field3, field4, field5, field6), True)
            newRow(1) = s文字関係.DecodeChar(cデータ_記録設定_排泄アイコンObj.セット名, True)
            dt.Rows.Add(newRow)
        Next
        controlButton()
    End Sub

    ''' <summary>
    ''' Index -1 clears every input. Otherwise it loads list entry selectCell, decoding stored text
    ''' for display and making the name black so it counts as real input.
    ''' </summary>
    Private Sub setText(ByVal selectCell As Integer)
        If selectCell >= 0 Then
            Me.txtSetName.ForeColor = Color.Black
            Dim aObject As cデータ_記録設定_排泄アイコン = array排泄アイコンlist(selectCell)
            txtSetName.Text = s文字関係.DecodeChar(aObject.セット名, True)
            cbHainyouryou.ComboBox1.Text = s文字関係.DecodeChar(aObject.排尿量, True)
            cbHainyoukeitai.ComboBox1.Text = s文字関係.DecodeChar(aObject.排尿形態, True)
            cbHaibenryou.ComboBox1.Text = s文字関係.DecodeChar(aObject.排便量, True)
            cbHaibenkeitai.ComboBox1.Text = s文字関係.DecodeChar(aObject.排便形態, True)
            Me.lbl排泄用具.Text = ""
            Me.編集中_排泄用具 = ""
            ' Example: stored 排泄用具 X<tab>Y yields label text X,Y from the decoded items, while
            ' 編集中_排泄用具 keeps X<tab>Y undecoded for saving.
            Dim sparator() As String = Split(aObject.排泄用具, vbTab)
            For i As Integer = 0 To sparator.Length - 1
                Me.lbl排泄用具.Text += s文字関係.DecodeChar(sparator(i), True)
                Me.編集中_排泄用具 += sparator(i)
                If i <> sparator.Length - 1 Then
                    Me.lbl排泄用具.Text += ","
                    Me.編集中_排泄用具 += vbTab
                End If
            Next
            If aObject.失禁 = "1" Then
                chSikkin.Checked = True
            Else
                chSikkin.Checked = False
            End If
            txtMemo.Text = s文字関係.DecodeChar(aObject.コメント, True)
            txtIcon1.Text = s文字関係.DecodeChar(aObject.フィールド1, True)
            txtIcon2.Text = s文字関係.DecodeChar(aObject.フィールド2, True)
            txtIcon3.Text = s文字関係.DecodeChar(aObject.フィールド3, True)
            txtIcon4.Text = s文字関係.DecodeChar(aObject.フィールド4, True)
            txtIcon5.Text = s文字関係.DecodeChar(aObject.フィールド5, True)
            txtIcon6.Text = s文字関係.DecodeChar(aObject.フィールド6, True)
        Else
            txtSetName.Text = ""
            cbHainyouryou.ComboBox1.Text = ""
            cbHainyoukeitai.ComboBox1.Text = ""
            cbHaibenryou.ComboBox1.Text = ""
            cbHaibenkeitai.ComboBox1.Text = ""
            Me.lbl排泄用具.Text = ""
            Me.編集中_排泄用具 = ""
            chSikkin.Checked = False

            txtMemo.Text = ""
            txtIcon1.Text = ""
            txtIcon2.Text = ""
            txtIcon3.Text = ""
            txtIcon4.Text = ""
            txtIcon5.Text = ""
            txtIcon6.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The name only counts when its text is black; while the red prompt shows, this returns "".
    ''' </summary>
    Private Function getText() As String
        If Me.txtSetName.ForeColor = Color.Black Then
            Return txtSetName.Text
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Passes the current items to d排泄_排泄用具 and, on OK, rebuilds both the tab-joined stored form
    ''' and the comma-joined label. Cancel leaves them as they were.
    ''' </summary>
    Private Sub btn排泄用具変更_Click(sender As Object, e As EventArgs) Handles btn排泄用具変更.Click
        Dim hd As New d排泄_排泄用具
        hd.排泄用具 = Split(Me.編集中_排泄用具, vbTab)
        If hd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.編集中_排泄用具 = ""
            Me.lbl排泄用具.Text = ""
            For i As Integer = 0 To hd.排泄用具.Length - 1
                Me.lbl排泄用具.Text += s文字関係.DecodeChar(hd.排泄用具(i), True)
                Me.編集中_排泄用具 += hd.排泄用具(i)
                If i <> hd.排泄用具.Length - 1 Then
                    Me.lbl排泄用具.Text += ","
                    Me.編集中_排泄用具 += vbTab
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the inputs only. The grid selection and the list stay, and the prompt returns to the
    ''' empty name box.
    ''' </summary>
    Private Sub btn表記クリア_Click(sender As Object, e As EventArgs) Handles btn表記クリア.Click
        Me.txtSetName.Text = ""
        Me.cbHainyouryou.ComboBox1.Text = ""
        Me.cbHainyoukeitai.ComboBox1.Text = ""
        Me.cbHaibenryou.ComboBox1.Text = ""
        Me.cbHaibenkeitai.ComboBox1.Text = ""
        Me.lbl排泄用具.Text = ""
        Me.編集中_排泄用具 = ""
        Me.chSikkin.Checked = False
        Me.txtMemo.Text = ""
        Me.txtIcon1.Text = ""
        Me.txtIcon2.Text = ""
        Me.txtIcon3.Text = ""
        Me.txtIcon4.Text = ""
        Me.txtIcon5.Text = ""
        Me.txtIcon6.Text = ""
        Me.set入力呼びかけ()
    End Sub

    ''' <summary>
    ''' True when every care input is empty. The set name and icon boxes are not considered, so a
    ''' set made of icons alone is refused with alert 2.
    ''' </summary>
    Private Function checkCellNull() As Boolean
        If Me.cbHainyouryou.ComboBox1.Text = "" _
            And Me.cbHainyoukeitai.ComboBox1.Text = "" _
            And Me.cbHaibenryou.ComboBox1.Text = "" _
            And Me.cbHaibenkeitai.ComboBox1.Text = "" _
            And Me.編集中_排泄用具 = "" _
            And Me.chSikkin.Checked = False _
            And Me.txtMemo.Text = "" Then
            Return True
        Else
            Return False
        End If
    End Function
    'aTag=1の場合は追加、=2の場合は編集の時の警告をだす
    Private Function CheckInputData(ByVal aTag As Integer) As Boolean
        ' With no selection there is nothing to compare. Blank inputs (an empty name or the
        ' prompt) pass silently, and anything typed makes the dialog ask the user.
        If lbIcon.CurrentCell Is Nothing Then
            'datagridview.currentcellがありませんというエラーがでたので、一旦はnothing条件を追加して対応
            If ((txtSetName.Text = "" Or txtSetName.ForeColor = Color.Red) _
                And Me.cbHainyouryou.ComboBox1.Text = "" _
                And Me.cbHainyoukeitai.ComboBox1.Text = "" _
                And Me.cbHaibenryou.ComboBox1.Text = "" _
                And Me.cbHaibenkeitai.ComboBox1.Text = "" _
                And Me.編集中_排泄用具 = "" _
                And Me.chSikkin.Checked = False _
                And Me.txtMemo.Text = "" _
                And Me.txtIcon1.Text = "" _
                And Me.txtIcon2.Text = "" _
                And Me.txtIcon3.Text = "" _
                And Me.txtIcon4.Text = "" _
                And Me.txtIcon5.Text = "" _
                And Me.txtIcon6.Text = "") Then
                Return True
            Else
                Return Me.showAlertAnsers(aTag)
            End If

        End If


        CheckInputData = True
        '実際にlistに登録されているデータと内部の内容を比較する
        '排泄項目の比較
        Dim aObject As cデータ_記録設定_排泄アイコン = array排泄アイコンlist(lbIcon.CurrentCell.RowIndex)
        Dim sikkin As Boolean
        Dim strYoguSet As String = ""
        ' The stored tab list is turned into the comma form so it can be compared with lbl排泄用具.
        Dim sparator() As String = Split(aObject.排泄用具, vbTab)
        For i As Integer = 0 To sparator.Length - 1
            strYoguSet += sparator(i)
            If i <> sparator.Length - 1 Then
                strYoguSet += ","
            End If
        Next
        sikkin = False
        If aObject.失禁 = "1" Then
            sikkin = True
        End If

        ' Every input must equal the decoded value of the selected set. Any difference means
        ' unsaved edits, and the user is asked.
        If ((txtSetName.Text = s文字関係.DecodeChar(aObject.セット名, True)) _
            And Me.cbHainyouryou.ComboBox1.Text = s文字関係.DecodeChar(aObject.排尿量, True) _
            And Me.cbHainyoukeitai.ComboBox1.Text = s文字関係.DecodeChar(aObject.排尿形態, True) _
            And Me.cbHaibenryou.ComboBox1.Text = s文字関係.DecodeChar(aObject.排便量, True) _
            And Me.cbHaibenkeitai.ComboBox1.Text = s文字関係.DecodeChar(aObject.排便形態, True) _
            And Me.lbl排泄用具.Text = s文字関係.DecodeChar(strYoguSet, True) _
            And Me.chSikkin.Checked = sikkin _
            And Me.txtMemo.Text = s文字関係.DecodeChar(aObject.コメント, True) _
            And Me.txtIcon1.Text = s文字関係.DecodeChar(aObject.フィールド1, True) _
            And Me.txtIcon2.Text = s文字関係.DecodeChar(aObject.フィールド2, True) _
            And Me.txtIcon3.Text = s文字関係.DecodeChar(aObject.フィールド3, True) _
            And Me.txtIcon4.Text = s文字関係.DecodeChar(aObject.フィールド4, True) _
            And Me.txtIcon5.Text = s文字関係.DecodeChar(aObject.フィールド5, True) _
            And Me.txtIcon6.Text = s文字関係.DecodeChar(aObject.フィールド6, True)) Then
            CheckInputData = True
        Else
            CheckInputData = Me.showAlertAnsers(aTag)
        End If
    End Function

    ''' <summary>
    ''' aTag 1 words the question for saving and 2 for moving. Only Yes returns True.
    ''' </summary>
    Private Function showAlertAnsers(ByVal aTag As Integer) As Boolean
        Dim msg As String = ""
        If aTag = 1 Then
            msg = "最後の入力内容が未登録です。" & vbCrLf & "このまま保存しますか？"
        ElseIf aTag = 2 Then
            msg = "最後の入力内容が未登録です。" & vbCrLf & "このまま上下へ移動しますか？"
        End If
        Dim ans As MsgBoxResult = MsgBox(msg, MsgBoxStyle.YesNo)
        Select Case ans
            Case MsgBoxResult.Yes
                Return True
            Case MsgBoxResult.No
                Return False
            Case Else
                Return False
        End Select
    End Function

    Private Sub lbl排泄用具_MouseHover(sender As Object, e As EventArgs) Handles lbl排泄用具.MouseHover, Me.MouseHover
        If Not ToolTip1.Active Then
            Me.ToolTip1.SetToolTip(Me.lbl排泄用具, Me.lbl排泄用具.Text)
        End If
    End Sub

    Private Sub lbl排泄用具_MouseLeave(sender As Object, e As EventArgs) Handles lbl排泄用具.MouseLeave, Me.MouseLeave
        ToolTip1.Hide(Me.lbl排泄用具)
    End Sub

    Private Sub showMasterControlErrorMessage()
        MsgBox("選択項目・テンプレートを管理する権限がありません。")
    End Sub

    ''' <summary>
    ''' When the box being left holds text, the other five boxes take its input mode. They switch to
    ''' Hiragana if s文字関係.ByteLengthFromString differs from the character count, and the IME goes
    ''' off if the two match. An empty box changes nothing.
    ''' </summary>
    Private Sub txtIcon_Leave(sender As Object, e As EventArgs) Handles txtIcon1.Leave, txtIcon2.Leave, txtIcon3.Leave, txtIcon4.Leave, txtIcon5.Leave, txtIcon6.Leave
        Dim txt(5) As TextBox
        txt(0) = txtIcon1
        txt(1) = txtIcon2
        txt(2) = txtIcon3
        txt(3) = txtIcon4
        txt(4) = txtIcon5
        txt(5) = txtIcon6

        Dim obj As TextBox = CType(sender, TextBox)
        If Len(obj.Text) = 0 Then Exit Sub
        If (s文字関係.ByteLengthFromString(obj.Text) <> Len(obj.Text)) Then
            For Each ctrl As TextBox In txt
                If Not ctrl.Equals(obj) Then
                    ctrl.ImeMode = ImeMode.Hiragana
                End If
            Next
        Else
            For Each ctrl As TextBox In txt
                If Not ctrl.Equals(obj) Then
                    ctrl.ImeMode = ImeMode.Off
                End If
            Next
        End If
    End Sub
End Class
