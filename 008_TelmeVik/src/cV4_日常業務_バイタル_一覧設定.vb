''' <summary>
''' Shows every scheduled user's vital signs (pulse, respiration, blood pressure, temperature,
''' oxygen, comment) for one recording session and lets staff edit, save or delete that session as a
''' whole, next to the previous session's values. initControls builds the form and fills the
''' building combo, the session combo (distinct 記録日時 values from T_日常業務_バイタル) and then the user
''' list, in that order, because make利用者リスト reads the session selected in the combo. make利用者リスト
''' builds one cデータ_バイタル per scheduled user, overlays stored rows and hands sorted display rows to
''' the base class. A double-click edits one user through the dバイタル_一覧設定 dialog, writes the result
''' back into both the display row and the record list, and flags it Is更新あり. Saving writes the
''' flagged records inside a locked update. mIsIgnoreEvent is raised around every programmatic
''' change to the combo, the filters and the hidden date/time controls, so their handlers do not
''' reload or mark the screen dirty.
''' </summary>
Public Class cV4_日常業務_バイタル_一覧設定
    Inherits c一覧表示_基本クラス

#Region " クライアントフォーム関係 "
#Region "Property 画面_背景Picture-Overrides"
    ''' <summary>
    ''' The base class reaches this form's controls through these overrides; each one returns a
    ''' control of the current クライアントForm, so all of them depend on initControls having created the
    ''' form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_背景Picture() As System.Windows.Forms.PictureBox
        Get
            Return Me.クライアントForm.PictureBox1
        End Get
    End Property
#End Region
#Region "Sub クライアントForm_Nothing-Overrides"
    ''' <summary>
    ''' Drops the only reference to the form; after this, every member that dereferences クライアントForm
    ''' would throw until a new form is assigned.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
#End Region
#Region "Function クライアントForm_Getオブジェクト_クライアント-Overrides"
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
#End Region
#Region "Property 画面_SelectList"
    ''' <summary>
    ''' Returns the list nested inside the composite list control; the base class's row operations
    ''' and the row click and double-click events all act on this instance.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1
        End Get
    End Property

#End Region
#Region "Property 画面_lbl表示件数"
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl表示件数
        End Get
    End Property
#End Region
#End Region


#Region " 変数 PageNo "
    ''' <summary>
    ''' Created in initControls and used by every member; WithEvents is declared, but the handlers
    ''' are wired with AddHandler.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常生活_バイタル_一覧設定
    Private mPageNo As en.画面PageNo_バイタル = en.画面PageNo_バイタル.一覧設定画面
    ''' <summary>
    ''' Index of the session entry the user last selected in cmb記録日時. It is set only by the combo
    ''' handler and keeps its default of 0 until then. is保存確認_OK uses it to restore the selection on
    ''' cancel, and Click_保存ボタン uses it to rewrite that entry after a save.
    ''' </summary>
    Private mクリック直前_cmb記録日時SelectedIndex As Integer

    ''' <summary>
    ''' Time of the entry just below the selected one in cmb記録日時, which is the next older session,
    ''' because the combo lists the newest first. It stays Nothing (DateTime.MinValue) when the
    ''' selected entry is the last one.
    ''' </summary>
    Private m前回日時 As DateTime
    ''' <summary>
    ''' Set around programmatic changes to cmb記録日時, the filters and the hidden date/time controls,
    ''' so the change handlers return at once instead of reloading the list or marking edits.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean
    Private m検索条件_記録日時 As DateTime
    ''' <summary>
    ''' These three hold "通所", "ショート" or "入所" when the matching checkbox is ticked and "" otherwise.
    ''' Is条件_一致 compares them with each row's 施設入所区分, and is保存確認_OK ticks the checkboxes again from
    ''' them on cancel.
    ''' </summary>
    Private m検索条件_施設入所区分_通所 As String
    Private m検索条件_施設入所区分_ショート As String
    Private m検索条件_施設入所区分_入所 As String
    ''' <summary>
    ''' Internal key of the selected building, or ""/Nothing when none is set. VB string comparison
    ''' treats Nothing as "", so before the first building change Is条件_一致 applies no building
    ''' filter.
    ''' </summary>
    Private m検索条件_建物区分 As String


    ''' <summary>
    ''' One record per scheduled user for the selected session, rebuilt by make利用者リスト. Records
    ''' without 更新キー have never been stored, and Is更新あり marks the records that the next save must
    ''' write.
    ''' </summary>
    Private m全利用者分_バイタルデータリスト As List(Of cデータ_バイタル)  '「上限_下限」は除く
    ''' <summary>
    ''' Records of the previous session (m前回日時), loaded by cデータ_バイタル.Loadデータ. They are only read, to
    ''' fill the 前回 columns.
    ''' </summary>
    Private m全利用者分_前回_バイタルデータリスト As List(Of cデータ_バイタル)  '「上限_下限」は除く
    ''' <summary>
    ''' Schedule source queried for the users scheduled on a session date. It is built once with a
    ''' fixed date range, so every session reuses the same instance.
    ''' </summary>
    Private m利用者スケジュール情報 As New cデータ_利用者_スケジュール情報(New DateTime(2012, 4, 1), CDate("2020/12/31"), 0, False)

#End Region
#Region " New-Terminate-Create&Destroy-Enter "
    ''' <summary>
    ''' Builds and wires the form, publishes it to Run before returning, and leaves the wait cursor
    ''' on. クライアントForm_Myプログラム開始 turns the cursor back to the default.
    ''' </summary>
    Public Sub New()
        Me.initControls()
        '以下、-Enter-Leave-Dispose()で行う
        '--------------------------------------------------------------------------------------
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True '----------
        '--------------------------------------------------------------------------------------
        Me.クライアントForm.Cursor = Cursors.WaitCursor
    End Sub
#Region " Private Sub Initコントロール()"
    ''' <summary>
    ''' Order matters here. The building combo is filled and set to index 0 before its
    ''' SelectedIndexChanged handler is attached, so that selection triggers no reload. cmb記録日時 is
    ''' filled before make利用者リスト, which loads the rows for the selected session, and before its own
    ''' handler is attached.
    ''' </summary>
    Private Sub initControls()
        Me.クライアントForm = New fV4_日常生活_バイタル_一覧設定

        Me.makeCmb建物区分()

        With Me.クライアントForm
            .zBase見出し.BackColor = Run.Get背景色と枠色(Run.MajorNo)
            .zBase合計.BackColor = .zBase見出し.BackColor
            .Label4.BackColor = .zBase見出し.BackColor
            .Label12.BackColor = .zBase見出し.BackColor
            ' The date/time controls stay hidden but hold the session time the screen works with.
            ' Save, double-click and is有効な日時 read that time from them, while lbl記録日時 shows it to
            ' the user.
            .date記録日時.Visible = False
            .time記録日時.Visible = False
            .lbl記録日時.Text = ""

            '-------------------------------------------------------------
            AddHandler .btn保存.Click, AddressOf Click_保存ボタン
            AddHandler .btn新規.Click, AddressOf Click_新規ボタン
            AddHandler .btn削除.Click, AddressOf Click_削除ボタン
            AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン

            Dim obj() As My一覧SelectListコントロール付き.cExtraコントロール_定義 = {}
            Me.クライアントForm.My一覧SelectListコントロール付き1._CreateControl(obj)

            '1行/段のリストの場合----------------------------------------------------
            Dim z_MyButtonが並んでる() As MyButton = Nothing
            Dim z_その上に他のコントロールがある() As Control = Nothing
            ' Marks the list-setting page button as the current page; the Clicking handler cancels
            ' any click on a button that is already selected.
            .btn一覧設定._MyIs選択状態 = True
            z_MyButtonが並んでる = New MyButton() {.btn一覧設定, .btn利用者別設定}
            ' Today's date and time are only a starting value; makeCmb記録日時 overwrites them with
            ' the newest session when one exists.
            .date記録日時._My日付 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日))
            .time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日)

            ' The four filter controls share クライアントForm_検索コントロールChange. The loop below attaches it
            ' through the event that matches each control's type.
            z_その上に他のコントロールがある = New Control() {.CheckBox1, .CheckBox2, .CheckBox3, .cmb建物区分}

            '■１行のレイアウト---------------------------------------------------------------------------
            Me.set日付情報()

            '--------------------------------------------------------------
            For Each obj1 As MyButton In z_MyButtonが並んでる
                ' Clicking runs first and can cancel the page switch, for example when the user
                ' cancels the unsaved-changes prompt; Click then dispatches the page.
                AddHandler obj1._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
                AddHandler obj1._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
            Next
            '--------------------------------------------------------------------------

            '<生活介護版>
            If fc.Is生活介護版 OrElse fc.Is居住モード Then
                Dim lblFloor As Label = New Label

                .cmb建物区分.Parent.Controls.Add(lblFloor)
                With lblFloor
                    .AutoSize = True
                    .Text = "フロア情報："
                    .Left = Me.クライアントForm.cmb建物区分.Left - .Width - 2
                    .Top = Me.クライアントForm.cmb建物区分.Top + 4
                End With
                .zBaseスケジュール区分.Visible = False
            End If

            '-------------------------------------------------------------
            '<一覧表示条件>
            For Each obj1 As Control In z_その上に他のコントロールがある
                If TypeOf obj1 Is System.Windows.Forms.ComboBox Then
                    AddHandler TryCast(obj1, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_検索コントロールChange

                ElseIf TypeOf obj1 Is CheckBox Then
                    AddHandler TryCast(obj1, CheckBox).CheckedChanged, AddressOf クライアントForm_検索コントロールChange

                ElseIf TypeOf obj1 Is MyButton Then
                    AddHandler TryCast(obj1, MyButton)._MyClick, AddressOf クライアントForm_検索コントロールChange
                End If
            Next
            ' Filling the combo also selects its first entry and copies that session time into the
            ' labels and the hidden date/time controls, before the user list is built from it.
            Me.makeCmb記録日時()
            ' Limits the dropdown to 122 pixels, so longer session lists scroll.
            .cmb記録日時.DropDownHeight = 122
            ' Attached only after makeCmb記録日時 has selected index 0, so the initial selection does
            ' not run a reload.
            AddHandler .cmb記録日時.SelectedIndexChanged, AddressOf クライアントForm_cmb記録日時Click

            '<利用者一覧>
            '-------------------------------------------------------------
            Me.make利用者リスト()
            ' The double-click opens the per-user edit dialog, and a single click only refreshes
            ' the delete button.
            AddHandler .My一覧SelectListコントロール付き1.My一覧SelectList1._MyListDoubleClick, AddressOf クライアントForm_Myビュー一覧DoubleClick
            AddHandler .My一覧SelectListコントロール付き1.My一覧SelectList1._MyListClick, AddressOf クライアントForm_Myビュー一覧Click
            ' Both hidden date/time controls report edits through the same handler, which marks
            ' the screen dirty only when some record is already edited.
            AddHandler .date記録日時._MyTextChanged, AddressOf クライアントForm_記録日時ValueChanged
            '-------------------------------------------------------------
            AddHandler .time記録日時.TextBox1.TextChanged, AddressOf クライアントForm_記録日時ValueChanged

            ' The print button stays hidden, so Click_印刷ボタン is reached only if the button is shown
            ' elsewhere.
            .btn印刷.Visible = False
        End With
    End Sub
#End Region
#Region "private Sub make建物区分()"
    Private Sub makeCmb建物区分()
        ' Fills the building combo from the cached room data and selects its first entry; this
        ' runs before any handler is attached, so no filter event is raised.
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom, Me.クライアントForm.cmb建物区分)
        Me.クライアントForm.cmb建物区分.SelectedIndex = 0
    End Sub
#End Region
#End Region
#Region " Public Overrides Sub クライアントForm_Myプログラム開始() "
    ''' <summary>
    ''' After the base start-up this restores the cursor. When no session exists yet, the combo and
    ''' the filter panel (the parent of CheckBox1) are disabled and focus moves to 新規, because a
    ''' session has to be created first; Click_新規ボタン enables the panel again.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        Me.クライアントForm.Cursor = Cursors.Default

        If 0 = Me.クライアントForm.cmb記録日時.Items.Count Then
            Me.クライアントForm.cmb記録日時.Enabled = False
            Me.クライアントForm.CheckBox1.Parent.Enabled = False
            Me.クライアントForm.btn新規.Focus()
        End If
    End Sub
#End Region
#Region " ●日付情報 "
#Region " Private Sub set日付情報() "
    Private Sub set日付情報()
        With Me.クライアントForm
            ' Shows today's date in the date panel; it does not depend on the selected session.
            .My日付表示パネル1._My日付 = fc.d日付関係.当日
        End With
    End Sub
#End Region
#End Region
#Region "public Sub カテゴリ別共通リスト_Click(byVal strPK_keys As String)   --implements"
    ''' <summary>
    ''' Left empty, so a click on a category list entry has no effect on this screen.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
    End Sub
#End Region

#Region " ●対象利用者-変更イベント処理 "

    '　コントロールの状態が変わるたびに発生するタイプ
    '　上限_下限はイベント起因コントロールではないので。
    '検索コントロールchangeとタイプは同じだが、IsUpdateのチェック及び
    '更新操作が行われてないことを確認する。（バイタルでは行われない）
    Private Sub クライアントForm_記録日時ValueChanged(ByVal Sender As Object, ByVal e As System.EventArgs)
        ' Returns while programmatic changes are in progress. Otherwise IsUpdate becomes True only
        ' if at least one record already has Is更新あり, so changing the time with no edited values
        ' leaves the save button as it was.
        If mIsIgnoreEvent Then Exit Sub

        Dim b As Boolean = False
        For Each obj1 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
            If obj1.Is更新あり = True Then
                b = True
                Exit For
            End If
        Next
        If b = False Then Exit Sub

        Me.IsUpdate = True
        '-------------------------------------------------------------
        Me.set保存ボタン()
    End Sub
#Region " Private Sub set保存ボタン() "
    Private Sub set保存ボタン()
        ' Keeps the save button enabled exactly when IsUpdate is True.
        If Me.IsUpdate Then
            Me.クライアントForm.btn保存.Enabled = True
        Else
            Me.クライアントForm.btn保存.Enabled = False
        End If
    End Sub
#End Region
#Region " Private Sub set削除ボタン() "
    Private Sub set削除ボタン()
        With Me.クライアントForm
            ' Disabled by default. It is enabled only when some record has a non-empty 更新キー, that
            ' is, when the session has at least one stored row that a delete could remove.
            .btn削除.Enabled = False

            If Me.m全利用者分_バイタルデータリスト Is Nothing OrElse Me.表示データリスト Is Nothing Then
            Else
                For Each obj1 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
                    If "" <> obj1.更新キー Then
                        .btn削除.Enabled = True
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub
#End Region
#End Region
#Region " ●１行クリックイベント処理 "
#Region "行クリック_共通リスト(byVal Index As Integer)"
    Private Sub クライアントForm_Myビュー一覧Click(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        ' A single click changes no data; it only rechecks whether the delete button applies.
        Me.set削除ボタン()
        '---------------------------------------------------------------
    End Sub
#End Region

    ''' <summary>
    ''' Re-entry guard for the double-click edit. Every early exit below clears it again, because a
    ''' flag left True would block all later edits.
    ''' </summary>
    Private mIs再入回避 As Boolean
    ''' <summary>
    ''' Validates the session time and the chosen user, passes the thresholds and the user's current
    ''' values to the dialog, and on OK copies the edited values back into the display row and the
    ''' matching record. It then redraws the row and marks the screen dirty.
    ''' </summary>
    Private Sub クライアントForm_Myビュー一覧DoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        If Me.mIs再入回避 Then Exit Sub
        Me.mIs再入回避 = True

        Dim cd1 As cComboData
        Dim sSelectedDateTime As String
        Dim d As DateTime

        '-------------------------------------------------------------
        sSelectedDateTime = fc.d日付関係.和暦YMD(Me.クライアントForm.date記録日時._My日付) & " " & Me.クライアントForm.time記録日時.Text
        ' The session time is assembled from the hidden date control (as a Japanese-era date) and
        ' the time text, and it must parse as a date before anything is edited.
        If Not IsDate(sSelectedDateTime) Then
            MsgBox("記録日時を正しく設定してください")
            '--------------------------------------------------------------------
            Me.mIs再入回避 = False
            Exit Sub
        End If
        If Me.クライアントForm.cmb記録日時.SelectedItem Is Nothing Then
            MsgBox("記録日時が選択されていません")
            '--------------------------------------------------------------------
            Me.mIs再入回避 = False
            Exit Sub
        End If

        ' Users marked as away from the facility are shown, but they cannot be edited.
        If Me.表示データリスト(Index).バイタル管理情報_Is施設に在所していない Then
            MsgBox("不在なので、設定できません")
            '--------------------------------------------------------------------
            Me.mIs再入回避 = False
            Exit Sub
        End If
        '-------------------------------------------------------------
        Dim f As New dバイタル_一覧設定
        With Me.表示データリスト(Index)
            d = CDate(sSelectedDateTime)
            ' If the time in the hidden controls differs from the selected entry's key, it must
            ' not equal any other listed session. For example, with 10:00 selected, 14:00 typed
            ' and another entry at 14:00, the edit is refused, since saving would move this
            ' session onto the existing one.
            If CDate(CType(Me.クライアントForm.cmb記録日時.SelectedItem, cComboData).内部キー) <> d Then
                For Each cd1 In Me.クライアントForm.cmb記録日時.Items
                    If IsDate(cd1.内部キー) Then
                        If CDate(cd1.内部キー) = d Then
                            MsgBox("指定された記録日時は、すでに記録済みです")
                            '--------------------------------------------------------------------
                            Me.mIs再入回避 = False
                            Exit Sub
                        End If
                    End If
                Next
            End If

            ' The ideal ranges from the cached initial-value settings are handed over for the
            ' dialog's range checks. Like all inputs below, they are set through the type name
            ' dバイタル_一覧設定 rather than through the instance f.
            dバイタル_一覧設定.脈拍_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_脈拍_適正上限値
            dバイタル_一覧設定.脈拍_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_脈拍_適正下限値
            dバイタル_一覧設定.呼吸_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_呼吸_適正上限値
            dバイタル_一覧設定.呼吸_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_呼吸_適正下限値
            dバイタル_一覧設定.血圧_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_血圧_適正上限値
            dバイタル_一覧設定.血圧_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_血圧_適正下限値
            dバイタル_一覧設定.体温_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_体温_適正上限値
            dバイタル_一覧設定.体温_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_体温_適正下限値
            dバイタル_一覧設定.酸素_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_酸素_適正上限値
            dバイタル_一覧設定.酸素_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_酸素_適正下限値

            dバイタル_一覧設定.血圧低_基準_上限値 = mCashManager.m初期値情報.バイタル_初期値_血圧低_適正上限値
            dバイタル_一覧設定.血圧低_基準_下限値 = mCashManager.m初期値情報.バイタル_初期値_血圧低_適正下限値

            dバイタル_一覧設定.記録日時 = d
            ' The header shows the name and "sex age歳", with the age computed from the cached
            ' birth date.
            dバイタル_一覧設定.利用者名 = .利用者キャッシュデータ.simei
            dバイタル_一覧設定.性別と年齢 = .利用者キャッシュデータ.seibetu & " " & fc.d日付関係.年齢(.利用者キャッシュデータ.birth) & "歳"
            dバイタル_一覧設定.脈拍 = .日常業務_バイタル_脈拍
            dバイタル_一覧設定.呼吸 = .日常業務_バイタル_呼吸
            dバイタル_一覧設定.血圧_高 = .日常業務_バイタル_血圧_高
            dバイタル_一覧設定.血圧_低 = .日常業務_バイタル_血圧_低
            dバイタル_一覧設定.体温 = .日常業務_バイタル_体温
            dバイタル_一覧設定.酸素 = .日常業務_バイタル_酸素

            dバイタル_一覧設定.コメント = .日常業務_バイタル_コメント

            Dim bV日 As cデータ_バイタル
            ' Copies the follow-up options of this user's record into the dialog. The mail option
            ' counts as on when the flag is set or a mail group name is already stored.
            For Each bV日 In Me.m全利用者分_バイタルデータリスト
                If .内部キー_FK_利用者 = bV日.FK_利用者 Then
                    '--------------------------------------------------------------------
                    dバイタル_一覧設定.Is登録状況反映済み = bV日.Is登録状況反映済み
                    dバイタル_一覧設定.Is支援経過にも登録 = bV日.Is支援経過にも登録
                    dバイタル_一覧設定.Is注意事項にも登録 = bV日.Is注意事項にも登録
                    dバイタル_一覧設定.Is連絡メールにも通知 = bV日.Is連絡メールにも通知 OrElse "" <> bV日.連絡メール_グループ名
                    dバイタル_一覧設定.連絡メール_グループ名 = bV日.連絡メール_グループ名
                    dバイタル_一覧設定.支援経過など_分類 = bV日.支援経過など_分類
                    dバイタル_一覧設定.支援経過など_報告者 = bV日.支援経過など_報告者
                    ' When no reporter is stored, the record's staff code is offered instead.
                    If "" = bV日.支援経過など_報告者 Then dバイタル_一覧設定.支援経過など_報告者 = bV日.職員コード
                    dバイタル_一覧設定.支援経過など_報告連絡内容 = bV日.支援経過など_報告連絡内容

                    Exit For
                End If
            Next
        End With

        With f
            ' Cancel returns before anything is written, so neither the row nor the record
            ' changes.
            If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                Me.mIs再入回避 = False
                Exit Sub
            End If
        End With
        Dim x1 As c一覧ComboData
        With Me.表示データリスト(Index)
            ' The display row gets the edited values so that it can be redrawn, while the matching
            ' record below gets the same values for the save.
            .日常業務_バイタル_脈拍 = dバイタル_一覧設定.脈拍
            .日常業務_バイタル_呼吸 = dバイタル_一覧設定.呼吸
            .日常業務_バイタル_血圧_高 = dバイタル_一覧設定.血圧_高
            .日常業務_バイタル_血圧_低 = dバイタル_一覧設定.血圧_低
            .日常業務_バイタル_体温 = dバイタル_一覧設定.体温
            .日常業務_バイタル_酸素 = dバイタル_一覧設定.酸素

            .日常業務_バイタル_コメント = dバイタル_一覧設定.コメント

            For Each bV日 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
                If .内部キー_FK_利用者 = bV日.FK_利用者 Then
                    bV日.脈拍 = dバイタル_一覧設定.脈拍
                    bV日.呼吸 = dバイタル_一覧設定.呼吸
                    bV日.血圧_高 = dバイタル_一覧設定.血圧_高
                    bV日.血圧_低 = dバイタル_一覧設定.血圧_低
                    bV日.体温 = dバイタル_一覧設定.体温
                    bV日.酸素 = dバイタル_一覧設定.酸素
                    bV日.コメント = dバイタル_一覧設定.コメント

                    bV日.Is登録状況反映済み = dバイタル_一覧設定.Is登録状況反映済み
                    bV日.Is支援経過にも登録 = dバイタル_一覧設定.Is支援経過にも登録
                    bV日.Is注意事項にも登録 = dバイタル_一覧設定.Is注意事項にも登録
                    bV日.Is連絡メールにも通知 = dバイタル_一覧設定.Is連絡メールにも通知
                    bV日.連絡メール_グループ = dバイタル_一覧設定.連絡メール_グループ名
                    bV日.支援経過など_分類 = dバイタル_一覧設定.支援経過など_分類
                    bV日.支援経過など_報告者 = dバイタル_一覧設定.支援経過など_報告者
                    bV日.支援経過など_報告連絡内容 = dバイタル_一覧設定.支援経過など_報告連絡内容
                    ' The staff code follows the chosen reporter, and the staff name comes from
                    ' the dialog's reporter name.
                    bV日.職員コード = bV日.支援経過など_報告者
                    bV日.職員名 = dバイタル_一覧設定.支援経過など_報告者_氏名
                    bV日.連絡メール_グループ名 = dバイタル_一覧設定.連絡メール_グループ名
                    ' Only records marked here, or all stored ones when the session time has
                    ' moved, are written by updateProc.
                    bV日.Is更新あり = True

                    Exit For
                End If
            Next
            '---------------------------------------------------------
            x1 = New c一覧ComboData(False, "", "", .内部キー_FK_利用者)
            Me.行データ作成_一覧設定(x1, Me.表示データリスト(Index))
            Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.ListUpd(x1, Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.ListIndex)
            Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Refresh()

        End With

        '--------------------------------------------------------------------
        Me.IsUpdate = True

        With Me.クライアントForm
            .btn保存.Enabled = True
        End With
        '----------
        Me.mIs再入回避 = False
    End Sub
#End Region
#Region " ●記録日時_date,time_Leave-TextChanged-ValueChanged-Format  "

#Region " Private Function Is有効な日時() As Boolean "
    ''' <summary>
    ''' True only if the date text parses and is not the null date, and the time text parses and,
    ''' placed after a fixed date, is also not the null date. Save refuses to run otherwise.
    ''' </summary>
    Private Function is有効な日時() As Boolean
        With Me.クライアントForm
            If IsDate(.date記録日時.TextBox1.Text) Then
                If Not mAdo.isNullDate(.date記録日時.TextBox1.Text) Then
                    If IsDate(.time記録日時.Text) Then
                        If Not mAdo.isNullDate("2099-01-01 " & .time記録日時.Text) Then
                            Return True
                        End If
                    End If
                End If
            End If
        End With

        Return False
    End Function
#End Region
#End Region
#Region "public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)"
    ''' <summary>
    ''' Does nothing without pending edits. The confirmation is shown when the user is leaving the
    ''' screen or when the setting does not skip it. No while leaving discards the edits by clearing
    ''' IsUpdate; No otherwise just returns. Cancel records ユーザがキャンセル in the status so that a caller
    ''' can stop the navigation.
    ''' </summary>
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.IsUpdate Then Exit Sub
        '-------------------------------------------------------------

        If Not Me.is有効な日時() Then
            MsgBox("記録日時が有効ではありません")
            Exit Sub
        End If

        Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
        Dim iMBR As MsgBoxResult = MsgBoxResult.Yes
        If Me.Is他の画面へ移ろうとしているとき OrElse Not PropIni.Is保存確認メッセージなし Then
            iMBR = MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel)
        End If
        If iMBR = MsgBoxResult.No Then
            If Me.Is他の画面へ移ろうとしているとき Then
                Me.IsUpdate = False
            End If
            Exit Sub
        ElseIf iMBR = MsgBoxResult.Cancel Then
            Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Exit Sub
        End If

        '-------------------------------------------------------------
        Me.InvokeSaveData(False)
        ' After the write, the edit flags are reset, so the next save starts clean and the
        ' date/time handler no longer treats old edits as pending.
        Me.IsUpdate = False
        cデータ_バイタル.Reset更新あり(Me.m全利用者分_バイタルデータリスト)

        '-------------------------------------------------------------
        With Me.クライアントForm
            ' After a save, the buttons locked by 新規 are enabled again along with the session
            ' combo.
            .btn保存.Enabled = False
            .btn削除.Enabled = True
            .btn印刷.Enabled = True
            .btn新規.Enabled = True
            .cmb記録日時.Enabled = True

            ' The saved session time may have been changed in the hidden controls. The entry at
            ' the last selected index is therefore rebuilt with its existing number and the new
            ' time, with events ignored so that the replacement does not reload the list.
            Dim d As DateTime = CDate(fc.d日付関係.西暦YMD(.date記録日時._My日付) & " " & .time記録日時.Text)
            Dim iRirekino As Integer = fc.ToInt(CType(.cmb記録日時.Items(Me.mクリック直前_cmb記録日時SelectedIndex), cComboData).表示テキスト情報(0).表示テキスト)
            '------------------------------------------------
            Me.mIsIgnoreEvent = True
            .cmb記録日時.Items.Item(Me.mクリック直前_cmb記録日時SelectedIndex) = Me.editCmb記録日時_行(iRirekino, d)
            Me.mIsIgnoreEvent = False
        End With
    End Sub
#End Region
#Region " Public Overrides Sub InvokeSaveData() "
    ''' <summary>
    ''' Runs updateProc inside cAdo's locked update and returns its result; the isNew argument is
    ''' not used.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim adoObj As cAdo = fc.AdoObj_Upd
        Return adoObj.LockありのDB更新(New cAdo.updateProc(AddressOf Me.updateProc))
    End Function
    ''' <summary>
    ''' Writes the session in three passes: it updates stored rows found by 更新キー, appends new rows,
    ''' and forwards flagged entries to the support records. If the records' time differs from the
    ''' hidden date/time controls, every stored row is rewritten so that the whole session moves
    ''' together.
    ''' </summary>
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean
        Dim b As Boolean = False ' 日時now_at_処理先頭_cmb記録日時と 画面で操作されているコントロールの日時が違う場合 は全データを操作する
        Dim now_at_処理先頭_cmb記録日時 As DateTime = CDate(fc.d日付関係.西暦YMD(Me.クライアントForm.date記録日時._My日付) & " " & Me.クライアントForm.time記録日時.Text)
        If Not Me.m全利用者分_バイタルデータリスト Is Nothing AndAlso 0 < Me.m全利用者分_バイタルデータリスト.Count Then
            ' Only the first record is checked, because make利用者リスト gives all records the same
            ' 記録日時. For example, if the records are at 10:00 and the controls show 10:30, b is
            ' True and every stored row gets 10:30.
            If Me.m全利用者分_バイタルデータリスト(0).記録日時 <> now_at_処理先頭_cmb記録日時 Then
                b = True
            End If
        End If

        '-------------------------------------------------------------
        Dim sc As cSqlString = New cSqlString
        ' Collects the keys of the stored records to rewrite, quoted with ' and separated by
        ' commas, for the [更新キー] condition of the update query.
        For Each obj1 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
            If obj1.Is更新あり OrElse b Then
                If "" <> obj1.更新キー Then
                    sc.Add(obj1.更新キー, True, "'", ",")
                End If
            End If
        Next

        '-------------------------------------------------------------
        For Each obj1 As cAdo In New SelectUpdate("T_日常業務_バイタル", sc.Text("[更新キー]", False))
            ' Each row returned for update is matched back to its record by key, given the current
            ' session time and saved with all of the record's public fields.
            For Each obj2 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
                If obj2.更新キー = obj1.GetString("[更新キー]") Then
                    obj2.記録日時 = now_at_処理先頭_cmb記録日時
                    obj1.Save_1レコード(obj2, obj2.MyPublicFieldList)
                    Exit For
                End If
            Next
        Next

        '-------------------------------------------------------------
        adoObj.GetRs_Update("T_日常業務_バイタル")
        ' Edited records without a key have never been stored. Each one is appended with a fresh
        ' GUID as its key and the current session time, so a later save finds it in the update
        ' pass instead of appending it again.
        For Each obj1 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
            If obj1.Is更新あり AndAlso "" = obj1.更新キー Then
                adoObj.Append()
                obj1.更新キー = System.Guid.NewGuid.ToString '　ユニーク
                obj1.記録日時 = now_at_処理先頭_cmb記録日時

                adoObj.Save_1レコード(obj1, obj1.MyPublicFieldList)
            End If
        Next

        '-------------------------------------------------------------
        For Each obj1 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
            ' Records that were not edited, or have none of the three follow-up options on, are
            ' not forwarded.
            With obj1
                If Not .Is更新あり Then Continue For

                If Not (.Is支援経過にも登録 OrElse .Is注意事項にも登録 OrElse .Is連絡メールにも通知) Then
                    Continue For
                End If

                ' The forwarded values are set through the type name dバイタル_利用者, one record at a
                ' time, before its save procedure runs on the same cAdo.
                dバイタル_利用者.Is支援経過にも登録 = .Is支援経過にも登録
                dバイタル_利用者.Is注意事項にも登録 = .Is注意事項にも登録
                dバイタル_利用者.FK_利用者 = .FK_利用者
                ' The registration date gets only the date part of the session time, and the
                ' registration time gets the date with hours and minutes.
                dバイタル_利用者.支援経過など_Date登録日 = CDate(fc.d日付関係.西暦YMD(.記録日時))
                dバイタル_利用者.支援経過など_Time登録日 = CDate(fc.d日付関係.西暦YMDHM(.記録日時))
                dバイタル_利用者.支援経過など_分類 = .支援経過など_分類
                dバイタル_利用者.支援経過など_報告者 = .支援経過など_報告者
                dバイタル_利用者.支援経過など_報告連絡内容 = .支援経過など_報告連絡内容
                dバイタル_利用者.Is連絡メールにも通知 = .Is連絡メールにも通知
                dバイタル_利用者.連絡メール_グループ名 = .連絡メール_グループ
                dバイタル_利用者.連絡メール用_コメント = .支援経過など_報告連絡内容

                ' A False result ends updateProc with False, and the records that follow are not
                ' forwarded.
                If Not dバイタル_利用者.DBバイタルから経過記録や注意事項への保存Proc(adoObj) Then
                    Return False 'キャンセル
                End If
            End With
        Next

        Return True
    End Function
#End Region
#Region " Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs) "
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Unsaved edits must be saved, discarded or the action cancelled before a new session is
        ' started.
        If Not Me.is保存確認_OK() Then Exit Sub


        '-------------------------------------------------------------
        With Me.クライアントForm
            Dim fRecordTime As New dバイタル_記録日時設定

            ' The time dialog starts at the current time, to the minute, and Cancel leaves the
            ' screen unchanged.
            dバイタル_記録日時設定.記録日時 = CDate(fc.d日付関係.西暦YMDHM(fc.d日付関係.当日))
            If fRecordTime.ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then Return

            '  「新規ボタン」クリック時　及び　「日付設定」時
            '----------------------------------------------------
            Dim b記録テーブルにすでにある As Boolean = False
            ' A time that is already a listed session is refused, so each combo entry stays unique
            ' by time.
            For Each obj1 As cComboData In .cmb記録日時.Items
                If CDate(obj1.内部キー) = dバイタル_記録日時設定.記録日時 Then
                    b記録テーブルにすでにある = True
                    Exit For
                End If
            Next
            If b記録テーブルにすでにある Then
                MsgBox("指定の記録日時(" & fc.d日付関係.和暦YY年MM月DD日空白HH_colon_MM(dバイタル_記録日時設定.記録日時) & ")は、すでに記録済みです")
                Exit Sub
            End If

            ' The hidden controls and the label take the new time with events ignored, so the
            ' date/time handler does not fire during the update.
            Me.m検索条件_記録日時 = dバイタル_記録日時設定.記録日時
            Me.mIsIgnoreEvent = True
            .date記録日時._My日付 = CDate(fc.d日付関係.西暦YMD(dバイタル_記録日時設定.記録日時))
            .time記録日時.Text = fc.d日付関係.時間HM(dバイタル_記録日時設定.記録日時)
            .lbl記録日時.Text = fc.d日付関係.和暦YMDHM(dバイタル_記録日時設定.記録日時)
            Me.mIsIgnoreEvent = False

            '-------------------
            Dim iMaxRirekigoHatsubango1 As Integer = 0
            ' The new entry is numbered one above the highest number in the list. With entries
            ' 000001 to 000005, it becomes 000006.
            For Each obj1 As cComboData In .cmb記録日時.Items
                If iMaxRirekigoHatsubango1 < fc.ToInt(obj1.表示テキスト情報(0).表示テキスト) Then
                    iMaxRirekigoHatsubango1 = fc.ToInt(obj1.表示テキスト情報(0).表示テキスト)
                End If
            Next

            ' The new entry goes on top. Selecting it goes through the combo handler, which
            ' rebuilds the user list for a time that has no stored rows yet.
            Dim cd1 As cComboData = Me.editCmb記録日時_行(iMaxRirekigoHatsubango1 + 1, dバイタル_記録日時設定.記録日時)
            .cmb記録日時.Items.Insert(0, cd1)
            .cmb記録日時.SelectedIndex = 0
            ' Until the new session is saved, switching sessions, adding another one and printing
            ' are blocked; Click_保存ボタン enables them again.
            .cmb記録日時.Enabled = False
            .btn新規.Enabled = False
            .btn印刷.Enabled = False

            .CheckBox1.Parent.Enabled = True
        End With
    End Sub
#End Region
#Region " Private Sub クライアントForm_記録日時cmb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)"
    ''' <summary>
    ''' The shared filter handler runs first and may reload the list, or restore the previous
    ''' selection if the user cancels the save prompt. The index is read afterwards, so it matches
    ''' the selection that remains, and the labels and hidden date/time controls are then set from
    ''' that entry's key.
    ''' </summary>
    Private Sub クライアントForm_cmb記録日時Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.mIsIgnoreEvent Then Exit Sub
        '-------------------------------------------------------------
        Me.クライアントForm_検索コントロールChange(sender, e)

        Me.mクリック直前_cmb記録日時SelectedIndex = CType(sender, System.Windows.Forms.ComboBox).SelectedIndex

        With Me.クライアントForm
            Dim d As DateTime = CDate(CType(.cmb記録日時.SelectedItem, cComboData).内部キー)
            .lbl記録日時.Text = fc.d日付関係.和暦MM月DD日_曜日空白HH_colon_MM(d)
            Me.mIsIgnoreEvent = True
            .date記録日時._My日付 = CDate(fc.d日付関係.西暦YMD(d))
            .time記録日時.Text = fc.d日付関係.時間HM(d)
            Me.mIsIgnoreEvent = False
        End With
    End Sub
#End Region
    ''' <summary>
    ''' Builds a combo entry: the display text is the number padded to six digits, a space and the
    ''' Japanese-era date and time, and the key is the Western date and time. For example, 7 becomes
    ''' "000007 " followed by the date.
    ''' </summary>
    Private Function editCmb記録日時_行(ByVal iCount As Integer, ByVal iDateTime As DateTime) As cComboData
        Return New cComboData(Format(iCount, "000000") & " " & fc.d日付関係.和暦YY年MM月DD日空白HH_colon_MM(iDateTime), fc.d日付関係.西暦YMDHM(iDateTime))
    End Function
#Region " Private Function is保存確認_OK() As Boolean "
    ''' <summary>
    ''' With no unsaved edits this returns True at once. Otherwise it runs the leave prompt with the
    ''' leaving flag set, so a No in Click_保存ボタン discards the edits. On cancel, the session
    ''' selection and filters are set back from the saved search conditions and False is returned.
    ''' </summary>
    Private Function is保存確認_OK() As Boolean
        If Me.IsUpdate = True Then
            ' The flag is set while the prompt runs and cleared again whether or not it is cancelled.
            Me.mIsIgnoreEvent = True
            '--------------------------------------------------
            Dim isCancel As Boolean = False
            Me.Is他の画面へ移ろうとしているとき = True
            Me.カテゴリ別共通リスト_Clicking(isCancel)
            Me.Is他の画面へ移ろうとしているとき = False

            ' The restore goes through mIsIgnoreEvent, so setting these controls back raises no
            ' further reload or prompt.
            If isCancel Then
                With Me.クライアントForm
                    .cmb記録日時.SelectedIndex = Me.mクリック直前_cmb記録日時SelectedIndex
                    .CheckBox1.Checked = Not ("" = Me.m検索条件_施設入所区分_通所)
                    .CheckBox2.Checked = Not ("" = Me.m検索条件_施設入所区分_ショート)
                    .CheckBox3.Checked = Not ("" = Me.m検索条件_施設入所区分_入所)
                    .cmb建物区分.Text = Me.m検索条件_建物区分
                End With
                '-----------
                Me.mIsIgnoreEvent = False
                Return False
            End If
            Me.mIsIgnoreEvent = False
            '--------------------------------------------------
        End If
        Return True
    End Function
#End Region
#Region " Private Sub クライアントForm_検索コントロールChange(ByVal sender As Object, ByVal e As System.EventArgs) "
    ''' <summary>
    ''' Handles every filter and session change. A change of session rebuilds the records from the
    ''' schedule and the database, while the other filters only refilter the rows that are already
    ''' loaded.
    ''' </summary>
    Private Sub クライアントForm_検索コントロールChange(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            If mIsIgnoreEvent Then Exit Sub
            If Not is保存確認_OK() Then Exit Sub

            '-------------------------------------------------------------
            '  利用者はprivateメンバー変数に入るが、開始時刻等の複数行に影響するので、日付が影響しう場合はリロードする。
            Me.mIsIgnoreEvent = False

            Dim bRenewOnly利用者 As Boolean = False
            ' Only a session change sets bRenewOnly利用者, because the stored values depend on the
            ' time, not on the filters.
            If sender.Equals(.cmb記録日時) Then
                Me.m検索条件_記録日時 = CDate(CType(.cmb記録日時.SelectedItem, cComboData).内部キー)
                bRenewOnly利用者 = True
            ElseIf sender.Equals(.cmb建物区分) Then
                Me.m検索条件_建物区分 = CType(.cmb建物区分.SelectedItem, cComboData).内部キー
            End If
            '----------
            Me.m検索条件_施設入所区分_通所 = ""
            Me.m検索条件_施設入所区分_ショート = ""
            Me.m検索条件_施設入所区分_入所 = ""
            If .CheckBox1.Checked Then Me.m検索条件_施設入所区分_通所 = "通所"
            If .CheckBox2.Checked Then Me.m検索条件_施設入所区分_ショート = "ショート"
            If .CheckBox3.Checked Then Me.m検索条件_施設入所区分_入所 = "入所"

            '-------------------------------------------------------------
            If bRenewOnly利用者 Then
                Me.make利用者リスト()
            End If
            ' Reload with renewal, which refilters through Is条件_一致 and then updates the delete
            ' button.
            Me.Reload画面上のリスト(True)
        End With
    End Sub
#End Region
#Region " Private Sub クライアントForm_一覧表示ボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) "
    Private Sub クライアントForm_一覧表示ボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' A click on the page button that is already selected is cancelled, so the current page is
        ' never reloaded by it.
        If sender._MyIs選択状態 Then
            isCancel = True
            Exit Sub
        End If
        '-------------------------------------------------------------
        Me.Is他の画面へ移ろうとしているとき = True
        ' Runs the leave prompt with the leaving flag set. The flag is cleared only when the user
        ' cancels; otherwise it stays set while the page changes.
        Me.カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Me.Is他の画面へ移ろうとしているとき = False
    End Sub
#End Region
#Region " Private Sub クライアントForm_一覧表示ボタンClick(ByVal sender As Object, ByVal e As System.EventArgs) "
    Private Sub クライアントForm_一覧表示ボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Passes the current major and minor page numbers with 1 to DispatchPage.
        Call DispatchPage(Run.MajorNo, Run.MinorNo, 1)
    End Sub
#End Region

#Region " ●一覧自体に表示する項目-Data "
#Region " Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)---Overrides1 "
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub
    End Sub
#End Region
#Region "   Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean   ---利用者データ条件付き一致"
    ''' <summary>
    ''' A row must first pass the base class checks. The facility filter accepts every row when no
    ''' box is ticked; otherwise the row's 施設入所区分 must equal one of the ticked values. The building
    ''' filter applies only when a building is chosen.
    ''' </summary>
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Dim b1 As Boolean
        '------------------------------------------------------------------------
        b1 = MyBase.Is条件_一致(id)
        If Not b1 Then Return False

        '------------------------------------------------------------------------
        With id
            '<施設入所区分>-------------------------------------------
            '【条件】

            '-----------------------------------------------------------------------
            '  ==>利用者の在所区分にかかわらないですべてを「一致行」とする。
            '-----------------------------------------------------------------------

            If "" = Me.m検索条件_施設入所区分_通所 AndAlso "" = Me.m検索条件_施設入所区分_ショート AndAlso "" = Me.m検索条件_施設入所区分_入所 Then
            Else
                ' For example, with only ショート ticked, a row whose type is 入所 is rejected.
                b1 = False
                If "" <> Me.m検索条件_施設入所区分_通所 AndAlso Me.m検索条件_施設入所区分_通所 = .バイタル管理情報_施設入所区分 Then b1 = True
                If "" <> Me.m検索条件_施設入所区分_ショート AndAlso Me.m検索条件_施設入所区分_ショート = .バイタル管理情報_施設入所区分 Then b1 = True
                If "" <> Me.m検索条件_施設入所区分_入所 AndAlso Me.m検索条件_施設入所区分_入所 = .バイタル管理情報_施設入所区分 Then b1 = True
                If Not b1 Then Return False
            End If
            '<建物区分 >-------------------------------------------
            '【条件】
            If ("" <> Me.m検索条件_建物区分) AndAlso (Me.m検索条件_建物区分 <> .バイタル管理情報_建物区分) Then
                ' make利用者リスト sets no 建物区分 on 通所 rows, so choosing a building filters those rows
                ' out.
                Return False
            End If
        End With

        '-----------------------------------------------------------------
        Return True
    End Function
#End Region
#End Region
#Region " ●一覧自体に表示する項目-Create画面_一覧設定_行データ作成 "
    ''' <summary>
    ''' Builds the list text for one user: the name, the current values with the comment, and the
    ''' previous values with the comment, each at a fixed horizontal position with its own color.
    ''' Empty values are never range-checked or colored.
    ''' </summary>
    Private Sub 行データ作成_一覧設定(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        '#######################################################
        Dim i桁長 As Integer
        Dim s1 As String
        Dim 基本色1 As Color = Color.Black
        Dim 今回脈拍色1 As Color = Color.Black
        Dim 今回呼吸色1 As Color = Color.Black
        Dim 今回血圧_高色1 As Color = Color.Black
        Dim 今回血圧_低色1 As Color = Color.Black
        Dim 今回体温色1 As Color = Color.Black
        Dim 今回酸素色1 As Color = Color.Black

        Dim 前回脈拍色1 As Color = Color.Black
        Dim 前回呼吸色1 As Color = Color.Black
        Dim 前回血圧_高色1 As Color = Color.Black
        Dim 前回血圧_低色1 As Color = Color.Black
        Dim 前回体温色1 As Color = Color.Black
        Dim 前回酸素色1 As Color = Color.Black
        ' A current value outside its range colors that cell and the user's name with 範囲外色. A
        ' previous value outside its range colors its own cell red, and colors the name with 前回変動色
        ' only if no current value has already made it red.
        Dim 範囲外色 As Color = Color.FromArgb(&HC0, 0, 0)
        Dim 前回変動色 As Color = Color.FromArgb(0, &H80, 0)
        '#####################
        With id

            '#####################################################
            '  今回
            If "" <> .日常業務_バイタル_脈拍 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_脈拍_適正下限値) > fc.ToInt(.日常業務_バイタル_脈拍) OrElse _
                fc.ToInt(.日常業務_バイタル_脈拍) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_脈拍_適正上限値)) Then
                基本色1 = 範囲外色
                今回脈拍色1 = 範囲外色
            End If
            ' The range checks go through fc.ToInt on both the limits and the values. For example,
            ' with pulse limits of 50 and 100, a current pulse of 110 marks both the pulse and the
            ' name.
            If "" <> .日常業務_バイタル_呼吸 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_呼吸_適正下限値) > fc.ToInt(.日常業務_バイタル_呼吸) OrElse _
                fc.ToInt(.日常業務_バイタル_呼吸) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_呼吸_適正上限値)) Then
                基本色1 = 範囲外色
                今回呼吸色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_血圧_高 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧_適正下限値) > fc.ToInt(.日常業務_バイタル_血圧_高) OrElse _
                fc.ToInt(.日常業務_バイタル_血圧_高) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧_適正上限値)) Then
                基本色1 = 範囲外色
                今回血圧_高色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_血圧_低 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧低_適正下限値) > fc.ToInt(.日常業務_バイタル_血圧_低) OrElse _
                fc.ToInt(.日常業務_バイタル_血圧_低) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧低_適正上限値)) Then
                基本色1 = 範囲外色
                今回血圧_低色1 = 範囲外色
            End If
            ' Temperature is the only value compared with CDbl, so decimal readings are compared
            ' with their fractional part.
            If "" <> .日常業務_バイタル_体温 AndAlso (CDbl(mCashManager.m初期値情報.バイタル_初期値_体温_適正下限値) > CDbl(.日常業務_バイタル_体温) OrElse _
                   CDbl(mCashManager.m初期値情報.バイタル_初期値_体温_適正上限値) < CDbl(.日常業務_バイタル_体温)) Then
                基本色1 = 範囲外色
                今回体温色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_酸素 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_酸素_適正下限値) > fc.ToInt(.日常業務_バイタル_酸素) OrElse _
                fc.ToInt(.日常業務_バイタル_酸素) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_酸素_適正上限値)) Then
                基本色1 = 範囲外色
                今回酸素色1 = 範囲外色
            End If
            '------------------------------------------------------------------------------------------------
            If "" <> .日常業務_バイタル_前回_脈拍 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_脈拍_適正下限値) > fc.ToInt(.日常業務_バイタル_前回_脈拍) OrElse _
                fc.ToInt(.日常業務_バイタル_前回_脈拍) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_脈拍_適正上限値)) Then
                ' Once the name is red because of a current value, previous values no longer
                ' change its color.
                If 基本色1 <> 範囲外色 Then
                    基本色1 = 前回変動色
                End If
                前回脈拍色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_前回_呼吸 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_呼吸_適正下限値) > fc.ToInt(.日常業務_バイタル_前回_呼吸) OrElse _
                fc.ToInt(.日常業務_バイタル_前回_呼吸) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_呼吸_適正上限値)) Then
                If 基本色1 <> 範囲外色 Then
                    基本色1 = 前回変動色
                End If
                前回呼吸色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_前回_血圧_高 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧_適正下限値) > fc.ToInt(.日常業務_バイタル_前回_血圧_高) OrElse _
                fc.ToInt(.日常業務_バイタル_前回_血圧_高) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧_適正上限値)) Then
                If 基本色1 <> 範囲外色 Then
                    基本色1 = 前回変動色
                End If
                前回血圧_高色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_前回_血圧_低 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧低_適正下限値) > fc.ToInt(.日常業務_バイタル_前回_血圧_低) OrElse _
                    fc.ToInt(.日常業務_バイタル_前回_血圧_低) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_血圧低_適正上限値)) Then
                If 基本色1 <> 範囲外色 Then
                    基本色1 = 前回変動色
                End If
                前回血圧_低色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_前回_体温 AndAlso (CDbl(mCashManager.m初期値情報.バイタル_初期値_体温_適正下限値) > CDbl(.日常業務_バイタル_前回_体温) OrElse _
                    CDbl(mCashManager.m初期値情報.バイタル_初期値_体温_適正上限値) < CDbl(.日常業務_バイタル_前回_体温)) Then
                If 基本色1 <> 範囲外色 Then
                    基本色1 = 前回変動色
                End If
                前回体温色1 = 範囲外色
            End If
            If "" <> .日常業務_バイタル_前回_酸素 AndAlso (fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_酸素_適正下限値) > fc.ToInt(.日常業務_バイタル_前回_酸素) OrElse _
                fc.ToInt(.日常業務_バイタル_前回_酸素) > fc.ToInt(mCashManager.m初期値情報.バイタル_初期値_酸素_適正上限値)) Then
                If 基本色1 <> 範囲外色 Then
                    基本色1 = 前回変動色
                End If
                前回酸素色1 = 範囲外色
            End If
        End With

        '-----------------------------------------------------
        '　それ以外
        '-----------------------------------------------------
        Dim 固定文字色 As Color = Color.Black

        i桁長 = 2
        ' Column positions are passed in i桁長.
        Call c一覧表示_基本クラス.Create表示項目(cd, id.Dis利用者名, i桁長, 基本色1)

        Dim iTabNext As Integer = 44 '（上限_下限を除く）2+1+5+16+16+3+12+2+2+1+10+2 '（上限_下限を含む）2+1+5+16+16+3+12+2+2+1+2 = 62

        ' The current block starts at 113, and each column moves right by iTabNext. Blood pressure
        ' sits 40 past respiration, at 197.
        i桁長 = 113
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_脈拍, i桁長, 今回脈拍色1)
        i桁長 += iTabNext
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_呼吸, i桁長, 今回呼吸色1)

        i桁長 += iTabNext - 4
        ' Blood pressure is right-aligned in three characters ("98" becomes " 98"), with the colon
        ' 17 to the right and the low value 28 to the right.
        Call c一覧表示_基本クラス.Create表示項目(cd, IIf("" <> id.日常業務_バイタル_血圧_高, Right("   " & id.日常業務_バイタル_血圧_高, 3), ""), i桁長, 今回血圧_高色1)
        Call c一覧表示_基本クラス.Create表示項目(cd, "：", i桁長 + 17, 固定文字色)
        Call c一覧表示_基本クラス.Create表示項目(cd, IIf("" <> id.日常業務_バイタル_血圧_低, Right("   " & id.日常業務_バイタル_血圧_低, 3), ""), i桁長 + 28, 今回血圧_低色1)

        ' The temperature skips 68 past the blood pressure, to 265, leaving room for the high,
        ' colon and low pair; oxygen follows at 309 and the comment at 333.
        i桁長 += iTabNext + 24
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_体温, i桁長, 今回体温色1)

        i桁長 += iTabNext
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_酸素, i桁長, 今回酸素色1)

        Dim sコメント As String = id.日常業務_バイタル_コメント
        Dim iColor As Color = 固定文字色
        ' Users away from the facility get a "[外泊中]：" prefix and the away color, and the comment
        ' is then cut to 30 half-width characters.
        If id.バイタル管理情報_Is施設に在所していない Then
            sコメント = "[外泊中]：" & sコメント
            iColor = xConst.外出外泊_外泊中_文字色()
        End If
        sコメント = fc.s文字関係.Mid_半角文字数指定(sコメント, 30)
        i桁長 += iTabNext - 20
        Call c一覧表示_基本クラス.Create表示項目(cd, sコメント, i桁長, iColor)

        '----------------------------------------------------
        i桁長 = 536
        ' The previous block repeats the same spacing from 536: respiration at 580, blood pressure
        ' at 620, temperature at 688, oxygen at 732 and the comment at 756.
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_前回_脈拍, i桁長, 前回脈拍色1)
        i桁長 += iTabNext
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_前回_呼吸, i桁長, 前回呼吸色1)

        i桁長 += iTabNext - 4
        Call c一覧表示_基本クラス.Create表示項目(cd, IIf("" <> id.日常業務_バイタル_前回_血圧_高, Right("   " & id.日常業務_バイタル_前回_血圧_高, 3), ""), i桁長, 前回血圧_高色1)
        Call c一覧表示_基本クラス.Create表示項目(cd, "：", i桁長 + 17, 固定文字色)
        Call c一覧表示_基本クラス.Create表示項目(cd, IIf("" <> id.日常業務_バイタル_前回_血圧_低, Right("   " & id.日常業務_バイタル_前回_血圧_低, 3), ""), i桁長 + 28, 前回血圧_低色1)

        i桁長 += iTabNext + 24
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_前回_体温, i桁長, 前回体温色1)

        i桁長 += iTabNext
        Call c一覧表示_基本クラス.Create表示項目(cd, id.日常業務_バイタル_前回_酸素, i桁長, 前回酸素色1)

        ' The previous comment is cut to 28 half-width characters. If that shortened it, the last
        ' remaining character is replaced by "...", so the truncation is visible.
        s1 = fc.s文字関係.Mid_半角文字数指定(id.日常業務_バイタル_前回_コメント, 28, False)
        If 1 < Len(s1) AndAlso s1 <> id.日常業務_バイタル_前回_コメント Then
            s1 = Mid(s1, 1, Len(s1) - 1) & "..."
        End If
        i桁長 += iTabNext - 20
        Call c一覧表示_基本クラス.Create表示項目(cd, s1, i桁長, 固定文字色)
    End Sub
#End Region
    ''' <summary>
    ''' Pads the first three characters to a fixed width according to fc.s文字関係.LenB: 0 becomes three
    ''' full-width spaces, 1 and 2 get full-width padding, 3 and 4 get half-width spaces, 5 gets one
    ''' trailing space, and larger lengths stay as they are.
    ''' </summary>
    Private Function edit漢字3文字(ByVal i文字列 As String) As String
        i文字列 = Mid(i文字列, 1, 3)

        If 0 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = "　　　"
        ElseIf 1 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = "　" & i文字列 & " 　"
        ElseIf 2 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = "　" & i文字列 & "　"
        ElseIf 3 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = " " & i文字列 & "  "
        ElseIf 4 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = " " & i文字列 & " "
        ElseIf 5 = fc.s文字関係.LenB(i文字列) Then
            i文字列 = i文字列 & " "
        End If
        Return i文字列
    End Function
#Region " Public Overrides Sub Display1行分(ByVal cd As Object, ByVal id As Object) "
    ''' <summary>
    ''' A placeholder row is assigned first, so a user without cached data still gets an empty row.
    ''' Otherwise the row is keyed by the user's PK_Key, with a fresh text list that 行データ作成_一覧設定
    ''' fills.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        '############################################################################
        cd = New c一覧ComboData(False, "", "  ", " ")
        '----------------------------------------------
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub
        '----------------------------------------------------------------------------------------
        '\ コメントが先に現れ、前回が後に現れるように、固定とする

        cd = New c一覧ComboData(False, "", "  ", id.利用者キャッシュデータ.PK_Key)
        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
        '---------------------------------------------------------------------------------------
        Me.行データ作成_一覧設定(cd, id)
    End Sub
#End Region
#Region " Private Sub make_cmb記録日時() "
    ''' <summary>
    ''' Rebuilds the session list with events ignored, so the programmatic selection neither reloads
    ''' nor prompts.
    ''' </summary>
    Private Sub makeCmb記録日時()
        Me.mIsIgnoreEvent = True
        '---------------------------------------------------------
        Dim sDate As String
        With Me.クライアントForm.cmb記録日時
            .Items.Clear()
            '------------------------------------------------
            Dim co1 As List(Of cComboData) = New List(Of cComboData)
            Dim ado1 As cAdo = fc.AdoObj_Seq
            ' Reads the distinct times of rows whose 設定画面ID starts with "1", in ascending order,
            ' and then adds them in reverse. The newest is on top, and numbers follow ascending
            ' position: with three sessions, the list shows 000003, 000002 and 000001.
            For Each adoRow As cAdo In New SelectSQL("T_日常業務_バイタル", "Distinct [記録日時]", String.Format("SubString([設定画面ID], 1, 1) = '{0}'", "1"), "[記録日時]")
                sDate = fc.d日付関係.和暦YY年MM月DD日空白HH_colon_MM(adoRow.GetDate("記録日時"))
                co1.Add(New cComboData("", sDate))
            Next

            '----------------
            For i As Integer = co1.Count - 1 To 0 Step -1
                '-----------------------------------------------------------------------------------------------------
                .Items.Add(Me.editCmb記録日時_行(i + 1, CDate(co1(i).内部キー)))
            Next
            ' With at least one session, the newest is selected and its time is copied to the
            ' label and the hidden date/time controls; with none, they keep their previous values.
            If 0 < .Items.Count Then
                .SelectedIndex = 0
                Dim d As DateTime = CDate(CType(Me.クライアントForm.cmb記録日時.SelectedItem, cComboData).内部キー)
                Me.クライアントForm.lbl記録日時.Text = fc.d日付関係.和暦MM月DD日_曜日空白HH_colon_MM(d)
                Me.クライアントForm.date記録日時._My日付 = CDate(fc.d日付関係.西暦YMD(d))
                Me.クライアントForm.time記録日時.Text = fc.d日付関係.時間HM(d)
            End If
        End With
        Me.mIsIgnoreEvent = False
    End Sub
#End Region
#Region " Private Sub make利用者一覧() "
    ''' <summary>
    ''' Clears the list and rebuilds the session's records. It takes one record per user scheduled
    ''' at the selected time, overlays the stored rows of that time, loads the previous session, and
    ''' hands the kana-sorted display rows to Make初期データリスト. It also sets the save, delete and print
    ''' buttons for the new state.
    ''' </summary>
    Private Sub make利用者リスト()
        Me.クライアントForm.btn保存.Enabled = False
        If Me.表示データリスト Is Nothing Then
        Else
            Me.表示データリスト.Clear()
            If Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Items Is Nothing Then
            Else
                Me.クライアントForm.My一覧SelectListコントロール付き1.My一覧SelectList1.Items.Clear()
            End If
            Me.クライアントForm.My一覧SelectListコントロール付き1.Refresh()
        End If
        '--------------------------------------------------------------------------
        Dim iPC_YM As Integer
        Dim iPC_D As Integer
        Dim sDate As String

        Using cwait As New cWaitカーソル(Run.メインフレームForm)
            '-------------------------------------------------------------------------------
            '  生成
            Me.m全利用者分_バイタルデータリスト = New List(Of cデータ_バイタル)

            '-----------------------------------
            sDate = ""
            Dim cmb1 As ComboBox = Me.クライアントForm.cmb記録日時
            ' With no session selected, day1 stays DateTime.MinValue, and the schedule and row
            ' queries run for that value.
            Dim day1 As DateTime = Nothing
            If Not (cmb1.SelectedItem Is Nothing) Then
                day1 = CDate(CType(cmb1.SelectedItem, cComboData).内部キー)
                Me.クライアントForm.lbl今回日時.Text = fc.d日付関係.和暦MM月DD日空白HH_colon_MM(day1)
                Me.クライアントForm.btn削除.Enabled = True

                '------------------------------------------------------------------
                Me.クライアントForm.btn印刷.Enabled = True

            Else
                Me.クライアントForm.lbl今回日時.Text = ""
                Me.クライアントForm.btn削除.Enabled = False
                Me.クライアントForm.btn印刷.Enabled = False

            End If
            '----------
            iPC_YM = fc.d日付関係.西暦YM_Int(day1)
            ' Year-month and day integers are derived from the session date.
            iPC_D = fc.d日付関係.日付D_Int(day1)
            Dim isバイタルあり As Boolean
            ' The first schedule entry for a user wins, and later duplicates are skipped, so each
            ' user gets exactly one record.
            For Each obj1 As cデータ_利用者_スケジュール情報.cスケジュール情報 In Me.m利用者スケジュール情報.Getスケジュール情報リスト(day1)
                isバイタルあり = False
                For Each obj01 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
                    If obj01.FK_利用者 = obj1.FK_利用者 Then
                        isバイタルあり = True
                        Exit For
                    End If
                Next
                If isバイタルあり Then Continue For
                '-----------------------------------------------------------------------------------------------
                Dim cバイタル As New cデータ_バイタル
                With cバイタル
                    .設定画面ID = "1"
                    .記録日時 = day1
                    .FK_利用者 = obj1.FK_利用者
                    ' 氏名 is filled from the record's own 本人_氏名 right after 利用者FK is set.
                    .氏名 = .本人_氏名

                    ' Short stay takes precedence, then residential. Otherwise the record is 入所 in
                    ' residence mode and 通所 in all other cases.
                    If obj1.Is短期 Then
                        .入所区分 = "ショート"
                    ElseIf obj1.Is入所 Then
                        .入所区分 = "入所"
                    Else
                        If fc.Is居住モード Then
                            .入所区分 = "入所"
                        Else
                            .入所区分 = "通所"
                        End If
                    End If
                    .建物区分 = obj1.フロア情報
                    .Is施設在所中でない = obj1.Is外泊
                End With
                Me.m全利用者分_バイタルデータリスト.Add(cバイタル)
            Next

            '---------------------------------------------------------------
            ' SelectSQL
            For Each ado1 As cAdo In New SelectAll("T_日常業務_バイタル", String.Format("[設定画面ID] = '1' And [記録日時] = '{0}'", fc.d日付関係.西暦YMDHM(day1)))
                ' Each stored row is cloned into the matching user's record, which gives that
                ' record its 更新キー and values. Stored rows for users who are not scheduled on that
                ' date match no record and are not shown.
                Dim d1 As New cデータ_バイタル
                d1.LoadData_Ado(ado1)
                For Each d2 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
                    If (d2.FK_利用者 = d1.FK_利用者) Then
                        With d2
                            .Clone(d1)
                        End With
                        Exit For
                    End If
                Next
            Next

            '-----------------------------------
            Me.m前回日時 = Nothing
            ' The previous session is the entry just below the selected one. For example,
            ' selecting index 0 of three entries uses index 1, and selecting the last entry leaves
            ' no previous session.
            If cmb1.SelectedIndex < cmb1.Items.Count - 1 Then
                Me.m前回日時 = CDate(CType(cmb1.Items(cmb1.SelectedIndex + 1), cComboData).内部キー)
                Me.クライアントForm.lbl前回日時.Text = fc.d日付関係.和暦MM月DD日空白HH_colon_MM(Me.m前回日時)
            Else
                Me.クライアントForm.lbl前回日時.Text = ""
            End If
            ' Loads the previous session's rows into m全利用者分_前回_バイタルデータリスト, keyed by screen ID "1"
            ' and m前回日時.
            Call cデータ_バイタル.Loadデータ(Me.m全利用者分_前回_バイタルデータリスト, "1", Me.m前回日時)

            '----------------------------------------------------------------------

            Dim listピュア一覧利用者バイタルデータ As New List(Of c一覧表示_データクラス)
            For Each バイタルデータ As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
                Dim c1 As New c一覧表示_データクラス
                With c1
                    .内部キー_FK_利用者 = バイタルデータ.FK_利用者
                    .利用者キャッシュデータ = mCashManager.Get利用者情報(.内部キー_FK_利用者)
                    .Dis利用者名 = バイタルデータ.本人_氏名

                    ' Only non-通所 users carry a building, which the building filter in Is条件_一致
                    ' relies on.
                    If "通所" <> バイタルデータ.入所区分 Then
                        .バイタル管理情報_建物区分 = バイタルデータ.建物区分
                    End If
                    .バイタル管理情報_施設入所区分 = バイタルデータ.入所区分
                    .日常業務_バイタル_脈拍 = バイタルデータ.脈拍
                    .日常業務_バイタル_呼吸 = バイタルデータ.呼吸
                    .日常業務_バイタル_血圧_高 = バイタルデータ.血圧_高
                    .日常業務_バイタル_血圧_低 = バイタルデータ.血圧_低
                    .日常業務_バイタル_体温 = バイタルデータ.体温
                    .日常業務_バイタル_酸素 = バイタルデータ.酸素
                    .日常業務_バイタル_コメント = バイタルデータ.コメント
                    .バイタル管理情報_Is施設に在所していない = バイタルデータ.Is施設在所中でない

                    ' Previous values are matched by user, so a user with no record in the
                    ' previous session shows empty 前回 columns.
                    For Each zen_obj As cデータ_バイタル In Me.m全利用者分_前回_バイタルデータリスト
                        If zen_obj.FK_利用者 = .内部キー_FK_利用者 Then
                            .日常業務_バイタル_前回_脈拍 = zen_obj.脈拍
                            .日常業務_バイタル_前回_呼吸 = zen_obj.呼吸
                            .日常業務_バイタル_前回_血圧_高 = zen_obj.血圧_高
                            .日常業務_バイタル_前回_血圧_低 = zen_obj.血圧_低
                            .日常業務_バイタル_前回_体温 = zen_obj.体温
                            .日常業務_バイタル_前回_酸素 = zen_obj.酸素
                            .日常業務_バイタル_前回_コメント = zen_obj.コメント

                            Exit For
                        End If
                    Next
                End With

                listピュア一覧利用者バイタルデータ.Add(c1)
            Next
            '--------------------------------------------
            listピュア一覧利用者バイタルデータ.Sort(New cソート_一覧利用者データ_あかさたな順)

            ' The sorted rows are copied into an array for Make初期データリスト; an empty list gives an
            ' empty array.
            Dim pures(listピュア一覧利用者バイタルデータ.Count - 1) As c一覧表示_データクラス
            For i2 As Integer = 0 To listピュア一覧利用者バイタルデータ.Count - 1
                pures(i2) = listピュア一覧利用者バイタルデータ(i2)
            Next
            '--------------------------------------------
            Me.Make初期データリスト(pures)
        End Using
    End Sub
#End Region
#Region " Public Overrides Sub Reload画面上のリスト(Optional ByVal isRenew As Boolean = False) "
    Public Overrides Sub Reload画面上のリスト(Optional ByVal isRenew As Boolean = False)
        ' After the base reload, the delete button is rechecked against the records that now
        ' exist.
        MyBase.Reload画面上のリスト(isRenew)
        '----------------------------------------------
        Me.set削除ボタン()
        '----------------------------------------------
    End Sub
#End Region
#Region " Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs) "
    ''' <summary>
    ''' Deletes every stored row of the selected session after confirmation, removes its combo entry
    ''' and selects a neighbor, which reloads the list through the combo handler. When no entry
    ''' remains, the page is dispatched again.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        '#############################################################################################
        Dim day1 As DateTime = Nothing
        Dim b1 As Boolean
        Dim iSelectedIndex As Integer
        With Me.クライアントForm
            If .cmb記録日時.SelectedItem Is Nothing Then Exit Sub
            ' The session time to delete comes from the data rows; with no rows, from the list entry.
            day1 = CDate(CType(.cmb記録日時.SelectedItem, cComboData).内部キー)
            If 0 < Me.m全利用者分_バイタルデータリスト.Count Then day1 = Me.m全利用者分_バイタルデータリスト(0).記録日時
            ' A null session time skips both the prompt and the delete; only the new button is
            ' re-enabled.
            If Not mAdo.isNullDate(day1) Then
                If MsgBox("【" & fc.d日付関係.和暦YY年MM月DD日空白HH_colon_MM(day1) & "】のデータを全て削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                '-------------------------------------------------------------
                b1 = True
                ' Without records the database step is skipped and counted as successful.
                ' Otherwise dbDeleteProc runs under the lock, and only success clears IsUpdate.
                If Me.m全利用者分_バイタルデータリスト Is Nothing OrElse 0 = Me.m全利用者分_バイタルデータリスト.Count Then
                Else
                    b1 = fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf Me.dbDeleteProc))
                End If
                If b1 Then Me.IsUpdate = False

                '------------------------------------------------
                iSelectedIndex = .cmb記録日時.SelectedIndex
                ' Events are ignored while the selected entry is removed, as the selection it
                ' leaves has no time to reload.
                Me.mIsIgnoreEvent = True
                .cmb記録日時.Items.RemoveAt(.cmb記録日時.SelectedIndex)
                Me.mIsIgnoreEvent = False
                ' If the combo still reports index 0 after removal, the top entry is selected
                ' again. Otherwise removing the top entry reselects index 0, and removing any
                ' other entry selects the one above it, capped at the last index. For example,
                ' removing index 3 of five entries selects index 2.
                If 0 = .cmb記録日時.SelectedIndex Then
                    If 0 < .cmb記録日時.Items.Count Then
                        .cmb記録日時.SelectedIndex = 0
                    Else
                        '----------------------------
                        Exit Sub
                    End If
                Else
                    If 0 < .cmb記録日時.Items.Count Then
                        If 0 = iSelectedIndex Then
                            .cmb記録日時.SelectedIndex = iSelectedIndex
                        Else
                            .cmb記録日時.SelectedIndex = Math.Min(.cmb記録日時.Items.Count - 1, iSelectedIndex - 1)
                        End If
                    Else
                        ' The last session is gone, so the vital-sign page is dispatched again
                        ' with this page number.
                        Call DispatchPage(en.タブボタン_番号.健康管理, en.タブシート_番号.健康管理_バイタル, PageNo)
                    End If
                End If
            End If

            ' A session no longer blocks creating a new one once it is deleted.
            .btn新規.Enabled = True
        End With
    End Sub
#End Region
#Region " Private Function dbDeleteProc(ByVal adoObj As cAdo) As Boolean "
    ''' <summary>
    ''' Deletes every stored row of the session by its 更新キー on the given cAdo. Records without a key
    ''' were never stored and are skipped, and the function returns True without checking how many
    ''' rows it found.
    ''' </summary>
    Private Function dbDeleteProc(ByVal adoObj As cAdo) As Boolean
        '#############################################################################################
        Dim adoObj1 As cAdo
        For Each d1 As cデータ_バイタル In Me.m全利用者分_バイタルデータリスト
            If "" = d1.更新キー Then Continue For
            '--------------------------------------------------------------------------------
            For Each adoObj1 In New SelectUpdate("T_日常業務_バイタル", mV4_Ado.SQL_検索_更新キー(d1.更新キー), adoObj)
                adoObj1.Delete()
                adoObj1.Update()
            Next
        Next
        Return True
    End Function
#End Region
#Region " Public Overrides Sub Click_印刷ボタン(ByVal sender As Object, ByVal e As System.EventArgs) "
    Public Overrides Sub Click_印刷ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows a message only and prints nothing.
        MsgBox("開発中です。")
    End Sub
#End Region
#Region "public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As xXリスト表示"
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen asks for no shared category list.
        Return en.XXリスト表示.リスト表示なし
    End Function
#End Region

#Region " そのクラス(Classs)内でのみ使われるソート順"
#Region " Private Class cソート_一覧利用者データ_あかさたな順 "
    Private Class cソート_一覧利用者データ_あかさたな順
        Implements IComparer(Of c一覧表示_データクラス)

        ''' <summary>
        ''' Nothing sorts before any row. Rows are then ordered by the cached kana name with VB
        ''' string comparison, and equal names return 0, so their relative order after List.Sort is
        ''' not fixed.
        ''' </summary>
        Public Function Compare(ByVal x As c一覧表示_データクラス, ByVal y As c一覧表示_データクラス) As Integer Implements System.Collections.Generic.IComparer(Of c一覧表示_データクラス).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            If x.利用者キャッシュデータ.simeiKana < y.利用者キャッシュデータ.simeiKana Then Return -1
            If x.利用者キャッシュデータ.simeiKana > y.利用者キャッシュデータ.simeiKana Then Return 1
            '-----------------------------------------------------------------
            Return 0
        End Function
    End Class
#End Region
#End Region

End Class
